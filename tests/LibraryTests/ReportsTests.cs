/*
 * Tests the reporting classes against one set of sales: customer list and balances, invoice
 * summary and profit, payments received, product list and three product sales reports. AddSales
 * rebuilds the database and the Data folder for each test, and Rows turns a report table into
 * space-joined strings so a whole report is checked in one assertion. The range is January 2026,
 * so the February invoice and payment fall outside it, and the January void checks that voided
 * invoices and payments are left out.
 */
using System;
using System.Data;
using System.Globalization;
using System.IO;
using System.Linq;
using Customers;
using InvoiceItems;
using InvoicePayments;
using Invoices;
using Products;
using Reporting;
using Xunit;

namespace LibraryTests
{
    public class ReportsTests
    {
        /// <summary>
        /// The range is passed as short-date strings formatted in the current culture.
        /// </summary>
        internal static readonly string From = new DateTime(2026, 1, 1).ToShortDateString(), To = new DateTime(2026, 1, 31).ToShortDateString();

        /// <summary>
        /// Inserts a product and returns its assigned ID, failing at once on an error.
        /// </summary>
        private static long AddProduct(string number, string name, long category, decimal price, decimal cost)
        {
            var p = new csProducts { Product_Number = number, Product_Name = name, Category_ID = category, Price = price, Cost = cost };
            p.InsertProducts();
            Assert.Equal("", p.ErrorReturn);
            return p.Product_ID;
        }

        private static long AddCustomer(string name)
        {
            // The customer number is the name's first letter, giving "A" and "B" in the reports,
            // and every customer's contact is "Ann".
            var c = new csCustomers { Customer_Number = name.Substring(0, 1), Customer_Name = name, Contact_Name = "Ann" };
            c.InsertCustomers();
            Assert.Equal("", c.ErrorReturn);
            return c.Customer_ID;
        }

        /// <summary>
        /// Inserts an invoice with its totals and status given directly, and returns its ID so
        /// items and payments can point at it.
        /// </summary>
        private static long AddInvoice(string number, long customer, string name, string status, DateTime date, decimal total, decimal balance)
        {
            var i = new csInvoice { Invoice_Number = number, Customer_ID = customer, Customer_Name = name, Status = status, Invoice_Date = date, Total = total, BalanceDue = balance };
            i.InsertInvoices();
            Assert.Equal("", i.ErrorReturn);
            return i.Invoice_ID;
        }

        private static void AddItem(long invoice, long product, string number, string name, decimal quantity, decimal price, decimal cost)
        {
            var item = new csInvoiceItem { Invoice_ID = invoice, Product_ID = product, Product_Number = number, Product_Name = name, Quantity = quantity, Price = price, Cost = cost };
            item.InsertInvoiceItems();
            Assert.Equal("", item.ErrorReturn);
        }

        private static void AddPayment(long invoice, long customer, DateTime date, decimal amount, bool isVoid)
        {
            // Every payment is by "Check", which the payments report prints.
            var p = new csInvoicePayments { Invoice_ID = invoice, Customer_ID = customer, DateCreated = date, Payment_Type = "Check", Payment_Amount = amount, Void = isVoid };
            p.InsertPayments();
            Assert.Equal("", p.ErrorReturn);
        }

        /// <summary>
        /// Two categories, two products, two customers; in January a pending and a paid invoice
        /// (a voided one left out), a pending one in February.
        /// </summary>
        internal static void AddSales()
        {
            TestDb.Fresh();
            // Reports write XML files into the Data folder, so it is made right after the reset.
            Directory.CreateDirectory(Path.Combine(TestDb.EvraTix, "Data"));
            TestDb.Run("Insert Into tblProductCategories (Category_Name) Values ('Tools')");
            TestDb.Run("Insert Into tblProductCategories (Category_Name) Values ('Parts')");
            // The categories take IDs 1 (Tools) and 2 (Parts) in insertion order, matching the IDs
            // passed here.
            long hammer = AddProduct("H-1", "Hammer", 1, 10m, 4m), nail = AddProduct("N-1", "Nail", 2, 0.5m, 0.25m);
            long acme = AddCustomer("Acme"), bolt = AddCustomer("Bolt Co");
            // Invoices take IDs 1 to 4 in the order added here, which the payments test relies on.
            long i1 = AddInvoice("1001", acme, "Acme", "Pending", new DateTime(2026, 1, 5), 25m, 25m);
            AddItem(i1, hammer, "H-1", "Hammer", 2, 10m, 4m);
            AddItem(i1, nail, "N-1", "Nail", 10, 0.5m, 0.25m);
            AddItem(AddInvoice("1002", bolt, "Bolt Co", "Paid", new DateTime(2026, 1, 6), 10m, 0m), hammer, "H-1", "Hammer", 1, 10m, 4m);
            // Voided invoice 1003 holds five hammers, so any report that counted it would show
            // clearly larger hammer figures.
            AddItem(AddInvoice("1003", acme, "Acme", "Void", new DateTime(2026, 1, 6), 50m, 0m), hammer, "H-1", "Hammer", 5, 10m, 4m);
            AddItem(AddInvoice("1004", acme, "Acme", "Pending", new DateTime(2026, 2, 10), 10m, 10m), hammer, "H-1", "Hammer", 1, 10m, 4m);
        }

        /// <summary>The rows not deleted, each as its named columns joined by spaces.</summary>
        internal static string[] Rows(DataTable table, params string[] columns)
        {
            // InvariantCulture prints decimals with a dot, e.g. 0.5, whatever the machine culture.
            return table.Select().Select(r => string.Join(" ", columns.Select(c => Convert.ToString(r[c], CultureInfo.InvariantCulture)))).ToArray();
        }

        [Fact]
        public void CustomerListHasEveryCustomerAndBalancesWhatOpenInvoicesOwe()
        {
            AddSales();
            var report = new csCustomersList();
            report.CustomerList();
            Assert.Equal("", report.ErrorReturn);
            Assert.Equal(new[] { "A Acme Ann", "B Bolt Co Ann" }, Rows(report.ReportOut, "Customer_Number", "Customer_Name", "Contact_Name"));

            report.CustomersBalance();
            Assert.Equal("", report.ErrorReturn);
            // Only Acme has open invoices: 1001 and 1004 owe 25 + 10 = 35, while Bolt Co's paid
            // invoice owes nothing and gives no row.
            Assert.Equal(new[] { "Acme 2 35" }, Rows(report.ReportOut, "Customer_Name", "Open_Invoices", "Balance"));
            Assert.True(File.Exists(Path.Combine(TestDb.EvraTix, "Data", "Customer_List.xml")));
        }

        [Fact]
        public void InvoiceSummaryAndProfitCoverTheDatesButVoidedInvoices()
        {
            AddSales();
            var report = new csInvoiceSummary { FromDate = From, ToDate = To };
            report.InvoiceSummary();
            Assert.Equal("", report.ErrorReturn);
            // 1003 (void) and 1004 (February) are both left out.
            Assert.Equal(new[] { "1001 Acme Pending 25 25", "1002 Bolt Co Paid 10 0" }, Rows(report.ReportOut, "Invoice_Number", "Customer_Name", "Status", "Total", "BalanceDue"));

            report.InvoiceProfit();
            Assert.Equal("", report.ErrorReturn);
            // For 1001, sales 25 is 2 × 10 + 10 × 0.5 and cost 10.5 is 2 × 4 + 10 × 0.25, leaving
            // 14.5; 1002 gives 10 − 4 = 6.
            Assert.Equal(new[] { "1001 25 10.5 14.5", "1002 10 4 6" }, Rows(report.ReportOut, "Invoice_Number", "Sales", "Cost", "Profit"));
        }

        [Fact]
        public void PaymentsReceivedCoverTheDatesButVoidedPayments()
        {
            AddSales();
            // Invoice 2 is 1002 and customer 2 is Bolt Co; the 5 paid on invoice 1 is void and the
            // 10 on invoice 4 is dated February, so only this payment appears.
            AddPayment(2, 2, new DateTime(2026, 1, 6), 10m, false);
            AddPayment(1, 1, new DateTime(2026, 1, 7), 5m, true);
            AddPayment(4, 1, new DateTime(2026, 2, 11), 10m, false);
            var report = new csPaymentsReceived { FromDate = From, ToDate = To };
            report.PaymentsReceived();
            Assert.Equal("", report.ErrorReturn);
            Assert.Equal(new[] { "1002 Bolt Co Check 10" }, Rows(report.ReportOut, "Invoice_Number", "Customer_Name", "Payment_Type", "Payment_Amount"));
        }

        [Fact]
        public void ProductListHasEveryProductWithItsCategory()
        {
            AddSales();
            var report = new csProductList();
            report.ProductList();
            Assert.Equal("", report.ErrorReturn);
            // Each product shows its category name, and the nail's price prints as 0.5.
            Assert.Equal(new[] { "H-1 Hammer Tools 10", "N-1 Nail Parts 0.5" }, Rows(report.ReportOut, "Product_Number", "Product_Name", "Category_Name", "Price"));
        }

        [Fact]
        public void ProductSalesDropTheSummaryRowInTheTableAndTheFile()
        {
            AddSales();
            var report = new csProductSales { FromDate = From, ToDate = To };
            report.ProductSales();
            Assert.Equal("", report.ErrorReturn);
            var sales = new[] { "H-1 Hammer 3 30 18", "N-1 Nail 10 5 2.5" };
            // Hammer quantity 3 is 2 on 1001 plus 1 on 1002, sales 30 and profit 30 − 3 × 4 = 18;
            // Nail sells 10 for 5 at cost 2.5, profit 2.5.
            Assert.Equal(sales, Rows(report.ReportOut, "Product_Number", "Product_Name", "Quantity", "Sales", "Profit"));
            var file = new DataSet();
            file.ReadXml(Path.Combine(TestDb.EvraTix, "Data", "Product_Sales.xml"));
            // The same rows must be read back from Product_Sales.xml, so the dropped summary row
            // is absent there too.
            Assert.Equal(sales, Rows(file.Tables[0], "Product_Number", "Product_Name", "Quantity", "Sales", "Profit"));

            // With no sales in the dates only the summary row comes back, and it is dropped.
            var none = new csProductSales { FromDate = new DateTime(2025, 1, 1).ToShortDateString(), ToDate = new DateTime(2025, 1, 31).ToShortDateString() };
            none.ProductSales();
            Assert.Equal("", none.ErrorReturn);
            // Rows with no columns gives one empty string per row, so Assert.Empty checks that the
            // table has no rows.
            Assert.Empty(Rows(none.ReportOut));
        }

        [Fact]
        public void ProductSalesAltListEachInvoiceLineUnderItsProduct()
        {
            AddSales();
            var report = new csProductSalesAlt { FromDate = From, ToDate = To };
            report.ProductSalesAlt();
            Assert.Equal("", report.ErrorReturn);
            // One row per invoice line with no totals; the voided and February hammer lines are
            // absent.
            Assert.Equal(new[] { "Hammer 1001 Acme 2 20", "Hammer 1002 Bolt Co 1 10", "Nail 1001 Acme 10 5" },
                Rows(report.ReportOut, "Product_Name", "Invoice_Number", "Customer_Name", "Quantity", "Sales"));
        }

        [Fact]
        public void ProductSalesByCustomerTotalEachProductOfEachCustomer()
        {
            AddSales();
            var report = new csProductSalesByCustomer { FromDate = From, ToDate = To };
            report.ProductSalesByCustomer();
            Assert.Equal("", report.ErrorReturn);
            // Sales are summed per customer and product: Acme's hammers 2 × 10 = 20 and nails 10 ×
            // 0.5 = 5, Bolt Co's one hammer 10, with Acme's voided and February invoices excluded.
            Assert.Equal(new[] { "Acme Hammer 2 20", "Acme Nail 10 5", "Bolt Co Hammer 1 10" }, Rows(report.ReportOut, "Customer_Name", "Product_Name", "Quantity", "Sales"));
        }
    }
}
