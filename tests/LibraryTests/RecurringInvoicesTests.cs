/*
 * Tests recurring invoices on a fresh database seeded with raw INSERTs. It covers checking,
 * reading and advancing the recurring number, totals and the two taxes under changing tax
 * settings, and the due, all and per-customer lists. csCalcRecInvoice recalculates when
 * Rec_Invoice_ID is assigned, so each settings change is followed by assigning it again.
 */
using System.Linq;
using RecurringInvoices;
using Xunit;

namespace LibraryTests
{
    public class RecurringInvoicesTests
    {
        [Fact]
        public void RecurringNumberIsCheckedReadAndAdvanced()
        {
            TestDb.Fresh();
            TestDb.Run("INSERT INTO tblRecurringInvoices (Rec_Invoice_Number, Status) VALUES ('R1000', 'Recur')");

            // The number is taken when ID 0 asks for it, and free when invoice 1, its holder,
            // checks it.
            Assert.False(new csCheckRecNumber { Rec_Invoice_ID = 0, Rec_Invoice_Number = "R1000" }.RecInvoiceOK);
            Assert.True(new csCheckRecNumber { Rec_Invoice_ID = 1, Rec_Invoice_Number = "R1000" }.RecInvoiceOK);

            var number = new csCheckRecNumber();
            // GetNextRecurringNumber loads Next_Recurring_Number; after the increment it has to be
            // called again to see 1001.
            number.GetNextRecurringNumber();
            Assert.Equal(1000, number.Next_Recurring_Number);
            number.IncrementRecInvoiceNumber();
            number.GetNextRecurringNumber();
            Assert.Equal("", number.ErrorReturn);
            Assert.Equal(1001, number.Next_Recurring_Number);
        }

        [Fact]
        public void RecurringTotalsAndTaxesFollowTheTaxSettings()
        {
            TestDb.Fresh();
            TestDb.Run("INSERT INTO tblRecurringInvoiceItems (Rec_Invoice_ID, Quantity, Price, Taxable, Taxable2) VALUES (1, 2, 50, True, False) " +
                       "INSERT INTO tblRecurringInvoiceItems (Rec_Invoice_ID, Quantity, Price, Taxable, Taxable2) VALUES (1, 1, 20, False, True) " +
                       "INSERT INTO tblRecurringInvoiceItems (Rec_Invoice_ID, Quantity, Price, Taxable, Taxable2) VALUES (2, 1, 999, True, True)");

            var calc = new csCalcRecInvoice { Shipping = 10, Tax_Rate = 8, Tax_Rate2 = 5 };
            calc.Rec_Invoice_ID = 1;
            Assert.Equal("", calc.ErrorReturn);
            // With the default settings both taxes are zero, and Total 130 is the SubTotal 120 (2
            // × 50 + 1 × 20) plus 10 shipping; invoice 2's 999 line is ignored.
            Assert.Equal(new[] { 120m, 0m, 0m, 130m }, new[] { calc.SubTotal, calc.Tax, calc.Tax2, calc.Total });

            TestDb.Run("Update tblSettings Set Use_Taxable_Total = True, Tax_shipping = True");
            calc.Rec_Invoice_ID = 1;
            // Tax 8.80 is 8% of the 100 taxable line plus 10 shipping; Tax2 1.00 is 5% of the 20
            // line alone; Total is 120 + 8.80 + 1.00 + 10 = 139.80.
            Assert.Equal(new[] { 8.80m, 1.00m, 139.80m }, new[] { calc.Tax, calc.Tax2, calc.Total });

            TestDb.Run("Update tblSettings Set Apply_Tax2_Tax1 = True");
            calc.Rec_Invoice_ID = 1;
            // Tax stays 8.80 while Tax2 becomes 5.44, which is 5% of 108.80; Total is 120 + 8.80 +
            // 5.44 + 10 = 144.24.
            Assert.Equal(new[] { 8.80m, 5.44m, 144.24m }, new[] { calc.Tax, calc.Tax2, calc.Total });
        }

        [Fact]
        public void DueAllAndCustomerListsOfRecurringInvoices()
        {
            TestDb.Fresh();
            // R1 to R3 recur with Next_Invoice set from TestDb.Days, R3 furthest ahead, and R4 is
            // void.
            TestDb.Run("INSERT INTO tblRecurringInvoices (Customer_ID, Rec_Invoice_Number, Status, Next_Invoice, Recur_Days) VALUES (1, 'R1', 'Recur', " + TestDb.Days(-1) + ", 0) " +
                       "INSERT INTO tblRecurringInvoices (Customer_ID, Rec_Invoice_Number, Status, Next_Invoice, Recur_Days) VALUES (2, 'R2', 'Recur', " + TestDb.Days(5) + ", 7) " +
                       "INSERT INTO tblRecurringInvoices (Customer_ID, Rec_Invoice_Number, Status, Next_Invoice, Recur_Days) VALUES (1, 'R3', 'Recur', " + TestDb.Days(20) + ", 7) " +
                       "INSERT INTO tblRecurringInvoices (Customer_ID, Rec_Invoice_Number, Status, Next_Invoice, Recur_Days) VALUES (1, 'R4', 'Void', " + TestDb.Days(-3) + ", 0)");

            var search = new csRecurInvoiceSearch { Customer_ID = 1 };
            search.SearchRecurDue();
            search.SearchRecurAll();
            search.SearchRecurAllCustomer();
            Assert.Equal("", search.ErrorReturn);
            // Due holds R1 and R2 but not R3 or the void R4; the all list keeps R4, and the
            // customer list holds customer 1's three in that same order.
            Assert.Equal(new object[] { "R1", "R2" }, search.RecurDueResults.Select().Select(r => r["Invoice #"]).ToArray());
            Assert.Equal(new object[] { "R4", "R1", "R2", "R3" }, search.RecurAllResults.Select().Select(r => r["Invoice #"]).ToArray());
            Assert.Equal(new object[] { "R4", "R1", "R3" }, search.RecurAllCustomerResults.Select().Select(r => r["Invoice #"]).ToArray());
        }
    }
}
