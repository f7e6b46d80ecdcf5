/*
 * Checks the customer classes against a freshly reset test database. Each test first calls
 * TestDb.Fresh, seeds rows through the Add helper or raw SQL from TestDb.Run, then drives
 * csCustomers or csCustomerSearch and reads the results back with Query. The library reports
 * failure through an ErrorReturn string rather than by throwing, so the helpers and tests assert
 * that it stays empty after each call. Seeded IDs are assumed to start at 1 in insert order.
 */
using System;
using System.Data;
using Customers;
using GarnoNex;
using PCData;
using Xunit;

namespace LibraryTests
{
    public class CustomersTests
    {
        /// <summary>
        /// Inserts a customer with only number, name and status set, and fails the test at once if
        /// the insert reported an error.
        /// </summary>
        private static csCustomers Add(string number, string name, string status)
        {
            var customer = new csCustomers { Customer_Number = number, Customer_Name = name, Customer_Status = status };
            customer.InsertCustomers();
            Assert.Equal("", customer.ErrorReturn);
            return customer;
        }

        /// <summary>
        /// Runs raw SQL on the shared global connection, so a test can check stored rows without
        /// going through csCustomers.
        /// </summary>
        private static DataTable Query(string sql)
        {
            var data = new csData { ConnVistaDB = new csGlobal().Conn, SQL = sql };
            data.FillDataTableVistaDB();
            Assert.Equal("", data.ErrorReturn);
            return data.DataOut;
        }

        /// <summary>
        /// Always searches the Customer_Name field; records is passed as text, either "All" or a
        /// row limit such as "25".
        /// </summary>
        private static DataTable Search(string text, bool active, bool inActive, string records)
        {
            var search = new csCustomerSearch { SearchBy = "Customer_Name", SearchText = text, Active = active, InActive = inActive, Records = records };
            search.SearchBuyers();
            Assert.Equal("", search.ErrorReturn);
            return search.DataOut;
        }

        [Fact]
        public void CustomerIsAddedReadChangedExportedAndDeleted()
        {
            TestDb.Fresh();
            Add("C1", "Zeta Ltd", "Active");

            var customer = new csCustomers
            {
                Customer_Number = "C2", Customer_Name = "Acme", Bill_City = "Springfield", Ship_Address_Same = true,
                Finance_Rate = 1.5, Tax_Rate = 7.25, Customer_Notes = "Pays late", Default_Pricing = "Retail"
            };
            customer.InsertCustomers();
            Assert.Equal("", customer.ErrorReturn);
            // The second insert into a fresh database is expected to get ID 2, after C1 took ID 1.
            Assert.Equal(2, customer.Customer_ID);

            var read = new csCustomers { Customer_ID = 2 };
            read.SelectCustomers();
            Assert.Equal("", read.ErrorReturn);
            Assert.Equal("C2", read.Customer_Number);
            Assert.Equal("Springfield", read.Bill_City);
            Assert.True(read.Ship_Address_Same);
            Assert.Equal(7.25, read.Tax_Rate);
            Assert.Equal("Pays late", read.Customer_Notes);
            Assert.Equal("Retail", read.Default_Pricing);
            // Returns 0 because the only row holding C2 is this customer's own;
            // CustomerNumberOfAnotherCustomerIsTaken shows the 1 returned for a clash.
            Assert.Equal(0, read.CheckCustomerNumber());

            read.Customer_Name = "Acme Inc";
            read.Customer_Status = "InActive";
            read.UpdateCustomers();
            var again = new csCustomers { Customer_ID = 2 };
            again.SelectCustomers();
            Assert.Equal("Acme Inc", again.Customer_Name);
            Assert.Equal("InActive", again.Customer_Status);

            // GetCustomerID looks up the ID from Customer_Number alone, the reverse of
            // SelectCustomers.
            var byNumber = new csCustomers { Customer_Number = "C2" };
            byNumber.GetCustomerID();
            Assert.Equal(2, byNumber.Customer_ID);

            again.SelectCustomersExport();
            // Acme Inc is expected before Zeta Ltd even though Zeta was inserted first, so the
            // export does not follow insert order.
            Assert.Equal(new object[] { "Acme Inc", "Zeta Ltd" }, new[] { again.DataOut.Rows[0]["Customer_Name"], again.DataOut.Rows[1]["Customer_Name"] });

            again.DeleteCustomer();
            Assert.Equal("", again.ErrorReturn);
            // Only C1 is left after the delete.
            Assert.Equal(1, Query("Select Customer_ID From tblCustomers").Rows.Count);
        }

        [Fact]
        public void ChangesGoOntoTheCustomersOpenInvoicesOnly()
        {
            TestDb.Fresh();
            var customer = Add("C1", "Acme", "Active");
            // The Pending and Paid invoices both start with the name Old, so any change the update
            // makes shows up.
            TestDb.Run("INSERT INTO tblInvoices (Customer_ID, Status, Customer_Name) VALUES (1, 'Pending', 'Old') " +
                       "INSERT INTO tblInvoices (Customer_ID, Status, Customer_Name) VALUES (1, 'Paid', 'Old')");

            customer.Customer_Name = "Acme Inc";
            customer.Contact_Email = "a@example.test";
            customer.Ship_Zip = "12345";
            customer.Default_Terms = "Net 30";
            customer.UpdateCustomersRelatedRecords();
            Assert.Equal("", customer.ErrorReturn);

            // Ship_Zi is the invoice column name as the table defines it.
            var rows = Query("Select Customer_Name, Customer_Email, Ship_Zi, Terms From tblInvoices Order By Invoice_ID").Rows;
            Assert.Equal(new object[] { "Acme Inc", "a@example.test", "12345", "Net 30" }, rows[0].ItemArray);
            // The Paid invoice keeps Old, so the update touches only the Pending one.
            Assert.Equal("Old", rows[1]["Customer_Name"]);
        }

        [Fact]
        public void InvoiceCountAndPastDueFiguresAreReadAndStored()
        {
            TestDb.Fresh();
            Add("C1", "Acme", "Active");
            // Customer 1 gets Pay_By offsets of +5, -10, -45, -45 (Paid) and -100 days; the last
            // row belongs to customer 2 and must be ignored.
            TestDb.Run("INSERT INTO tblInvoices (Customer_ID, Status, Pay_By, BalanceDue) VALUES (1, 'Pending', " + TestDb.Days(5) + ", 7) " +
                       "INSERT INTO tblInvoices (Customer_ID, Status, Pay_By, BalanceDue) VALUES (1, 'Pending', " + TestDb.Days(-10) + ", 100) " +
                       "INSERT INTO tblInvoices (Customer_ID, Status, Pay_By, BalanceDue) VALUES (1, 'Pending', " + TestDb.Days(-45) + ", 50) " +
                       "INSERT INTO tblInvoices (Customer_ID, Status, Pay_By, BalanceDue) VALUES (1, 'Paid', " + TestDb.Days(-45) + ", 999) " +
                       "INSERT INTO tblInvoices (Customer_ID, Status, Pay_By, BalanceDue) VALUES (1, 'Pending', " + TestDb.Days(-100) + ", 25) " +
                       "INSERT INTO tblInvoices (Customer_ID, Status, Pay_By, BalanceDue) VALUES (2, 'Pending', " + TestDb.Days(-10) + ", 3)");

            var customer = new csCustomers { Customer_ID = 1 };
            customer.SelectCustomers();
            Assert.Equal("", customer.ErrorReturn);
            // The count is 5 because it takes all of customer 1's invoices, the Paid one included.
            Assert.Equal(5, customer.CustomerInvoiceCount);
            // The -10 day invoice gives 100 in the 30 bucket and the -45 day one gives 50 in the
            // 60 bucket. The Paid 999 and the not-yet-due 7 are left out, nothing lands in 90, and
            // the -100 day invoice puts 25 in 120.
            Assert.Equal(new[] { 100m, 50m, 0m, 25m }, new[] { customer.Past_Due_30, customer.Past_Due_60, customer.Past_Due_90, customer.Past_Due_120 });

            // Writes the figures SelectCustomers just computed back onto tblCustomers, so
            // SelectCustomers must run first.
            customer.UpdateCustomers30_60_90();
            Assert.Equal("", customer.ErrorReturn);
            Assert.Equal(new object[] { 100m, 50m, 0m, 25m }, Query("Select Past_Due_30, Past_Due_60, Past_Due_90, Past_Due_120 From tblCustomers").Rows[0].ItemArray);
        }

        [Fact]
        public void TaxSettingsGiveEveryCustomerTheDefaultRates()
        {
            TestDb.Fresh();
            TestDb.Run("Update tblSettings Set Tax_Rate = 8.25, Tax_Rate2 = 1.5");
            Add("C1", "Acme", "Active");
            var customer = Add("C2", "Zeta", "Active");

            // Called on C2 only, yet the loop expects C1 to get the settings rates as well.
            customer.UpdateTaxSettings();
            Assert.Equal("", customer.ErrorReturn);
            foreach (DataRow row in Query("Select Tax_Rate, Tax_Rate2 From tblCustomers").Rows)
                Assert.Equal(new object[] { 8.25, 1.5 }, row.ItemArray);
        }

        [Fact]
        public void CustomerNumberOfAnotherCustomerIsTaken()
        {
            TestDb.Fresh();
            Add("C100", "Acme", "Active");

            var customer = new csCustomers { Customer_Number = "C100" };
            // Returns 1 because C100 belongs to a saved customer, and this object has no ID to
            // exclude.
            Assert.Equal(1, customer.CheckCustomerNumber());
            Assert.Equal("", customer.ErrorReturn);
        }

        [Fact]
        public void SearchFiltersByFieldStatusAndRowLimit()
        {
            TestDb.Fresh();
            Add("C1", "Carl Smith", "Active");
            Add("C2", "Bob Smith", "InActive");
            Add("C3", "Anna Smith", "Active");
            Add("C4", "Dora Jones", "Active");

            DataTable all = Search("Smith", false, false, "All");
            // Rows come back sorted by name, under a spaced "Customer Name" header, and Dora Jones
            // is absent because the text must match.
            Assert.Equal(new object[] { "Anna Smith", "Bob Smith", "Carl Smith" }, new[] { all.Rows[0]["Customer Name"], all.Rows[1]["Customer Name"], all.Rows[2]["Customer Name"] });
            // None of these customers was given a category, yet the search shows General.
            Assert.Equal("General", all.Rows[0]["Category"]);
            // With only Active set, the inactive Bob Smith is dropped, leaving 2 rows.
            Assert.Equal(2, Search("Smith", true, false, "25").Rows.Count);
            DataTable inActive = Search("Smith", false, true, "25");
            Assert.Equal("Bob Smith", Assert.Single(inActive.Select())["Customer Name"]);
            // Both flags set, or both cleared as in the "All" search, return every status.
            Assert.Equal(3, Search("Smith", true, true, "25").Rows.Count);
            // A limit of "1" cuts the three matches down to one row.
            Assert.Single(Search("Smith", false, false, "1").Rows);
            Assert.Empty(Search("Nobody", false, false, "25").Rows);
        }
    }
}
