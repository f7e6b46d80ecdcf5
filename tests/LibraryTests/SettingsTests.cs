/*
 * Checks the settings library against a fresh copy of the seeded database. Each test first calls
 * TestDb.Fresh, then drives csSettings, csPaymentTerms, csPaymentTypes or csSearchFields through
 * their select, insert, update and delete calls. Results are read back through new objects, so the
 * values checked come from the database and not from fields left on the object. A call counts as
 * successful when ErrorReturn is empty afterwards.
 */
using System;
using System.Data;
using System.Linq;
using Settings;
using Xunit;

namespace LibraryTests
{
    public class SettingsTests
    {
        /// <summary>
        /// Reads one column of every row as text, so list contents can be checked with Contains
        /// whatever the row order; a DBNull cell becomes an empty string.
        /// </summary>
        private static string[] Names(DataTable table, string column)
        {
            return table.Rows.Cast<DataRow>().Select(r => r[column].ToString()).ToArray();
        }

        /// <summary>
        /// Single throws if the name is missing or appears twice, so the test fails instead of
        /// taking the wrong row; Convert.ToInt64 accepts whatever integer type the column holds.
        /// </summary>
        private static long IdOf(DataTable table, string idColumn, string name)
        {
            return Convert.ToInt64(table.Rows.Cast<DataRow>().Single(r => r["Option_Name"].ToString() == name)[idColumn]);
        }

        [Fact]
        public void SettingsAreSavedAndReadBack()
        {
            TestDb.Fresh();
            var settings = new csSettings();
            // The seeded defaults are checked before anything is written, so the round trip below
            // starts from known values.
            settings.SelectSettings();
            Assert.Equal("", settings.ErrorReturn);
            Assert.Equal("Professional 1", settings.Default_Invoice_Template);
            Assert.Equal("None", settings.Default_Payment_terms);
            Assert.Equal("Cash", settings.Default_Payment_Type);

            // Text, double, integer, bool and decimal fields are set, so one save and reload
            // covers each kind of value the update has to write.
            settings.Company_Name = "Harbour Supplies";
            settings.Tax_Rate = 7.5;
            settings.Next_PO_Number = 2001;
            settings.Tax_shipping = true;
            settings.ProductMarkUp2Percent = 140.5m;
            settings.Email_Custom_Server = true;
            settings.Email_CC_Myself = true;
            settings.UpdateSettings();
            Assert.Equal("", settings.ErrorReturn);

            var again = new csSettings();
            again.SelectSettings();
            Assert.Equal("", again.ErrorReturn);
            Assert.Equal("Harbour Supplies", again.Company_Name);
            Assert.Equal(7.5, again.Tax_Rate);
            Assert.Equal(2001, again.Next_PO_Number);
            Assert.True(again.Tax_shipping);
            Assert.Equal(140.5m, again.ProductMarkUp2Percent);
            Assert.True(again.Email_Custom_Server && again.Email_CC_Myself);
            // Default_Quote_Template is never assigned, so it must keep the seeded value that
            // SelectSettings loaded and UpdateSettings wrote back.
            Assert.Equal("Professional 1", again.Default_Quote_Template);
        }

        [Fact]
        public void PaymentTermsAreAddedListedChangedAndDeleted()
        {
            TestDb.Fresh();
            var terms = new csPaymentTerms { Option_Name = "Net 60" };
            terms.InsertPaymentTerms();
            Assert.Equal("", terms.ErrorReturn);

            // SelectPaymentTermsAll fills DataOut and SelectPaymentTermsAllDrop fills
            // PaymentTerms, so both lists are checked.
            terms.SelectPaymentTermsAll();
            Assert.Contains("None", Names(terms.DataOut, "Option_Name"));
            long id = IdOf(terms.DataOut, "Terms_ID", "Net 60");
            terms.SelectPaymentTermsAllDrop();
            Assert.Contains("Net 60", Names(terms.PaymentTerms, "Option_Name"));

            var one = new csPaymentTerms { Terms_ID = id, Option_Name = "Net 45" };
            one.UpdatePaymentTerms();
            // Cleared first, so the assertion shows that SelectPaymentTerms loaded the name by
            // Terms_ID.
            one.Option_Name = "";
            one.SelectPaymentTerms();
            Assert.Equal("Net 45", one.Option_Name);

            one.DeletePaymentTerms();
            Assert.Equal("", one.ErrorReturn);
            // Selecting the deleted ID again gives an empty DataOut rather than an error.
            one.SelectPaymentTerms();
            Assert.Empty(one.DataOut.Rows);
            terms.SelectPaymentTermsAll();
            Assert.DoesNotContain("Net 45", Names(terms.DataOut, "Option_Name"));
        }

        [Fact]
        public void PaymentTypesAreAddedListedChangedAndDeleted()
        {
            TestDb.Fresh();
            var types = new csPaymentTypes { Option_Name = "Money Order" };
            types.InsertPaymentTypes();
            Assert.Equal("", types.ErrorReturn);

            types.SelectPaymentTypesAll();
            Assert.Contains("Cash", Names(types.DataOut, "Option_Name"));
            long id = IdOf(types.DataOut, "Payment_ID", "Money Order");
            types.SelectPaymentTypesAllDrop();
            Assert.Contains("Money Order", Names(types.PaymentTypes, "Option_Name"));

            // The ID found above, with a new name, so UpdatePaymentTypes changes the existing row.
            var one = new csPaymentTypes { Payment_ID = id, Option_Name = "Bank Transfer" };
            one.UpdatePaymentTypes();
            one.Option_Name = "";
            one.SelectPaymentTypes();
            Assert.Equal("Bank Transfer", one.Option_Name);

            one.DeletePaymentTypes();
            Assert.Equal("", one.ErrorReturn);
            one.SelectPaymentTypes();
            Assert.Empty(one.DataOut.Rows);
        }

        [Fact]
        public void SearchFieldsAreListedForATable()
        {
            TestDb.Fresh();
            var fields = new csSearchFields { SearchTable = "tblPO" };
            fields.SelectSearchSettingsAll();
            Assert.Equal("", fields.ErrorReturn);
            // Checked by position as well as name: DisplayAs must be the fourth column.
            Assert.Equal("DisplayAs", fields.SearchFields.Columns[3].ColumnName);
            Assert.Contains("PO Number", Names(fields.SearchFields, "DisplayAs"));
            // Every returned row belongs to the table asked for.
            Assert.All(Names(fields.SearchFields, "SearchTable"), t => Assert.Equal("tblPO", t));

            var field = new csSearchFields { SearchTable = "tblPO", DisplayAs = "PO Number" };
            // The table together with the display name gives the stored field name and a non-zero
            // ID.
            field.SelectSearchSettingsField();
            Assert.Equal("PO_Number", field.SearchField);
            Assert.NotEqual(0, field.SearchSetID);

            var none = new csSearchFields { SearchTable = "tblPO", DisplayAs = "Nothing Like It" };
            // With no match, SearchFields is empty and SearchField stays an empty string.
            none.SelectSearchSettingsField();
            Assert.Empty(none.SearchFields.Rows);
            Assert.Equal("", none.SearchField);
        }
    }
}
