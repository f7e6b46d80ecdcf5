Imports System.Windows.Forms

''' <summary>
''' The main program's screens on a fresh database. They open windows, so they need a display
''' (xvfb-run).
''' </summary>
Public Class ElmeZanetTests

    ''' <summary>
    ''' The ribbon's Add buttons open their screens inside the main window; an exception thrown while
    ''' loading or painting one fails the test. Exit closes the window.
    ''' </summary>
    <Fact>
    Public Sub AddButtonsOpenTheirScreensAndExitCloses()
        TestDb.Fresh()
        Dim errors As New List(Of String)
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(sender, e) errors.Add(e.Exception.ToString())
        AddHandler Application.ThreadException, onError
        Try
            Using f As New ElmeZa.net.frmMain()
                f.Show()
                For Each sCaption As String In {"Invoice Add", "Quotes Add", "Credit Note Add", "Recurring Add", "Customers Add"}
                    ClickRibbon(f, sCaption)
                Next
                Assert.Equal({"frmCreditNote", "frmCustomerDetail", "frmInvoice", "frmQuote", "frmRecurringInvoice"}, f.MdiChildren.Where(Function(c) c.Visible).Select(Function(c) c.GetType().Name).OrderBy(Function(n) n).ToArray())
                ClickRibbon(f, "Exit")
                Assert.True(f.IsDisposed)
            End Using
        Finally
            RemoveHandler Application.ThreadException, onError
        End Try
        Assert.True(errors.Count = 0, String.Join(vbLf, errors))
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
            Dim dash As Control = f.fmComp.Controls.Cast(Of Control)().Single()
            Dim totals As Control = dash.Controls.OfType(Of ElmeZa.net.ucCategoryTotals)().Single()
            Dim chart As Object = totals.Controls.Find("ucCategories", True).Single()
            Dim dt As DataTable = chart.DataSource
            Assert.Equal("Widgets", dt.Rows.Cast(Of DataRow)().Single()(0))
            Assert.Equal(10D, CDec(dt.Rows(0)(1)))

            CType(totals.Controls.Find("dtFromDate", True).Single(), DateTimePicker).Value = New Date(2010, 1, 1)
            CType(totals.Controls.Find("dtToDate", True).Single(), DateTimePicker).Value = New Date(2010, 12, 31)
            CType(totals.Controls.Find("cmdRunReport", True).Single(), Button).PerformClick()
            Assert.True(totals.Controls.Find("lblNoData", True).Single().Visible)
            Assert.False(chart.Visible)

            ' The dash board and the purchase-order list share frmCompany; each click brings its own up.
            ClickRibbon(f, "PO List")
            Assert.Same(f.fmComp.ucPurchaseOrder, f.fmComp.Controls(0))
            ClickRibbon(f, "Dash Board")
            Assert.Same(dash, f.fmComp.Controls(0))
            Assert.Single(f.MdiChildren)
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
    ''' whose ProductNumber it already has; a column it does not know is passed over, and a value
    ''' that fails its column's check gets the column's default.
    ''' </summary>
    <Fact>
    Public Sub ImportAddsTheProductsOfAFile()
        TestDb.Fresh()
        Run("Insert Into tblProducts (Product_Number, Product_Name, Price) Values ('P1', 'Old', 1)")
        Dim sFile As String = Path.Combine(TestDb.NewFolder(), "products.txt")
        File.WriteAllLines(sFile, {"ProductNumber" & vbTab & "ProductName" & vbTab & "Price" & vbTab & "Taxable" & vbTab & "Colour",
                                   "P1" & vbTab & "Widget" & vbTab & "5" & vbTab & "True" & vbTab & "Red",
                                   "P2" & vbTab & "Gadget" & vbTab & "7.5" & vbTab & "true" & vbTab & "Blue",
                                   "P3" & vbTab & "Gizmo" & vbTab & "cheap" & vbTab & "True" & vbTab & "Green"})
        Using f As New ElmeZa.net.frmMain()
            CallPrivate(f, "ImportProductsFile", sFile)
        End Using

        ' Only "True" and "False" pass the Taxable check: "true" gets the default, False.
        Dim dt As DataTable = Query("Select Product_Number, Product_Name, Price, Taxable From tblProducts Where Product_Number In ('P1', 'P2', 'P3') Order By Product_Number")
        Assert.Equal({"P1 Widget 5 True", "P2 Gadget 7.5 False", "P3 Gizmo 0 True"}, dt.Rows.Cast(Of DataRow)().Select(Function(r) r(0) & " " & r(1) & " " & CDec(r(2)) & " " & r(3)).ToArray())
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
End Class
