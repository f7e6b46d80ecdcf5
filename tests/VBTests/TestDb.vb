Imports System.Windows.Forms

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Databases for the tests, each in a folder of its own. The data location of csGlobal is one file
''' for the whole machine, so the tests run one at a time.
''' </summary>
Public Module TestDb
    Public ReadOnly EvraTix As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "EvraTix")
    ''' <summary>What the data folder held before the tests: what they add there goes at the end.</summary>
    Public ReadOnly Before As New HashSet(Of String)

    ''' <summary>
    ''' When the run ends, the data folder is left as it was found: the files and folders the tests
    ''' wrote are removed, DataLocations.txt gets its earlier text back, and the EvraTix folder goes
    ''' if the tests made it.
    ''' </summary>
    Sub New()
        Dim bMade As Boolean = Not Directory.Exists(EvraTix)
        Directory.CreateDirectory(EvraTix)
        Before.UnionWith(Directory.GetFileSystemEntries(EvraTix, "*", SearchOption.AllDirectories))
        Dim sLocations As String = Path.Combine(EvraTix, "DataLocations.txt")
        Dim sSaved As String = If(IO.File.Exists(sLocations), IO.File.ReadAllText(sLocations), Nothing)
        Dim restore As EventHandler = Sub(sender, e)
                                          If bMade Then
                                              If Directory.Exists(EvraTix) Then Directory.Delete(EvraTix, True)
                                              Return
                                          End If
                                          For Each sEntry As String In Directory.GetFileSystemEntries(EvraTix, "*", SearchOption.AllDirectories).Where(Function(x) Not Before.Contains(x))
                                              If Directory.Exists(sEntry) Then
                                                  Directory.Delete(sEntry, True)
                                              ElseIf IO.File.Exists(sEntry) Then
                                                  IO.File.Delete(sEntry)
                                              End If
                                          Next
                                          If sSaved IsNot Nothing Then IO.File.WriteAllText(sLocations, sSaved)
                                      End Sub
        AddHandler AppDomain.CurrentDomain.DomainUnload, restore
        AddHandler AppDomain.CurrentDomain.ProcessExit, restore
    End Sub

    Public Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "evratix-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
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
