''' <summary>
''' Shows category totals for a date range: on load and on each Run Report click, it asks
''' DashBoard.csCatTotals for rows between the two pickers' dates. It binds those rows to
''' ucCategories, or shows the no-data label when none come back.
''' </summary>
Public Class ucCategoryTotals

    Private Sub ucCategoryTotals_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtFromDate.Value = "01/01/2011"
        dtToDate.Value = Today()
        Call LoadGraph()
    End Sub
    Private Sub LoadGraph()

        Dim objCatTotals As DashBoard.csCatTotals = New DashBoard.csCatTotals()
        ' Both dates are passed as strings in the current culture's format.
        objCatTotals.FromDate = dtFromDate.Value.ToString
        objCatTotals.ToDate = dtToDate.Value.ToString
        objCatTotals.DashCategoryReport()

        ' A missing table and an empty one both count as no data; Nothing is tested first so Rows
        ' is never read from a missing table.
        If Not objCatTotals.ReportOut Is Nothing AndAlso objCatTotals.ReportOut.Rows.Count <> 0 Then

            lblNoData.Visible = False
            ucCategories.Visible = True
            ucCategories.Dock = DockStyle.Fill

            ucCategories.DataSource = objCatTotals.ReportOut
        Else
            lblNoData.Visible = True
            lblNoData.Dock = DockStyle.Fill
            ucCategories.Visible = False
        End If
    End Sub

    Private Sub cmdRunReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRunReport.Click
        Call LoadGraph()
    End Sub
End Class
