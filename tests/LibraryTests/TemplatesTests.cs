/*
 * Tests the template library on a fresh database. A template is inserted, then found by name and
 * category, by its contents alone and in category lists. Seeded templates are also checked, and a
 * missing name is shown to leave the fields untouched. The last step points csGlobal at an empty
 * database file to show how a failed procedure call is reported.
 */
using System;
using System.Data;
using System.Linq;
using Templates;
using Xunit;

namespace LibraryTests
{
    public class TemplatesTests
    {
        [Fact]
        public void TemplateIsSavedAndFoundByNameAndByFile()
        {
            TestDb.Fresh();
            var saved = new csTemplates
            {
                Template_Name = "Classic",
                Template_File_Name = "Classic.xml",
                Template_File_Type = "REPX",
                Template_Category = "Invoice",
                Template_Contents = "<report name='classic'/>"
            };
            saved.InsertTemplates();
            Assert.Equal("", saved.ErrorReturn);
            // InsertTemplates sets Template_ID on the same object.
            Assert.NotEqual(0, saved.Template_ID);

            // Found by name and category; an old .xml file name is turned into .repx and saved.
            var byName = new csTemplates { Template_Name = "Classic", Template_Category = "Invoice" };
            byName.SelectTemplates();
            Assert.Equal("", byName.ErrorReturn);
            Assert.Equal(saved.Template_ID, byName.Template_ID);
            Assert.Equal("Classic.repx", byName.Template_File_Name);

            // Matched on Template_Contents alone; the category is filled in from the stored row.
            var byFile = new csTemplates { Template_Contents = "<report name='classic'/>" };
            byFile.SelectTemplateByFile();
            Assert.Equal(saved.Template_ID, byFile.Template_ID);
            Assert.Equal("Classic.repx", byFile.Template_File_Name);
            Assert.Equal("Invoice", byFile.Template_Category);

            var all = new csTemplates { Template_Category = "Invoice" };
            all.SelectTemplatesAll();
            // The seeded invoice template and the one just saved, in this order.
            Assert.Equal(new[] { "Classic", "Professional 1" }, all.Templates.Rows.Cast<DataRow>().Select(r => r["Template_Name"].ToString()));
            all.SelectTemplatesAllCustomer();
            // The customer list for the same category holds three rows, one more than
            // SelectTemplatesAll returned.
            Assert.Equal(3, all.Templates.Rows.Count);
        }

        [Fact]
        public void SeededTemplatesAreFoundAndAMissingOneLeavesTheFields()
        {
            TestDb.Fresh();
            // The name Professional 1 is also an invoice template, so the category decides which
            // row is found.
            var quote = new csTemplates { Template_Name = "Professional 1", Template_Category = "Quote" };
            quote.SelectTemplates();
            Assert.Equal("Quote", quote.Template_Category);
            Assert.NotEqual(0, quote.Template_ID);

            var missing = new csTemplates { Template_Name = "No Such Template", Template_Category = "Invoice" };
            // A name with no row is not an error: Templates is empty and Template_ID and
            // Template_File_Name keep their starting values.
            missing.SelectTemplates();
            Assert.Equal("", missing.ErrorReturn);
            Assert.Empty(missing.Templates.Rows);
            Assert.Equal(0, missing.Template_ID);
            Assert.Equal("", missing.Template_File_Name);

            // Empty points csGlobal at a zero-byte file, so the procedure call fails; ErrorReturn
            // names the procedure and Templates is never assigned.
            TestDb.Empty();
            var noDatabase = new csTemplates { Template_Category = "Invoice" };
            noDatabase.SelectTemplatesAll();
            Assert.Contains("sp_Templates_Select_All", noDatabase.ErrorReturn);
            Assert.Null(noDatabase.Templates);
        }
    }
}
