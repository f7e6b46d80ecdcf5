/*
 * Runs the invoice, item, payment, search, total, report and aging classes against the database.
 * Each test starts with TestDb.Fresh and expects IDs from 1 in insert order. The private helpers
 * add one row each through the library's own Insert methods. Query reads tables back through
 * csData, so checks do not depend on the classes under test. The library reports failures in
 * ErrorReturn rather than throwing, so most steps assert it is empty. Without those asserts, a
 * failed insert would show up only later as a confusing count or value mismatch.
 */
using System;
using System.Data;
using System.IO;
using System.Linq;
using Customers;
using DashBoard;
using GarnoNex;
using InvoiceItems;
using InvoicePayments;
using InvoiceReports;
using Invoices;
using PCData;
using Settings;
using Xunit;

namespace LibraryTests
{
    public class InvoicesTests
    {
        /// <summary>
        /// Sets Pay_By to dueDays from today and Invoice_Date to 30 days before that. For example,
        /// dueDays -10 gives an invoice 10 days past due, dated 40 days ago; the aging and
        /// statement tests rely on this. Customer_Name becomes "Cust " plus the ID, which the
        /// search test matches on.
        /// </summary>
        private static csInvoice AddInvoice(string number, double customerId, string status, int dueDays = 0, decimal total = 0, decimal balance = 0)
        {
            var invoice = new csInvoice
            {
                Invoice_Number = number, Customer_ID = customerId, Status = status, Customer_Name = "Cust " + customerId,
                Invoice_Date = DateTime.Today.AddDays(dueDays - 30), Pay_By = DateTime.Today.AddDays(dueDays), Total = total, BalanceDue = balance
            };
            invoice.InsertInvoices();
            Assert.Equal("", invoice.ErrorReturn);
            return invoice;
        }

        /// <summary>
        /// Cost is fixed at 1 per unit and Product_Name is "Item " plus the order. Profit checks
        /// can therefore expect cost to equal quantity, and list checks can see ordering by name.
        /// Most callers pass Product_ID 0, so the line is tied to no product row.
        /// </summary>
        private static csInvoiceItem AddItem(long invoiceId, long productId, decimal quantity, decimal price, bool taxable, bool taxable2, long order = 0)
        {
            var item = new csInvoiceItem { Invoice_ID = invoiceId, Product_ID = productId, Product_Name = "Item " + order, Quantity = quantity, Price = price, Cost = 1m, Taxable = taxable, Taxable2 = taxable2, Item_Order = order };
            item.InsertInvoiceItems();
            Assert.Equal("", item.ErrorReturn);
            return item;
        }

        /// <summary>
        /// Payment_Type is always Check; isVoid lets the totals test add a voided payment that must
        /// not count.
        /// </summary>
        private static void AddPayment(long invoiceId, long customerId, decimal amount, bool isVoid = false)
        {
            var payment = new csInvoicePayments { Invoice_ID = invoiceId, Customer_ID = customerId, Payment_Type = "Check", Payment_Amount = amount, Void = isVoid };
            payment.InsertPayments();
            Assert.Equal("", payment.ErrorReturn);
        }

        /// <summary>
        /// Runs raw SQL through the same csData path the library uses and fails on any reported
        /// error, so a broken check query cannot pass as an empty result.
        /// </summary>
        private static DataTable Query(string sql)
        {
            var data = new csData { ConnVistaDB = new csGlobal().Conn, SQL = sql };
            data.FillDataTableVistaDB();
            Assert.Equal("", data.ErrorReturn);
            return data.DataOut;
        }

        /// <summary>
        /// Billing city, state and zip are fixed; the report tests expect them joined into
        /// Bill_CSZ. Returns the ID the insert wrote back.
        /// </summary>
        private static long AddCustomer(string name)
        {
            var customer = new csCustomers { Customer_Number = name, Customer_Name = name, Contact_Name = "Ann", Bill_City = "Springfield", Bill_State = "IL", Bill_Zip = "62701" };
            customer.InsertCustomers();
            Assert.Equal("", customer.ErrorReturn);
            return customer.Customer_ID;
        }

        [Fact]
        public void InvoiceIsAddedReadChangedAndDeleted()
        {
            TestDb.Fresh();
            var invoice = new csInvoice
            {
                Invoice_Number = "1000", Customer_ID = 3, Status = "Pending", Customer_Name = "Acme", Ship_Zip = "12345", Invoice_Notes = "Thanks",
                Shipping = 4.5m, Total = 24.5m, BalanceDue = 24.5m, Tax_Rate = 7.25, Ship_Address_Same = true, EmployeeID = 2,
                Invoice_Date = new DateTime(2024, 3, 1), Pay_By = new DateTime(2024, 3, 31), Template = "Classic", Terms = "Net 30"
            };
            invoice.InsertInvoices();
            Assert.Equal("", invoice.ErrorReturn);
            // The insert writes the new key back into Invoice_ID; the value 1 holds only because
            // the table started fresh.
            Assert.Equal(1, invoice.Invoice_ID);

            var read = new csInvoice { Invoice_ID = 1 };
            read.SelectInvoices();
            Assert.Equal("", read.ErrorReturn);
            // Reading back by ID fills the same properties. Customer_ID returns as a double and
            // EmployeeID as a long, and the boxed expected values must match those types exactly.
            Assert.Equal(new object[] { "1000", 3.0, "Pending", "Acme", "12345", "Thanks", 4.5m, 24.5m, 7.25, true, 2L, new DateTime(2024, 3, 31), "Classic", "Net 30" },
                new object[] { read.Invoice_Number, read.Customer_ID, read.Status, read.Customer_Name, read.Ship_Zip, read.Invoice_Notes, read.Shipping, read.Total,
                    read.Tax_Rate, read.Ship_Address_Same, read.EmployeeID, read.Pay_By, read.Template, read.Terms });

            read.Status = "Paid";
            read.Customer_ID = 4;
            read.UpdateInvoices();
            Assert.Equal("", read.ErrorReturn);
            // Checked with raw SQL, so the update is shown to be in the table and not only on the
            // object.
            Assert.Equal(new object[] { "Paid", 4.0 }, Query("Select Status, Customer_ID From tblInvoices").Rows[0].ItemArray);

            // These add invoices 2 and 3 and a payment on invoice 2. The three invoices then
            // differ in status, payments and stored balance.
            AddInvoice("1001", 4, "Paid");
            AddInvoice("1002", 4, "Pending");
            AddPayment(2, 4, 5m);
            var forPayments = new csInvoice();
            forPayments.SelectInvoices_ForPaymentsUpdate();
            Assert.Equal("", forPayments.ErrorReturn);
            // Only invoice 1 is expected: it is Paid, has no payment rows and a non-zero
            // BalanceDue. Invoice 2 is Paid but has a payment, and invoice 3 is Pending.
            Assert.Equal("1000", Assert.Single(forPayments.DataOutAll.Select())["Invoice_Number"]);

            // Neither object has an Invoice_ID, yet every row must then carry the new template and
            // terms, so both updates reach all invoices.
            var all = new csInvoice { Template = "Modern", Terms = "Due on receipt" };
            all.UpdateInvoicesTemplates();
            all.UpdateInvoicesTerms();
            Assert.Equal("", all.ErrorReturn);
            foreach (DataRow row in Query("Select Template, Terms From tblInvoices").Rows)
                Assert.Equal(new object[] { "Modern", "Due on receipt" }, row.ItemArray);

            // Invoice 1 gets one item and one payment while invoice 2 keeps its earlier payment.
            // The counts afterwards show the delete removes only invoice 1's item and payment.
            AddItem(1, 0, 1, 10m, false, false);
            AddPayment(1, 4, 10m);
            read.DeleteInvoices();
            Assert.Equal("", read.ErrorReturn);
            Assert.Equal(2, Query("Select Invoice_ID From tblInvoices").Rows.Count);
            Assert.Empty(Query("Select Item_ID From tblInvoiceItems").Rows);
            Assert.Single(Query("Select Payment_ID From tblPayments").Rows);
        }

        [Fact]
        public void InvoiceNumberIsFreeOnlyForItsOwnInvoiceAndTheCounterAdvances()
        {
            TestDb.Fresh();
            AddInvoice("1000", 1, "Pending");

            // Checked with Invoice_ID 0, a number held by invoice 1 is refused. Checked as invoice
            // 1 itself, the same number is allowed, and an unused number is allowed either way.
            Assert.False(new csCheckInvNumber { Invoice_ID = 0, Invoice_Number = "1000" }.InvoiceOK);
            Assert.True(new csCheckInvNumber { Invoice_ID = 1, Invoice_Number = "1000" }.InvoiceOK);
            Assert.True(new csCheckInvNumber { Invoice_ID = 0, Invoice_Number = "1001" }.InvoiceOK);

            var check = new csCheckInvNumber();
            // The counter is read back through a separate csSettings, so both increments must be
            // saved, leaving Next_Invoice_Number at 1002.
            check.IncrementInvoiceNumber();
            check.IncrementInvoiceNumber();
            Assert.Equal("", check.ErrorReturn);
            var settings = new csSettings();
            settings.SelectSettings();
            Assert.Equal(1002, settings.Next_Invoice_Number);
        }

        [Fact]
        public void SearchFiltersByFieldStatusAndRowLimit()
        {
            TestDb.Fresh();
            // Three invoices belong to customer 1, one each Paid, Pending and Void; the fourth
            // belongs to customer 2 and is never matched.
            AddInvoice("1001", 1, "Paid", 0, 50m, 0m);
            AddInvoice("1002", 1, "Pending", 0, 50m, 20m);
            AddInvoice("1003", 1, "Void");
            AddInvoice("1004", 2, "Pending");

            Func<bool, bool, bool, string, DataTable> search = (paid, pending, voided, records) =>
            {
                var s = new csInvoiceSearch { SearchText = "Cust 1", Paid = paid, Pending = pending, Voided = voided, Records = records };
                s.SearchInvoice();
                Assert.Equal("", s.ErrorReturn);
                return s.InvoiceResults;
            };
            // With all three status flags false, no status filter applies. All three matches come
            // back as 1003, 1002, 1001, and "All" lifts the row limit.
            DataTable any = search(false, false, false, "All");
            Assert.Equal(new object[] { "1003", "1002", "1001" }, any.Rows.Cast<DataRow>().Select(r => r["Invoice #"]).ToArray());
            // Invoice 1002 has Total 50 and BalanceDue 20 but no payment rows, so its Payments of
            // 30 is Total minus Balance.
            Assert.Equal(new[] { 50m, 30m, 20m }, new[] { any.Rows[1]["Total"], any.Rows[1]["Payments"], any.Rows[1]["Balance"] }.Select(Convert.ToDecimal));
            // Paid plus Pending keeps 1001 and 1002, Voided alone keeps 1003, and Records "1" cuts
            // the unfiltered three to one row.
            Assert.Equal(2, search(true, true, false, "25").Rows.Count);
            Assert.Equal("1003", Assert.Single(search(false, false, true, "25").Select())["Invoice #"]);
            Assert.Single(search(false, false, false, "1").Rows);
        }

        [Fact]
        public void CustomersInvoicesTheDropDownAndAnInvoicesItemsAreListed()
        {
            TestDb.Fresh();
            // Both inserts run as one batch. The first customer gets ID 1 and is Active; the
            // second is InActive.
            TestDb.Run("INSERT INTO tblCustomers (Customer_Number, Customer_Name, Customer_Status) VALUES ('C1', 'Zeta', 'Active') " +
                       "INSERT INTO tblCustomers (Customer_Number, Customer_Name, Customer_Status) VALUES ('C2', 'Old', 'InActive')");
            AddInvoice("1001", 1, "Paid");
            AddInvoice("1002", 2, "Pending");
            AddInvoice("1003", 1, "Pending");
            // Invoice 3's lines are inserted with Item_Order 2 before 1, and invoice 1 gets a
            // third line.
            AddItem(3, 0, 1, 5m, false, false, 2);
            AddItem(3, 0, 1, 5m, false, false, 1);
            AddItem(1, 0, 1, 5m, false, false, 0);

            var customer = new csInvCustomers { CustomerID = 1 };
            customer.SelectAllCustomerInvoices();
            customer.SelectAllCustomerInvoicesDrop();
            Assert.Equal("", customer.ErrorReturn);
            // Customer 1 owns invoices 1 and 3, returned as 3 then 1; invoice 2 belongs to
            // customer 2.
            Assert.Equal(new object[] { 3, 1 }, customer.CustInvOut.Rows.Cast<DataRow>().Select(r => r["Invoice_ID"]).ToArray());
            // The customer drop-down binds Customer and Customer_ID: the active customers.
            Assert.Equal(new object[] { 1, "Zeta" }, customer.CustInvDropOut.Select().SelectMany(r => new[] { r["Customer_ID"], r["Customer"] }).ToArray());

            var lists = new csInvLists { Invoice_ID = 3 };
            lists.SelectInvItems();
            Assert.Equal("", lists.ErrorReturn);
            // Invoice 3's lines come back as Item 1 then Item 2, reversing insert order, and
            // invoice 1's line is left out.
            Assert.Equal(new object[] { "Item 1", "Item 2" }, lists.InvItems.Rows.Cast<DataRow>().Select(r => r["Product_Name"]).ToArray());
        }

        [Fact]
        public void ItemIsAddedReadChangedAndDeletedAndTheStockFollows()
        {
            TestDb.Fresh();
            // One stocked product with 10 units and one service with none; the service's stock is
            // checked at the end.
            var product = new Products.csProducts { Product_Name = "Bolt", Stock = 10 };
            product.InsertProducts();
            var service = new Products.csProducts { Product_Name = "Labour", Stock = 0, Service = true };
            service.InsertProducts();
            Func<long> stock = () => Convert.ToInt64(Query("Select Stock From tblProducts Where Product_ID = " + product.Product_ID).Rows[0][0]);

            // Inserting 3 units takes them from stock: 10 becomes 7.
            var item = AddItem(1, product.Product_ID, 3, 2.5m, true, false);
            Assert.Equal(1, item.Item_ID);
            Assert.Equal(7, stock());
            // A service line of 2 units; the service's stock still reads 0 at the end.
            AddItem(1, service.Product_ID, 2, 30m, false, false, 1);

            var read = new csInvoiceItem { Item_ID = 1 };
            read.SelectInvoiceItems();
            Assert.Equal("", read.ErrorReturn);
            Assert.Equal(new object[] { 1L, product.Product_ID, "Item 0", 3m, 2.5m, true, false }, new object[] { read.Invoice_ID, read.Product_ID, read.Product_Name, read.Quantity, read.Price, read.Taxable, read.Taxable2 });

            // Raising the saved line from 3 to 5 takes only the difference of 2, so stock goes
            // from 7 to 5.
            read.Quantity = 5;
            read.UpdateInvoiceItems();
            Assert.Equal("", read.ErrorReturn);
            Assert.Equal(5, stock());
            // Saved again unchanged, the item takes no more stock.
            read.UpdateInvoiceItems();
            Assert.Equal(5, stock());

            var again = new csInvoiceItem { Item_ID = 1 };
            again.SelectInvoiceItems();
            Assert.Equal(5m, again.Quantity);
            // RestoreStockLevel adds the line's 5 units back, 5 to 10, and leaves the line in
            // place.
            again.RestoreStockLevel();
            Assert.Equal(10, stock());

            // Deleting returns the 5 units again on its own, so after the earlier restore stock
            // ends at 15. The row left is the service line, Item_ID 2.
            again.DeleteInvoiceItems();
            Assert.Equal("", again.ErrorReturn);
            Assert.Equal(15, stock());
            Assert.Equal(2, Assert.Single(Query("Select Item_ID From tblInvoiceItems").Select())["Item_ID"]);
            Assert.Equal(0, Convert.ToInt64(Query("Select Stock From tblProducts Where Product_ID = " + service.Product_ID).Rows[0][0]));
        }

        [Fact]
        public void ItemsAreSearchedAndTheInvoiceProfitAdded()
        {
            TestDb.Fresh();
            AddItem(1, 0, 2, 10m, false, false, 1);
            AddItem(1, 0, 1, 5m, false, false, 0);
            AddItem(2, 0, 4, 1m, false, false, 0);

            // The "=" operator with text "1" yields only invoice 1's lines. Line Total is quantity
            // times price, 1 × 5 and 2 × 10, with the order-0 line first though it was inserted
            // second.
            var search = new csInvItemSearch { SearchOperator = "=", SearchText = "1" };
            search.SearchInvItem();
            Assert.Equal("", search.ErrorReturn);
            Assert.Equal(new[] { 5m, 20m }, search.InvItemResults.Rows.Cast<DataRow>().Select(r => Convert.ToDecimal(r["Line Total"])));

            // Retail 25 is 20 + 5. Cost 3 is the unit cost of 1 times quantities 2 and 1, and
            // Profit is 25 − 3 = 22.
            var profit = new csInvoiceProfit { Invoice_ID = 1 };
            profit.SelectInvoiceProfit();
            Assert.Equal("", profit.ErrorReturn);
            Assert.Equal(new[] { 25m, 3m, 22m }, new[] { profit.Retail, profit.Cost, profit.Profit });
        }

        [Fact]
        public void InvoiceTotalsFollowItemsPaymentsShippingRatesAndTaxSettings()
        {
            TestDb.Fresh();
            // Invoice 1 has 2 × 50 taxable under rate 1, 40 taxable under rate 2 only, and 10
            // untaxed. It also has one live payment of 30 and a voided one of 100.
            AddItem(1, 0, 2, 50m, true, false);
            AddItem(1, 0, 1, 40m, false, true);
            AddItem(1, 0, 1, 10m, false, false);
            AddPayment(1, 1, 30m);
            AddPayment(1, 1, 100m, true);

            Func<csCalcInvoice> calc = () =>
            {
                // Each call builds a new calculator. Totals are read right after Invoice_ID is
                // assigned, so that assignment computes them from the shipping and rates already
                // set.
                var c = new csCalcInvoice { Shipping = 10m, Tax_Rate = 10, Tax_Rate2 = 5 };
                c.Invoice_ID = 1;
                Assert.Equal("", c.ErrorReturn);
                return c;
            };
            var plain = calc();
            // SubTotal 150; Tax 10% of 100 = 10; Tax2 5% of 40 = 2; Total 150 + 10 + 2 + 10
            // shipping = 172. Only the unvoided 30 counts as payment, leaving 142.
            Assert.Equal(new[] { 150m, 10m, 2m, 172m, 30m, 142m }, new[] { plain.SubTotal, plain.Tax, plain.Tax2, plain.Total, plain.Payments, plain.BalanceDue });

            // A fresh calculator sees the changed setting, so settings are read at calculation
            // time. With Tax_shipping on, shipping joins the first tax base: 10% of 110 = 11,
            // total 173.
            TestDb.Run("Update tblSettings Set Tax_shipping = True");
            Assert.Equal(new[] { 11m, 2m, 173m }, new[] { calc().Tax, calc().Tax2, calc().Total });
            // Shipping moves to the second tax base instead: Tax returns to 10, and Tax2 is 5% of
            // 50 = 2.5.
            TestDb.Run("Update tblSettings Set Tax_shipping = False, Tax_Shipping_Tax2 = True");
            Assert.Equal(new[] { 10m, 2.5m }, new[] { calc().Tax, calc().Tax2 });
            // This statement leaves Tax_Shipping_Tax2 on from the step before, so all three flags
            // are on for the 11 and 2.55 expected here.
            TestDb.Run("Update tblSettings Set Tax_shipping = True, Apply_Tax2_Tax1 = True");
            Assert.Equal(new[] { 11m, 2.55m }, new[] { calc().Tax, calc().Tax2 });

            // Invoice 2 has no lines or payments, but Tax_shipping is still on in the settings.
            // Its tax is therefore 10% of the 5 shipping, 0.5, and total and balance are 5.5.
            var empty = new csCalcInvoice { Shipping = 5m, Tax_Rate = 10 };
            empty.Invoice_ID = 2;
            Assert.Equal(new[] { 0m, 0.5m, 5.5m, 0m, 5.5m }, new[] { empty.SubTotal, empty.Tax, empty.Total, empty.Payments, empty.BalanceDue });
            // The same object moved on to the invoice with no items or payments keeps nothing of invoice 1.
            plain.Invoice_ID = 2;
            Assert.Equal(new[] { 0m, 0m }, new[] { plain.SubTotal, plain.Payments });
        }

        [Fact]
        public void PaymentIsAddedReadChangedListedAndDeleted()
        {
            TestDb.Fresh();
            AddInvoice("1001", 1, "Pending");
            AddInvoice("1002", 1, "Pending");
            // Payment 1 sets every field the read-back compares; Void is left at its default and
            // reads back false.
            var payment = new csInvoicePayments
            {
                Invoice_ID = 1, Customer_ID = 1, DateCreated = new DateTime(2024, 5, 2), Payment_Type = "Visa", Payment_Amount = 12.5m,
                CC_Name = "Ann", CC_Number = "4111", Notes = "first", Payment_Applied = 12.5m, Credit_ID = 3
            };
            payment.InsertPayments();
            Assert.Equal("", payment.ErrorReturn);
            // Payments 2 to 4: two more for customer 1 on invoices 1 and 2, and one for customer 2
            // on invoice 3, which has no invoice row.
            AddPayment(1, 1, 2m);
            AddPayment(2, 1, 3m);
            AddPayment(3, 2, 4m);

            var read = new csInvoicePayments { Payment_ID = 1 };
            read.SelectPayment();
            Assert.Equal("", read.ErrorReturn);
            Assert.Equal(new object[] { 1L, 1L, new DateTime(2024, 5, 2), "Visa", 12.5m, "Ann", "4111", "first", false, 12.5m, 3L },
                new object[] { read.Invoice_ID, read.Customer_ID, read.DateCreated, read.Payment_Type, read.Payment_Amount, read.CC_Name, read.CC_Number, read.Notes, read.Void, read.Payment_Applied, read.Credit_ID });

            read.Payment_Amount = 15m;
            read.Void = true;
            read.UpdatePayments();
            Assert.Equal("", read.ErrorReturn);
            // SelectAllPayment lists invoice 1's payments, the voided one included.
            // SelectAllPaymentsList returns the same amounts under the column Amount.
            read.SelectAllPayment();
            Assert.Equal(new object[] { 15m, 2m }, read.Payments.Rows.Cast<DataRow>().Select(r => r["Payment_Amount"]).ToArray());
            Assert.Equal(true, read.Payments.Rows[0]["Void"]);
            read.SelectAllPaymentsList();
            Assert.Equal(new object[] { 15m, 2m }, read.Payments.Rows.Cast<DataRow>().Select(r => r["Amount"]).ToArray());
            // The customer list spans customer 1's payments on both invoices with their invoice
            // numbers; customer 2's payment is left out.
            read.SelectAllPaymentsListCustomer();
            Assert.Equal(new object[] { "1001", "1001", "1002" }, read.Payments.Rows.Cast<DataRow>().Select(r => r["Invoice #"]).ToArray());

            // Only payment 1 is removed, so three rows remain.
            read.DeletePayments();
            Assert.Equal("", read.ErrorReturn);
            Assert.Equal(3, Query("Select Payment_ID From tblPayments").Rows.Count);
        }

        [Fact]
        public void InvoicePrintHasARowPerItemWithCustomerCompanyAndSalesperson()
        {
            TestDb.Fresh();
            // The report is expected to leave InvoiceReport.xml in this Data folder, which is
            // created first.
            Directory.CreateDirectory(Path.Combine(TestDb.EvraTix, "Data"));
            long customerId = AddCustomer("Acme");
            // Employee 1, whose first and last names appear joined in Salesperson_Name.
            TestDb.Run("INSERT INTO tblEmployees (Firstname, Lastname) VALUES ('Sam', 'Lee')");
            // The invoice has no status and no Total, yet the report still gives one row per item
            // line.
            var invoice = new csInvoice { Invoice_Number = "1001", Customer_ID = customerId, EmployeeID = 1, Bill_City = "Springfield", Bill_State = "IL", Bill_Zip = "62701" };
            invoice.InsertInvoices();
            AddItem(1, 0, 1, 5m, false, false, 1);
            AddItem(1, 0, 2, 3m, false, false, 2);

            var report = new csInvoiceDataSet { Invoice_ID = 1 };
            report.SelectInvoiceReport();
            Assert.Equal("", report.ErrorReturn);
            Assert.Equal(2, report.ReportOut.Rows.Count);
            DataRow row = report.ReportOut.Rows[0];
            // Each row carries the invoice, the customer's contact and the salesperson. Bill_CSZ
            // joins city, state and zip as city, then a comma, then state and zip.
            Assert.Equal(new object[] { "1001", "Springfield, IL 62701", "My Company", "Ann", "Sam Lee" },
                new[] { row["Invoice_Number"], row["Bill_CSZ"], row["Company_Name"], row["Contact_Name"], row["Salesperson_Name"] });
            Assert.True(File.Exists(Path.Combine(TestDb.EvraTix, "Data", "InvoiceReport.xml")));
        }

        [Fact]
        public void StatementsListTheCustomersInvoices()
        {
            TestDb.Fresh();
            Directory.CreateDirectory(Path.Combine(TestDb.EvraTix, "Data"));
            long customerId = AddCustomer("Acme");
            // Invoice 1001 is open with Total 30 and balance 20, 1002 is paid, 1003 is void, and
            // 1004 belongs to another customer.
            AddInvoice("1001", customerId, "Pending", -10, 30m, 20m);
            AddInvoice("1002", customerId, "Paid", -40, 15m, 0m);
            AddInvoice("1003", customerId, "Void");
            AddInvoice("1004", customerId + 1, "Pending");
            AddItem(1, 0, 1, 30m, false, false);
            AddItem(2, 0, 1, 15m, false, false);

            var statement = new csCustomerStatement { Customer_ID = customerId };
            // The statement keeps only the open invoice. Its Payments of 10 is Total 30 minus
            // BalanceDue 20, since no payment rows exist.
            statement.SelectCustomerStatement();
            Assert.Equal("", statement.ErrorReturn);
            DataRow row = Assert.Single(statement.ReportOut.Select());
            Assert.Equal(new object[] { "1001", 10m, 20m, "Acme", "Springfield, IL 62701", "My Company" },
                new[] { row["Invoice_Number"], Convert.ToDecimal(row["Payments"]), row["BalanceDue"], row["Customer_Name"], row["Bill_CSZ"], row["Company_Name"] });

            // The items query writes CustomerStatement.xml. Read back as a DataSet, it holds two
            // tables of one row each, the second holding invoice 1's 30 line.
            statement.SelectCustomerStatementItems();
            Assert.Equal("", statement.ErrorReturn);
            var data = new DataSet();
            data.ReadXml(Path.Combine(TestDb.EvraTix, "Data", "CustomerStatement.xml"));
            Assert.Equal(new[] { 1, 1 }, data.Tables.Cast<DataTable>().Select(t => t.Rows.Count).ToArray());
            Assert.Equal(30m, Convert.ToDecimal(data.Tables[1].Rows[0]["Price"]));

            // The full statement adds the paid invoice but still drops the void one and the other
            // customer's.
            statement.SelectCustomerStatementAll();
            Assert.Equal("", statement.ErrorReturn);
            Assert.Equal(new object[] { "1002", "1001" }, statement.ReportOut.Rows.Cast<DataRow>().Select(r => r["Invoice_Number"]).ToArray());
        }

        [Fact]
        public void AgingComesFromTheOpenInvoicesByDaysPastDue()
        {
            TestDb.Fresh();
            long acme = AddCustomer("Acme");
            long zeta = AddCustomer("Zeta");
            // Due dates are relative to today: 5 days ahead, then 10, 45, 75 and 100 days past
            // due. A paid invoice is also 45 days past, and the second customer's is 20 days past.
            AddInvoice("1001", acme, "Pending", 5, 7m, 7m);
            AddInvoice("1002", acme, "Pending", -10, 100m, 100m);
            AddInvoice("1003", acme, "Pending", -45, 60m, 50m);
            AddInvoice("1004", acme, "Paid", -45, 999m, 0m);
            AddInvoice("1005", acme, "Pending", -75, 8m, 8m);
            AddInvoice("1006", acme, "Pending", -100, 25m, 25m);
            AddInvoice("1007", zeta, "Pending", -20, 3m, 3m);

            var customer = new csCustomers { Customer_ID = acme };
            // Buckets sum BalanceDue, not Total, so the 45-day invoice counts 50 rather than 60.
            // The paid and not-yet-due invoices land in no bucket, so 10, 45, 75 and 100 days fill
            // the four buckets in turn.
            customer.SelectCustomer30_60_90();
            Assert.Equal("", customer.ErrorReturn);
            Assert.Equal(new[] { 100m, 50m, 8m, 25m }, new[] { customer.Past_Due_30, customer.Past_Due_60, customer.Past_Due_90, customer.Past_Due_120 });

            var aging = new csDashAging();
            // Gives one row per customer; the bucket columns start at the third column. The second
            // customer shows its 3 in the first bucket and zeros elsewhere.
            aging.DashAgingReport();
            Assert.Equal("", aging.ErrorReturn);
            Assert.Equal(new object[] { "Acme", "Zeta" }, aging.ReportOut.Rows.Cast<DataRow>().Select(r => r["Customer_Name"]).ToArray());
            Assert.Equal(new[] { 100m, 50m, 8m, 25m, 3m, 0m, 0m, 0m }, aging.ReportOut.Rows.Cast<DataRow>().SelectMany(r => r.ItemArray.Skip(2)).Select(Convert.ToDecimal));
        }
    }
}
