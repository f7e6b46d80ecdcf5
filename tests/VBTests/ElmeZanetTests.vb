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
    ''' The start turns the .vdb3 database at the data location into the .vdb4 file and upgrades it;
    ''' a second start passes over what the first has done. The new columns and custom-field tables
    ''' are in place and the altered procedures run.
    ''' </summary>
    <Fact>
    Public Sub StartUpgradesTheDatabaseAndStartsAgain()
        Dim sFile As String = TestDb.Fresh()
        Dim sOld As String = Path.ChangeExtension(sFile, "vdb3")
        File.Move(sFile, sOld)
        Call New GarnoNex.csGlobal().SetLocation(sOld)
        For i As Integer = 1 To 2
            Using f As New ElmeZa.net.frmMain()
                f.Show()
            End Using
        Next

        Assert.False(File.Exists(sOld))
        Assert.Equal("Data Source = " & sFile, New GarnoNex.csGlobal().Conn)
        Directory.CreateDirectory(Path.Combine(TestDb.EvraTix, "Data"))
        Run("Insert Into tblQuotes (Customer_ID, Bill_City, Bill_State, Bill_Zip, Customer_Phone) Values (1, 'Springfield', 'IL', '62701', '555')" & vbLf &
            "Insert Into tblInvoices (Customer_ID, Status, Customer_Phone) Values (1, 'Pending', '555')" & vbLf &
            "Update tblCustomers Set Tax_Number_Customer = 'T1'" & vbLf &
            "Insert Into CustomFieldValue (FieldId, FieldValue) Values (1, 'x')")
        Dim cQuote As New QuoteReports.csQuoteDataSet With {.Quote_ID = 1}
        cQuote.SelectQuoteReport()
        Assert.Equal("Springfield IL, 62701", cQuote.ReportOut.Rows(0)("Bill_CSZ"))
        Dim cCustomer As New Customers.csCustomers With {.Customer_ID = 1}
        cCustomer.UpdateCustomersRelatedRecords()
        Assert.Equal("", cCustomer.ErrorReturn)
        Assert.Equal(3, Query("Select * From CustomFieldType").Rows.Count)
        Assert.Equal(0, Query("sp_CustomField_Select_By_Type 0").Rows.Count)
    End Sub

    ''' <summary>
    ''' The dash board of the ribbon shows the category totals of the invoices in its date range, and
    ''' the "no data" message once Update Graph runs on a range without invoices.
    ''' </summary>
    <Fact>
    Public Sub DashBoardShowsCategoryTotalsOrNoData()
        TestDb.Fresh()
        Run("Insert Into tblProductCategories (Category_Name) Values ('Widgets')" & vbLf &
            "Insert Into tblProducts (Category_ID, Product_Name) Select Max(Category_ID), 'Widget' From tblProductCategories" & vbLf &
            "Insert Into tblInvoices (Status, Invoice_Date) Values ('Paid', '2012-03-01')" & vbLf &
            "Insert Into tblInvoiceItems (Invoice_ID, Product_ID, Quantity, Price) Select (Select Max(Invoice_ID) From tblInvoices), Max(Product_ID), 2, 5 From tblProducts")
        Using f As New ElmeZa.net.frmMain()
            f.Show()
            ClickRibbon(f, "Dash Board")
            Dim totals As Control = f.MdiChildren.Single().Controls.OfType(Of ElmeZa.net.ucCategoryTotals)().Single()
            Dim chart As Object = totals.Controls.Find("ucCategories", True).Single()
            Dim dt As DataTable = chart.DataSource
            Assert.Equal("Widgets", dt.Rows.Cast(Of DataRow)().Single()(0))
            Assert.Equal(10D, CDec(dt.Rows(0)(1)))

            CType(totals.Controls.Find("dtFromDate", True).Single(), DateTimePicker).Value = New Date(2010, 1, 1)
            CType(totals.Controls.Find("dtToDate", True).Single(), DateTimePicker).Value = New Date(2010, 12, 31)
            CType(totals.Controls.Find("cmdRunReport", True).Single(), Button).PerformClick()
            Assert.True(totals.Controls.Find("lblNoData", True).Single().Visible)
            Assert.False(chart.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' The customers and products exports write a header line and one tab-delimited line a row.
    ''' </summary>
    <Fact>
    Public Sub ExportWritesEveryRow()
        TestDb.Fresh()
        Run("Insert Into tblProducts (Product_Number, Product_Name, Price) Values ('P1', 'Widget', 5)")
        Dim sCustomers As String = Path.Combine(TestDb.NewFolder(), "customers.txt")
        Dim sProducts As String = Path.Combine(TestDb.NewFolder(), "products.txt")
        Using f As New ElmeZa.net.frmMain()
            CallPrivate(f, "ExportCustomers", sCustomers)
            CallPrivate(f, "ExportProducts", sProducts)
        End Using

        Assert.Equal(Query("sp_Customers_Select_All_Export").Rows.Count + 1, File.ReadAllLines(sCustomers).Length)
        Dim lines() As String = File.ReadAllLines(sProducts)
        Assert.StartsWith("SKU" & vbTab & "ProductName" & vbTab & "ProductNumber", lines(0))
        Assert.Contains(vbTab & "Widget" & vbTab & "P1" & vbTab, lines.Single(Function(l) l.Contains("P1")))
    End Sub

    ''' <summary>
    ''' The products import adds a product for each row of a tab-delimited file and updates the one
    ''' whose ProductNumber it already has; a column it does not know is passed over.
    ''' </summary>
    <Fact>
    Public Sub ImportAddsTheProductsOfAFile()
        TestDb.Fresh()
        Run("Insert Into tblProducts (Product_Number, Product_Name, Price) Values ('P1', 'Old', 1)")
        Dim sFile As String = Path.Combine(TestDb.NewFolder(), "products.txt")
        File.WriteAllLines(sFile, {"ProductNumber" & vbTab & "ProductName" & vbTab & "Price" & vbTab & "Colour",
                                   "P1" & vbTab & "Widget" & vbTab & "5" & vbTab & "Red",
                                   "P2" & vbTab & "Gadget" & vbTab & "7.5" & vbTab & "Blue"})
        Using f As New ElmeZa.net.frmMain()
            CallPrivate(f, "ImportProductsFile", sFile)
        End Using

        Dim dt As DataTable = Query("Select Product_Number, Product_Name, Price From tblProducts Where Product_Number In ('P1', 'P2') Order By Product_Number")
        Assert.Equal({"P1 Widget 5", "P2 Gadget 7.5"}, dt.Rows.Cast(Of DataRow)().Select(Function(r) r(0) & " " & r(1) & " " & CDec(r(2))).ToArray())
    End Sub

    Private Shared Sub Run(ByVal sSQL As String)
        Dim cData As New PCData.csData With {.ConnVistaDB = New GarnoNex.csGlobal().Conn, .SQL = sSQL}
        cData.UpdateDataVistaDB()
        Assert.Equal("", cData.ErrorReturn)
    End Sub

    Private Shared Function Query(ByVal sSQL As String) As DataTable
        Dim cData As New PCData.csData With {.ConnVistaDB = New GarnoNex.csGlobal().Conn, .SQL = sSQL}
        cData.FillDataTableVistaDB()
        Assert.Equal("", cData.ErrorReturn)
        Return cData.DataOut
    End Function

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
