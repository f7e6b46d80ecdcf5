/*
 * Checks the dashboard category totals against the sales seeded by ReportsTests.AddSales for the
 * ReportsTests.From to ReportsTests.To range. csCatTotals holds that range and returns each report
 * in ReportOut, and the sales-by-day report is also read back from LineGraph.xml.
 */
using System;
using System.Data;
using System.IO;
using DashBoard;
using Xunit;

namespace LibraryTests
{
    public class DashBoardTests
    {
        [Fact]
        public void ProfitAndSalesByDayCoverTheDatesButVoidedInvoices()
        {
            ReportsTests.AddSales();
            var totals = new csCatTotals { FromDate = ReportsTests.From, ToDate = ReportsTests.To };
            totals.DashCategoryReportProfit();
            Assert.Equal("", totals.ErrorReturn);
            // The expected profit is 2.5 for Parts and 18 for Tools.
            Assert.Equal(new[] { "Parts 2.5", "Tools 18" }, ReportsTests.Rows(totals.ReportOut, "Category_Name", "Profit"));

            totals.DashCategoryReportSalesByDay();
            Assert.Equal("", totals.ErrorReturn);
            var days = new DataTable();
            // The sales-by-day call is expected to have written this file under the TestDb.EvraTix
            // data folder, and it must match ReportOut.
            days.ReadXml(Path.Combine(TestDb.EvraTix, "Data", "LineGraph.xml"));
            foreach (DataTable t in new[] { totals.ReportOut, days })
            {
                // Column 0 holds the day; only two days come back, with totals of 25 and then 10.
                Assert.Equal(new[] { new DateTime(2026, 1, 5), new DateTime(2026, 1, 6) }, new[] { (DateTime)t.Rows[0][0], (DateTime)t.Rows[1][0] });
                Assert.Equal(new[] { 25m, 10m }, new[] { (decimal)t.Rows[0]["Total"], (decimal)t.Rows[1]["Total"] });
                Assert.Equal(2, t.Rows.Count);
            }
        }
    }
}
