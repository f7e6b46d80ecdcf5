Imports System.Windows.Forms

''' <summary>
''' The main program's screens on a fresh database. They open windows, so they need a display
''' (xvfb-run).
''' </summary>
Public Class ElmeZanetTests

    ''' <summary>
    ''' Every screen and dashboard control of 017 is created and shown; an exception thrown while
    ''' creating, loading or painting one fails the test with the screen's name.
    ''' </summary>
    <Fact>
    Public Sub EveryScreenIsCreatedAndShown()
        TestDb.Fresh()
        Dim errors As New List(Of String)
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(sender, e) errors.Add(e.Exception.ToString())
        Dim screens As New Dictionary(Of String, Func(Of Form)) From {
            {"frmMain", Function() New ElmeZa.net.frmMain()},
            {"frmInvoice", Function() New ElmeZa.net.frmInvoice()},
            {"frmQuote", Function() New ElmeZa.net.frmQuote()},
            {"frmCreditNote", Function() New ElmeZa.net.frmCreditNote()},
            {"frmRecurringInvoice", Function() New ElmeZa.net.frmRecurringInvoice()},
            {"frmCustomerDetail", Function() New ElmeZa.net.frmCustomerDetail()},
            {"frmEmailInvoice", Function() New ElmeZa.net.frmEmailInvoice()},
            {"frmEmailQuote", Function() New ElmeZa.net.frmEmailQuote()},
            {"frmCompany", Function() New ElmeZa.net.frmCompany()},
            {"frmSettings", Function() New ElmeZa.net.frmSettings()},
            {"ucCategoryTotals", Function() Hosted(New ElmeZa.net.ucCategoryTotals())},
            {"ucInvoiceCalendar", Function() Hosted(New ElmeZa.net.ucInvoiceCalendar())}}

        AddHandler Application.ThreadException, onError
        Try
            For Each screen As KeyValuePair(Of String, Func(Of Form)) In screens
                Try
                    Using f As Form = screen.Value.Invoke()
                        f.Show()
                        Application.DoEvents()
                        f.Close()
                    End Using
                Catch ex As Exception
                    errors.Add(screen.Key & ": " & ex.ToString())
                End Try
            Next
        Finally
            RemoveHandler Application.ThreadException, onError
        End Try

        Assert.True(errors.Count = 0, String.Join(vbLf, errors))
    End Sub

    ''' <summary>
    ''' The ribbon of frmMain takes its page, group and button captions from the form's resources.
    ''' </summary>
    <Fact>
    Public Sub MainRibbonShowsEveryCaption()
        TestDb.Fresh()
        Using f As New ElmeZa.net.frmMain()
            Dim captions As New Dictionary(Of String, String)
            For Each page As DevExpress.XtraBars.Ribbon.RibbonPage In f.Ribbon.Pages
                captions(page.Name) = page.Text
                For Each group As DevExpress.XtraBars.Ribbon.RibbonPageGroup In page.Groups
                    captions(group.Name) = group.Text
                    For Each item As DevExpress.XtraBars.BarItem In group.ItemLinks
                        captions(item.Name) = item.Caption
                    Next
                Next
            Next

            Assert.Equal(2, f.Ribbon.Pages.Count)
            Assert.DoesNotContain(captions, Function(c) String.IsNullOrEmpty(c.Value))
            Assert.Equal("Customers List", captions("btnCustomersList"))
        End Using
    End Sub

    ''' <summary>
    ''' frmMain's upgrade steps run twice on a fresh database: the probe creates the missing table once,
    ''' a create or drop that fails because it is done already (or not yet) is passed over, and any
    ''' other failing statement is thrown.
    ''' </summary>
    <Fact>
    Public Sub UpgradeStepsRunOnceAndAgain()
        TestDb.Fresh()
        Using f As New ElmeZa.net.frmMain()
            For i As Integer = 1 To 2
                CallPrivate(f, "Create_table_CustomFieldType")
                CallPrivate(f, "Create_table_CustomField")
                CallPrivate(f, "Create_sp_CustomField_Select_By_Type")
            Next

            Dim cData As New PCData.csData
            cData.ConnVistaDB = New GarnoNex.csGlobal().Conn
            cData.SQL = "sp_CustomField_Select_By_Type 0"
            cData.FillDataTableVistaDB()
            Assert.Equal("", cData.ErrorReturn)
            cData.SQL = "SELECT * FROM [CustomFieldType]"
            cData.FillDataTableVistaDB()
            Assert.Equal(3, cData.DataOut.Rows.Count)

            Dim thrown As Exception = Assert.ThrowsAny(Of Exception)(Sub() CallPrivate(f, "runSQLUpdate", "DROP PROCEDURE [sp_Not_There]"))
            Assert.IsType(Of ApplicationException)(thrown.InnerException)
        End Using
    End Sub

    Private Shared Sub CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object)
        target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, args)
    End Sub

    Private Shared Function Hosted(ByVal control As Control) As Form
        Dim host As New Form()
        control.Dock = DockStyle.Fill
        host.Controls.Add(control)
        Return host
    End Function
End Class
