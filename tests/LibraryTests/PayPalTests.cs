/*
 * Tests that csPayPalImport reads a tab-separated download with quoted fields and keeps only
 * received-payment rows. It also checks that FoundCustomer and FoundItem columns are added, and
 * that an empty file with no header row is refused with an ApplicationException.
 */
using System.Data;
using System.IO;
using System.Linq;
using PayPal;
using Xunit;

namespace LibraryTests
{
    public class PayPalTests
    {
        [Fact]
        public void DownloadKeepsOnlyReceivedPaymentsAndAFileWithoutHeaderIsRefused()
        {
            string folder = TestDb.NewFolder(), file = Path.Combine(folder, "Download.txt"), empty = Path.Combine(folder, "Empty.txt");
            File.WriteAllLines(file, new[]
            {
                "Date\t Time\t Time Zone\t Name\t Type\t Status\t Gross",
                "\"1/5/2026\"\t\"10:00:00\"\t\"PST\"\t\"Ann Lee\"\t\"Web Accept Payment Received\"\t\"Completed\"\t\" 25.00\"",
                "\"1/5/2026\"\t\"11:00:00\"\t\"PST\"\t\"Shop\"\t\"Payment Sent\"\t\"Completed\"\t\"-5.00\"",
                "\"1/6/2026\"\t\"09:30:00\"\t\"PST\"\t\"Bank\"\t\"Withdraw Funds to a Bank Account\"\t\"Completed\"\t\"-30.00\"",
                "\"1/6/2026\"\t\"10:00:00\"\t\"PST\"\t\"Bob Ray\"\t\"eBay Payment Received\"\t\"Completed\"\t\"12.00\"",
                "\"1/7/2026\"\t\"08:00:00\"\t\"PST\"\t\"Cy Dee\"\t\"Payment Received\"\t\"Completed\"\t\"8.00\""
            });
            File.WriteAllText(empty, "");

            // Quotes and surrounding spaces are stripped from headers and values: " Time" becomes
            // Time and " 25.00" becomes 25.00. The sent payment and bank withdrawal are dropped,
            // leaving three rows in file order.
            DataTable paid = new csPayPalImport { FileLocation = file }.PayPal;
            Assert.Equal(new[] { "Date", "Time", "Time Zone", "Name", "Type", "Status", "Gross", "FoundCustomer", "FoundItem" },
                paid.Columns.Cast<DataColumn>().Select(c => c.ColumnName));
            Assert.Equal(new[] { "Ann Lee 25.00", "Bob Ray 12.00", "Cy Dee 8.00" }, ReportsTests.Rows(paid, "Name", "Gross"));

            Assert.Equal("The data provided is not in a valid format.", Assert.Throws<System.ApplicationException>(() => new csPayPalImport { FileLocation = empty }).Message);
        }
    }
}
