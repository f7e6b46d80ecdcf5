/*
 * Tests quotes end to end against a freshly reset database. It covers adding, reading, changing
 * and deleting a quote with its items; checking and advancing quote numbers; searching by text and
 * status; and listing a customer's quotes and the active customers. It also checks totals and
 * taxes computed from items and shipping settings, the item records, lists, search and profit
 * figures, and the print data set written for a report. Helpers insert quotes and items and assert
 * an empty ErrorReturn, while Query runs raw SQL to see what is really stored.
 */
using System;
using System.Data;
using System.IO;
using System.Linq;
using GarnoNex;
using PCData;
using QuoteItems;
using QuoteReports;
using Quotes;
using Settings;
using Xunit;

namespace LibraryTests
{
    public class QuotesTests
    {
        /// <summary>
        /// Inserts a quote with only customer, number, name and status, and returns the object so a
        /// test can read the ID it was given.
        /// </summary>
        private static csQuotes AddQuote(double customerID, string number, string name, string status)
        {
            var quote = new csQuotes { Customer_ID = customerID, Quote_Number = number, Customer_Name = name, Status = status };
            quote.InsertQuotes();
            Assert.Equal("", quote.ErrorReturn);
            return quote;
        }

        /// <summary>
        /// SKU is set to the product name, so lists and searches can be checked by either column.
        /// </summary>
        private static csQuoteItems AddItem(long quoteID, string name, decimal quantity, decimal price, decimal cost, bool taxable, bool taxable2, long order)
        {
            var item = new csQuoteItems { Quote_ID = quoteID, Product_Name = name, SKU = name, Quantity = quantity, Price = price, Cost = cost, Taxable = taxable, Taxable2 = taxable2, Item_Order = order };
            item.InsertQuoteItems();
            Assert.Equal("", item.ErrorReturn);
            return item;
        }

        /// <summary>
        /// Runs SQL straight on the connection from csGlobal, bypassing the quote classes, so a
        /// test sees the stored rows rather than what a class reports.
        /// </summary>
        private static DataTable Query(string sql)
        {
            var data = new csData { ConnVistaDB = new csGlobal().Conn, SQL = sql };
            data.FillDataTableVistaDB();
            Assert.Equal("", data.ErrorReturn);
            return data.DataOut;
        }

        [Fact]
        public void QuoteIsAddedReadChangedAndDeletedWithItsItems()
        {
            TestDb.Fresh();
            // Q1 takes ID 1, so the quote built next must come back as ID 2.
            AddQuote(1, "Q1", "Zeta", "Pending");
            var quote = new csQuotes
            {
                Customer_ID = 2, Inhvoice_ID = 7, Quote_Number = "Q2", Customer_Name = "Acme", Bill_City = "Springfield",
                Quote_Notes = "Call first", Total = 12.5m, Tax_Rate = 8.25, Ship_Address_Same = true, Valid_Until = new DateTime(2030, 5, 1)
            };
            quote.InsertQuotes();
            Assert.Equal("", quote.ErrorReturn);
            Assert.Equal(2, quote.Quote_ID);
            AddItem(2, "Widget", 1, 5, 2, true, false, 1);

            var read = new csQuotes { Quote_ID = 2 };
            read.SelectQuotes();
            Assert.Equal("", read.ErrorReturn);
            // Status and Template were never set yet read back "Active" and "Professional 1";
            // Customer_ID comes back as a double and Inhvoice_ID as a long.
            Assert.Equal(new object[] { 2.0, 7L, "Q2", "Acme", "Springfield", "Call first", 12.5m, 8.25, true, new DateTime(2030, 5, 1), "Active", "Professional 1" },
                new object[] { read.Customer_ID, read.Inhvoice_ID, read.Quote_Number, read.Customer_Name, read.Bill_City, read.Quote_Notes, read.Total, read.Tax_Rate, read.Ship_Address_Same, read.Valid_Until, read.Status, read.Template });

            // Only Status and Total change on the object just read; the fresh read below confirms
            // both and that Customer_Name survived the update.
            read.Status = "Posted";
            read.Total = 20m;
            read.UpdateQuotes();
            Assert.Equal("", read.ErrorReturn);
            var again = new csQuotes { Quote_ID = 2 };
            again.SelectQuotes();
            Assert.Equal("Posted", again.Status);
            Assert.Equal(20m, again.Total);
            Assert.Equal("Acme", again.Customer_Name);

            // Deleting quote 2 must also remove its Widget line: afterwards only Q1 is left and
            // tblQuoteItems is empty.
            again.DeleteQuote();
            Assert.Equal("", again.ErrorReturn);
            Assert.Equal("Q1", Assert.Single(Query("Select Quote_Number From tblQuotes").Select())[0]);
            Assert.Empty(Query("Select Item_ID From tblQuoteItems").Rows);
        }

        [Fact]
        public void QuoteNumberIsFreeOnlyWhenNoOtherQuoteHasItAndTheNextNumberAdvances()
        {
            TestDb.Fresh();
            AddQuote(1, "Q1000", "Acme", "Pending");

            // A number is taken when another quote holds it (ID 0 means a new quote), free when
            // the holder is the same quote, and an apostrophe must not break the lookup.
            Assert.False(new csCheckQuoteNumber { Quote_ID = 0, Quote_Number = "Q1000" }.QuoteOK);
            Assert.True(new csCheckQuoteNumber { Quote_ID = 1, Quote_Number = "Q1000" }.QuoteOK);
            Assert.True(new csCheckQuoteNumber { Quote_ID = 0, Quote_Number = "O'1" }.QuoteOK);

            var check = new csCheckQuoteNumber();
            // A bare checker with no quote set can still advance the counter, which a fresh
            // settings read shows as 1001.
            check.IncrementQuoteNumber();
            Assert.Equal("", check.ErrorReturn);
            var settings = new csSettings();
            settings.SelectSettings();
            Assert.Equal(1001, settings.Next_Quote_Number);
        }

        [Fact]
        public void SearchFindsQuotesByFieldAndStatus()
        {
            TestDb.Fresh();
            AddQuote(1, "Q1", "Anna Smith", "Pending");
            AddQuote(1, "Q2", "Bob Smith", "Posted");
            AddQuote(2, "Q3", "Dora Jones", "Pending");

            // "Smith" matches two customer names, Records "All" keeps every match, and Q2 is
            // expected before Q1.
            var search = new csQuoteSearch { SearchText = "Smith", Records = "All" };
            search.SearchQuote();
            Assert.Equal("", search.ErrorReturn);
            Assert.Equal(new object[] { "Q2", "Q1" }, search.QuoteResults.Select().Select(r => r["Quote #"]).ToArray());

            // Pending keeps only Anna's quote; with IsRSDirector the results carry an "Estimate #"
            // column, and the non-numeric Records value still yields a result.
            search = new csQuoteSearch { SearchText = "Smith", Pending = true, IsRSDirector = true, Records = "x" };
            search.SearchQuote();
            Assert.Equal("Anna Smith", Assert.Single(search.QuoteResults.Select())["Customer Name"]);
            Assert.True(search.QuoteResults.Columns.Contains("Estimate #"));

            // Either status, and still only the quotes that match the text.
            search = new csQuoteSearch { SearchText = "Smith", Paid = true, Pending = true };
            search.SearchQuote();
            Assert.Equal(new object[] { "Q2", "Q1" }, search.QuoteResults.Select().Select(r => r["Quote #"]).ToArray());

            // Voided alone matches neither Smith quote, one being Pending and the other Posted, so
            // the result is empty rather than an error.
            search = new csQuoteSearch { SearchText = "Smith", Voided = true };
            search.SearchQuote();
            Assert.Empty(search.QuoteResults.Rows);
        }

        [Fact]
        public void CustomerQuotesAndTheActiveCustomerList()
        {
            TestDb.Fresh();
            // One Run call carries three INSERT statements; the customers get IDs 1 to 3, with C2
            // inactive.
            TestDb.Run("INSERT INTO tblCustomers (Customer_Number, Customer_Name, Customer_Status) VALUES ('C1', 'Zeta', 'Active') " +
                       "INSERT INTO tblCustomers (Customer_Number, Customer_Name, Customer_Status) VALUES ('C2', 'Old', 'InActive') " +
                       "INSERT INTO tblCustomers (Customer_Number, Customer_Name, Customer_Status) VALUES ('C3', 'Acme', 'Active')");
            AddQuote(3, "Q1", "Acme", "Pending");
            AddQuote(1, "Q2", "Zeta", "Pending");
            AddQuote(3, "Q3", "Acme", "Posted");

            var customer = new csQuoteCustomer { CustomerID = 3 };
            customer.SelectAllCustomerQuotes();
            Assert.Equal("", customer.ErrorReturn);
            // Only customer 3's quotes come back, Q3 before Q1; Zeta's quote is left out.
            Assert.Equal(new object[] { "Q3", "Q1" }, customer.CustQuoteOut.Select().Select(r => r["Quote #"]).ToArray());

            customer.SelectAllCustomerQuotesDrop();
            Assert.Equal("", customer.ErrorReturn);
            // The drop list holds active customers only, Acme (3) before Zeta (1), with the
            // inactive customer absent.
            Assert.Equal(new object[] { 3, "Acme", 1, "Zeta" }, customer.CustQuoteDropOut.Select().SelectMany(r => new[] { r["Customer_ID"], r["Customer"] }).ToArray());
        }

        [Fact]
        public void QuoteTotalsAndTaxesComeFromTheItemsAndTheShippingSettings()
        {
            TestDb.Fresh();
            AddQuote(1, "Q1", "Acme", "Pending");
            AddItem(1, "Taxed", 2, 50, 20, true, false, 1);
            AddItem(1, "Both", 1, 20, 5, true, true, 2);
            AddItem(1, "Plain", 3, 10, 4, false, false, 3);
            AddItem(2, "Other quote", 1, 999, 0, true, true, 1);

            // Rates and shipping are set first because assigning Quote_ID is what runs the
            // calculation; only quote 1's items count, so the 999 item on quote 2 must not show
            // up.
            var calc = new csCalcQuote { Shipping = 10, Tax_Rate = 8.25, Tax_Rate2 = 5 };
            calc.Quote_ID = 1;
            Assert.Equal("", calc.ErrorReturn);
            // SubTotal 150 is 100 + 20 + 30; Tax 9.90 is 8.25% of the 120 taxable; Tax2 1.00 is 5%
            // of the 20 marked for both; Total 170.90 adds the 10 shipping, and with nothing paid
            // BalanceDue equals Total.
            Assert.Equal(new[] { 150m, 9.90m, 1.00m, 170.90m, 170.90m }, new[] { calc.SubTotal, calc.Tax, calc.Tax2, calc.Total, calc.BalanceDue });

            // Taxing shipping under both rates changes the settings the next calculation reads,
            // which assigning Quote_ID again then runs.
            TestDb.Run("Update tblSettings Set Tax_shipping = True, Tax_Shipping_Tax2 = True");
            calc.Quote_ID = 1;
            // Tax is 8.25% of 130, 10.725 rounded to 10.73; Tax2 is 5% of 30, 1.50; Total is 150 +
            // 10.73 + 1.50 + 10 = 172.23.
            Assert.Equal(new[] { 10.73m, 1.50m, 172.23m }, new[] { calc.Tax, calc.Tax2, calc.Total });
        }

        [Fact]
        public void QuoteItemsAreAddedReadListedChangedSearchedAndDeleted()
        {
            TestDb.Fresh();
            AddQuote(1, "Q1", "Acme", "Pending");
            AddItem(1, "Second", 1, 20, 15, false, false, 2);
            var item = new csQuoteItems
            {
                Quote_ID = 1, Product_ID = 4, Product_Number = "P4", Product_Name = "First", SKU = "SKU4", Description = "A thing",
                Quantity = 2.5m, Price = 4, Cost = 1, Taxable = true, Item_Order = 1, Memo_Item = true, Bin_Location = "B1", Default_Pricing = "Retail"
            };
            item.InsertQuoteItems();
            Assert.Equal("", item.ErrorReturn);
            // "Second" was inserted first as ID 1, so this item is ID 2.
            Assert.Equal(2, item.Item_ID);

            var read = new csQuoteItems { Item_ID = 2 };
            read.SelectQuoteItems();
            Assert.Equal("", read.ErrorReturn);
            // Taxable2 was not set and reads false; the quantity keeps its fraction, 2.5.
            Assert.Equal(new object[] { 1L, 4L, "P4", "First", "SKU4", "A thing", 2.5m, 4m, 1m, true, false, 1L, true, "B1", "Retail" },
                new object[] { read.Quote_ID, read.Product_ID, read.Product_Number, read.Product_Name, read.SKU, read.Description, read.Quantity, read.Price, read.Cost, read.Taxable, read.Taxable2, read.Item_Order, read.Memo_Item, read.Bin_Location, read.Default_Pricing });

            read.SelectQuoteItemsAll();
            // First (Item_Order 1) is listed before Second (Item_Order 2), though it was inserted
            // later.
            Assert.Equal(new object[] { "First", "Second" }, read.QuoteItems.Select().Select(r => r["Product_Name"]).ToArray());

            var list = new csQuoteItemsList { Quote_ID = 1 };
            list.SelectQuoteItems();
            Assert.Equal("", list.ErrorReturn);
            // Line Total is quantity times price: 2.5 × 4 = 10 and 1 × 20 = 20.
            Assert.Equal(new object[] { "First", 10m, "Second", 20m }, list.QuoteItems.Select().SelectMany(r => new[] { r["Item Name"], r["Line Total"] }).ToArray());

            var search = new csQuoteItemSearch { SearchBy = "Quote_ID", SearchOperator = "=", SearchText = "1", Records = "All" };
            search.SearchQuoteItem();
            Assert.Equal("", search.ErrorReturn);
            // Filtering on Quote_ID = 1 returns both lines; Second's SKU is its name because
            // AddItem sets it so.
            Assert.Equal(new object[] { "SKU4", "Second" }, search.QuoteItemResults.Select().Select(r => r["SKU"]).ToArray());

            var profit = new csQuoteProfit { Quote_ID = 1 };
            profit.SelectInvoiceProfit();
            Assert.Equal("", profit.ErrorReturn);
            // Retail 30 is the two line totals, Cost 17.5 is 2.5 × 1 + 1 × 15, and Profit 12.5 is
            // their difference.
            Assert.Equal(new[] { 30m, 17.5m, 12.5m }, new[] { profit.Retail, profit.Cost, profit.Profit });

            read.Quantity = 3;
            read.Product_Name = "First changed";
            read.UpdateQuoteItems();
            Assert.Equal("", read.ErrorReturn);
            // The raw query, not the class, confirms the new name and quantity were written to row
            // 2.
            Assert.Equal(new object[] { "First changed", 3m }, Query("Select Product_Name, Quantity From tblQuoteItems Where Item_ID = 2").Rows[0].ItemArray);

            read.DeleteQuoteItems();
            Assert.Equal("", read.ErrorReturn);
            // Deleting removes only item 2, so Second is the one row left.
            Assert.Equal("Second", Assert.Single(Query("Select Product_Name From tblQuoteItems").Select())[0]);
        }

        [Fact]
        public void PrintRowsCarryTheQuoteEachItemAndTheCompany()
        {
            TestDb.Fresh();
            // The Data folder is made first because the report writes QuoteReport.xml into it,
            // which is read back at the end.
            Directory.CreateDirectory(Path.Combine(TestDb.EvraTix, "Data"));
            // Q9 takes ID 1, so the printed quote is ID 2 and nothing of Q9 may appear in its
            // rows.
            AddQuote(1, "Q9", "Other", "Pending");
            var quote = new csQuotes { Customer_ID = 1, Quote_Number = "Q10", Bill_City = "Springfield", Bill_State = "IL", Bill_Zip = "62701", EmployeeID = 3 };
            quote.InsertQuotes();
            AddItem(2, "Widget", 2, 5, 1, true, false, 1);
            AddItem(2, "Gadget", 1, 7, 2, false, false, 2);

            var report = new csQuoteDataSet { Quote_ID = 2 };
            report.SelectQuoteReport();
            Assert.Equal("", report.ErrorReturn);
            // One row per item, each also carrying the quote's header fields.
            Assert.Equal(2, report.ReportOut.Rows.Count);
            DataRow row = report.ReportOut.Rows[0];
            // Bill_CSZ joins city, state and zip as "Springfield IL, 62701"; Company_Name comes
            // back as "My Company" though the test never sets it.
            Assert.Equal(new object[] { "Q10", "Springfield IL, 62701", 3, "My Company", "QUOTE" },
                new[] { row["Quote_Number"], row["Bill_CSZ"], row["EmployeeID"], row["Company_Name"], row["Quote_Title"] });
            // Rows are sorted by Item_Order before checking, so the check does not depend on the
            // order the report returns them in.
            Assert.Equal(new object[] { "Widget", "Gadget" }, report.ReportOut.Select("", "Item_Order").Select(r => r["Product_Name"]).ToArray());

            var written = new DataTable();
            written.ReadXml(Path.Combine(TestDb.EvraTix, "Data", "QuoteReport.xml"));
            // The file holds the same two rows as the table the report returned.
            Assert.Equal(2, written.Rows.Count);
        }
    }
}
