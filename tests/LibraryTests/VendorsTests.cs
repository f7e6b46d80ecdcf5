/*
 * Tests the vendor library on a fresh database. A fully filled vendor is added, read, changed and
 * deleted, and its purchase orders are listed after they are inserted with raw SQL. Vendor search
 * is checked with the default field, an explicit operator, a quote in the text and a row limit.
 * Vendors and products are linked through csVendorProducts, read from either side, then pruned to
 * a list of line numbers to keep. Later steps depend on the IDs the fresh database hands out,
 * starting at 1.
 */
using System;
using System.Data;
using System.Linq;
using Products;
using Vendors;
using Xunit;

namespace LibraryTests
{
    public class VendorsTests
    {
        /// <summary>
        /// Only the fields the search results show are filled; the contact name is derived from the
        /// company so search results can be matched back to it.
        /// </summary>
        private static long AddVendor(string company, string account)
        {
            var v = new csVendors { Company_Name = company, Acct_Number = account, Contact_Name = "Contact of " + company, Phone = "555-0100" };
            v.InsertVendors();
            Assert.Equal("", v.ErrorReturn);
            // InsertVendors sets Vendor_ID on the object, which is returned for linking.
            return v.Vendor_ID;
        }

        /// <summary>
        /// ErrorReturn is not checked here; a failed insert would show up later as a wrong ID.
        /// </summary>
        private static long AddProduct(string number)
        {
            var p = new csProducts { Product_Number = number, Product_Name = "Product " + number };
            p.InsertProducts();
            return p.Product_ID;
        }

        [Fact]
        public void VendorIsAddedReadChangedDeletedAndListsItsPurchaseOrders()
        {
            TestDb.Fresh();
            // Every field is set, so the read below shows each one is saved.
            var v = new csVendors
            {
                Terms = "Net 30", Acct_Number = "AC-1", Company_Name = "Acme", First_Name = "Ann", Last_Name = "Lee", Address = "1 Main",
                City = "Springfield", State = "IL", Zip = "62701", Phone = "555-0100", Fax = "555-0101", email = "ann@acme.test",
                website = "acme.test", Contact_Name = "Ann Lee", Date_Started = new DateTime(2020, 1, 2), FedTaxNo = "F1", StateTaxNo = "S1",
                LastCrg = new DateTime(2024, 3, 4), AmtLastCrg = 12.5m, LastPayment = new DateTime(2024, 3, 5), AmtLastPayment = 7.25m,
                CreditLimit = 1000m, Comments = "good", UserID = "admin"
            };
            v.InsertVendors();
            Assert.Equal("", v.ErrorReturn);
            // The first vendor in a fresh database gets ID 1, which the tblPO rows inserted below
            // rely on.
            Assert.Equal(1, v.Vendor_ID);

            var read = new csVendors { Vendor_ID = v.Vendor_ID };
            read.SelectVendors();
            Assert.Equal("", read.ErrorReturn);
            // Compared as object arrays, so the types must match too: a decimal field must come
            // back as decimal and a date as DateTime.
            Assert.Equal(new object[] { "Net 30", "AC-1", "Acme", "Ann", "Lee", "1 Main", "Springfield", "IL", "62701", "555-0100", "555-0101", "ann@acme.test",
                    "acme.test", "Ann Lee", new DateTime(2020, 1, 2), "F1", "S1", new DateTime(2024, 3, 4), 12.5m, new DateTime(2024, 3, 5), 7.25m, 1000m, "good", "admin" },
                new object[] { read.Terms, read.Acct_Number, read.Company_Name, read.First_Name, read.Last_Name, read.Address, read.City, read.State, read.Zip,
                    read.Phone, read.Fax, read.email, read.website, read.Contact_Name, read.Date_Started, read.FedTaxNo, read.StateTaxNo, read.LastCrg,
                    read.AmtLastCrg, read.LastPayment, read.AmtLastPayment, read.CreditLimit, read.Comments, read.UserID });

            // The values read back are changed and saved, so UpdateVendors writes every field it
            // was given.
            read.Company_Name = "Acme Ltd";
            read.CreditLimit = 500m;
            read.UpdateVendors();
            Assert.Equal("", read.ErrorReturn);
            var changed = new csVendors { Vendor_ID = v.Vendor_ID };
            changed.SelectVendors();
            Assert.Equal("Acme Ltd", changed.Company_Name);
            Assert.Equal(500m, changed.CreditLimit);

            // Two orders for vendor 1 and one for vendor 2, which must not be listed.
            TestDb.Run(@"
INSERT INTO tblPO (Vendor_ID, PO_Number, PO_Date, PO_Total, PO_BalanceDue) VALUES (1, 'P-1', '2024-01-01', 100, 0)
INSERT INTO tblPO (Vendor_ID, PO_Number, PO_Date, PO_Total, PO_BalanceDue) VALUES (1, 'P-2', '2024-02-01', 50, 50)
INSERT INTO tblPO (Vendor_ID, PO_Number, PO_Date, PO_Total, PO_BalanceDue) VALUES (2, 'P-3', '2024-03-01', 10, 10)");
            changed.VendorPOHistory();
            Assert.Equal("", changed.ErrorReturn);
            // Only vendor 1's orders, P-2 before P-1, read through the display column PO Number.
            Assert.Equal(new object[] { "P-2", "P-1" }, changed.VendorPO.Rows.Cast<DataRow>().Select(r => r["PO Number"]).ToArray());

            changed.DeleteVendors();
            Assert.Equal("", changed.ErrorReturn);
            var gone = new csVendors { Vendor_ID = v.Vendor_ID };
            gone.SelectVendors();
            // After the delete, selecting the same ID leaves Vendors with no rows.
            Assert.Empty(gone.Vendors.Rows);
        }

        [Fact]
        public void SearchFindsVendorsByFieldAndTextWithinTheRowLimit()
        {
            TestDb.Fresh();
            AddVendor("Zeta Supply", "Z-1");
            AddVendor("Alpha Supply", "A-1");
            AddVendor("Beta Tools", "B-1");

            // The lower-case text matches both Supply vendors with no SearchBy given; Alpha comes
            // first though Zeta was added first.
            var search = new csVendorSearch { SearchText = "supply", Records = "All" };
            search.SearchVendors();
            Assert.Equal("", search.ErrorReturn);
            Assert.Equal(new object[] { "Alpha Supply", "Zeta Supply" }, search.DataOut.Rows.Cast<DataRow>().Select(r => r["Company Name"]).ToArray());
            Assert.Equal("Contact of Alpha Supply", search.DataOut.Rows[0]["Contact Name"]);

            // The operator holds a <value> placeholder that the search text replaces, here an
            // exact match on Acct_Number.
            search = new csVendorSearch { SearchBy = "Acct_Number", SearchOperator = " = '<value>'", SearchText = "B-1" };
            search.SearchVendors();
            Assert.Equal("Beta Tools", Assert.Single(search.DataOut.Rows.Cast<DataRow>())["Company Name"]);

            // A quote in the text still runs without error and matches nothing.
            search = new csVendorSearch { SearchText = "o'brien", Records = "1" };
            search.SearchVendors();
            Assert.Equal("", search.ErrorReturn);
            Assert.Empty(search.DataOut.Rows);

            // Empty text matches all three vendors; Records limits the result to two.
            search = new csVendorSearch { SearchText = "", Records = "2" };
            search.SearchVendors();
            Assert.Equal(2, search.DataOut.Rows.Count);
        }

        [Fact]
        public void ProductsAreLinkedToVendorsReadBothWaysUpdatedAndPrunedToAList()
        {
            TestDb.Fresh();
            long acme = AddVendor("Acme", "A-1");
            long beta = AddVendor("Beta", "B-1");
            long bolt = AddProduct("B-1");
            long nut = AddProduct("N-1");

            var link = new csVendorProducts { Vendor_ID = acme, Product_ID = bolt, Cost = 2m, Last_Cost = 2.5m, Ave_Cost = 2.25m };
            link.InsertProductVendors();
            Assert.Equal("", link.ErrorReturn);
            Assert.Equal(1, link.LineNo);
            new csVendorProducts { Vendor_ID = acme, Product_ID = nut, Cost = 1m }.InsertProductVendors();
            new csVendorProducts { Vendor_ID = beta, Product_ID = bolt, Cost = 3m }.InsertProductVendors();

            var found = new csVendorProducts { Vendor_ID = acme, Product_ID = bolt };
            found.SelectProductVendorsAndProduct();
            // LineNo is compared as 1L, since the array comparison needs the long it is held in.
            Assert.Equal(new object[] { 1L, 2m, 2.5m, 2.25m }, new object[] { found.LineNo, found.Cost, found.Last_Cost, found.Ave_Cost });
            // Beta and the nut have no link, so LineNo stays 0.
            var missing = new csVendorProducts { Vendor_ID = beta, Product_ID = nut };
            missing.SelectProductVendorsAndProduct();
            Assert.Equal(0, missing.LineNo);

            found.Cost = 2.75m;
            found.UpdateProductVendors();
            Assert.Equal("", found.ErrorReturn);
            // A line number alone is enough to read the link's product, vendor and cost, here the
            // updated 2.75.
            var line = new csVendorProducts { LineNo = 1 };
            line.SelectProductVendors();
            Assert.Equal(new object[] { bolt, acme, 2.75m }, new object[] { line.Product_ID, line.Vendor_ID, line.Cost });

            var ofVendor = new csVendorProducts { Vendor_ID = acme };
            ofVendor.SelectProductsVendor();
            Assert.Equal("", ofVendor.ErrorReturn);
            // Acme's products are the bolt (B-1) and the nut (N-1), read by product number.
            Assert.Equal(new object[] { "B-1", "N-1" }, ofVendor.ProductsVendor.Rows.Cast<DataRow>().Select(r => r["Product Number"]).ToArray());
            var ofProduct = new csVendorProducts { Product_ID = bolt };
            ofProduct.SelectVendorsProducts();
            Assert.Equal("", ofProduct.ErrorReturn);
            // The bolt's vendors are Acme and Beta, read by company name.
            Assert.Equal(new object[] { "Acme", "Beta" }, ofProduct.VendorsProduct.Rows.Cast<DataRow>().Select(r => r["Company Name"]).ToArray());

            // The vendor keeps line 1 only; line 3 (Beta's) is another vendor's and stays.
            var prune = new csVendorProducts { Vendor_ID = acme, VendorItems = "1" };
            prune.DeleteProductsVendors();
            Assert.Equal("", prune.ErrorReturn);
            ofVendor.SelectProductsVendor();
            Assert.Equal(new object[] { "B-1" }, ofVendor.ProductsVendor.Rows.Cast<DataRow>().Select(r => r["Product Number"]).ToArray());

            // The product keeps line 3 only.
            prune = new csVendorProducts { Product_ID = bolt, VendorItems = "3" };
            prune.DeleteVendorsProduct();
            ofProduct.SelectVendorsProducts();
            Assert.Equal(new object[] { "Beta" }, ofProduct.VendorsProduct.Rows.Cast<DataRow>().Select(r => r["Company Name"]).ToArray());
        }
    }
}
