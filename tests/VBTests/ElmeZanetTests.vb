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

    Private Shared Function Hosted(ByVal control As Control) As Form
        Dim host As New Form()
        control.Dock = DockStyle.Fill
        host.Controls.Add(control)
        Return host
    End Function
End Class
