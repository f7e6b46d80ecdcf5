Imports System.Windows.Forms

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Databases for the tests, each in a folder of its own. The data location of csGlobal is one file
''' for the whole machine, so the tests run one at a time.
''' </summary>
Public Module TestDb
    Public ReadOnly EvraTix As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "EvraTix")

    Public Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "evratix-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Directory.CreateDirectory(EvraTix)
        Return folder
    End Function

    ''' <summary>
    ''' A new database made from the shipped seed PCInvXE.vdb3, copied as .vdb4 into a folder of its
    ''' own; the location of csGlobal points at it.
    ''' </summary>
    Public Function Fresh() As String
        Dim file As String = Path.Combine(NewFolder(), "PCInvXE.vdb4")
        IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "PCInvXE.vdb3"), file)
        Call New GarnoNex.csGlobal().SetLocation(file)
        Return file
    End Function

    ''' <summary>Clicks the ribbon button with this caption, its page brought up first.</summary>
    Public Sub ClickRibbon(ByVal f As Form, ByVal caption As String)
        Dim button As Button = All(f).OfType(Of Button)().First(Function(b) b.Text = caption)
        Dim page As TabPage = CType(button.Parent.Parent, TabPage)
        CType(page.Parent, TabControl).SelectedTab = page
        button.PerformClick()
        Application.DoEvents()
    End Sub

    Public Function All(ByVal root As Control) As IEnumerable(Of Control)
        Return root.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(All(c)))
    End Function
End Module
