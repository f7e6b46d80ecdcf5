/*
 * Tests product insert, read, update, export, lookup by number and delete, plus searching, the
 * drop list, sales and purchase history totals, and retail prices from saved mark-up settings.
 * Each test starts from TestDb.Fresh, so product IDs follow insert order from 1. Failures are
 * checked through ErrorReturn, where the classes report them.
 */
using System;
using System.Data;
using System.Linq;
using Products;
using Xunit;

namespace LibraryTests
{
    public class ProductsTests
    {
        /// <summary>
        /// Every product from this helper has Price 10 and Cost 4; the method returns the ID
        /// written back by the insert.
        /// </summary>
        private static long AddProduct(string number, string name, string status, bool service, long stock)
        {
            var p = new csProducts { Product_Number = number, Product_Name = name, Status = status, Service = service, Stock = stock, Price = 10m, Cost = 4m };
            p.InsertProducts();
            Assert.Equal("", p.ErrorReturn);
            return p.Product_ID;
        }

        [Fact]
        public void ProductIsAddedReadChangedExportedFoundByNumberAndDeleted()
        {
            TestDb.Fresh();
            var p = new csProducts
            {
                Product_Number = "B-100", Product_Name = "Bolt", SKU = "S1", Description = "Steel bolt", Category_ID = 2,
                Stock = 40, Low_Limit = 5, Price = 1.25m, PriceB = 1.1m, PriceC = 1m, PriceD = 0.9m, Cost = 0.5m, Shipping = 0.2m,
                Taxable = true, Private_Notes = "note", Bin_Location = "A1", Product_Image = new byte[] { 1, 2, 3 }
            };
            p.InsertProducts();
            Assert.Equal("", p.ErrorReturn);
            Assert.Equal(1, p.Product_ID);

            // Status was never set yet reads back Active, while Taxable2 and Service read back
            // false; the image is compared separately as bytes.
            var read = new csProducts { Product_ID = p.Product_ID };
            read.SelectProducts();
            Assert.Equal("", read.ErrorReturn);
            Assert.Equal(new object[] { "Active", "B-100", "Bolt", "S1", "Steel bolt", 2L, 40L, 5L, 1.25m, 1.1m, 1m, 0.9m, 0.5m, 0.2m, true, false, false, "note", "A1" },
                new object[] { read.Status, read.Product_Number, read.Product_Name, read.SKU, read.Description, read.Category_ID, read.Stock, read.Low_Limit,
                    read.Price, read.PriceB, read.PriceC, read.PriceD, read.Cost, read.Shipping, read.Taxable, read.Taxable2, read.Service, read.Private_Notes, read.Bin_Location });
            Assert.Equal(new byte[] { 1, 2, 3 }, read.Product_Image);

            read.Price = 2m;
            read.Stock = 38;
            read.Taxable = false;
            read.UpdateProducts();
            Assert.Equal("", read.ErrorReturn);
            // A new object reads the saved row, so the changes reached the table.
            var changed = new csProducts { Product_ID = p.Product_ID };
            changed.SelectProducts();
            Assert.Equal(2m, changed.Price);
            Assert.Equal(38, changed.Stock);
            Assert.False(changed.Taxable);

            // With a second product A-1, the export returns A-1 first though it was inserted
            // second. The columns are named ProductNumber and ProductName.
            AddProduct("A-1", "Anchor", "Active", false, 1);
            var export = new csProducts();
            export.SelectProductsExport();
            Assert.Equal("", export.ErrorReturn);
            Assert.Equal(2, export.Products.Rows.Count);
            Assert.Equal("A-1", export.Products.Rows[0]["ProductNumber"]);
            Assert.Equal("Bolt", export.Products.Rows[1]["ProductName"]);

            // The lookup ignores case, so b-100 finds B-100. A number holding an apostrophe raises
            // no error, and a miss resets Product_ID to 0.
            var find = new csProducts { Product_Number = "b-100" };
            find.GetProductID();
            Assert.Equal(p.Product_ID, find.Product_ID);
            find.Product_Number = "O'Neil";
            find.GetProductID();
            Assert.Equal("", find.ErrorReturn);
            Assert.Equal(0, find.Product_ID);

            // After the delete, a fresh read fills Products with no rows.
            var delete = new csProducts { Product_ID = p.Product_ID };
            delete.DeleteProducts();
            Assert.Equal("", delete.ErrorReturn);
            var gone = new csProducts { Product_ID = p.Product_ID };
            gone.SelectProducts();
            Assert.Equal(0, gone.Products.Rows.Count);
        }

        [Fact]
        public void SearchFindsProductsByFieldAndTextWithinTheRowLimitAndTheDropListsActiveOnes()
        {
            TestDb.Fresh();
            // Category 1 is named Hardware, and the search shows it in the Category column.
            TestDb.Run("INSERT INTO tblProductCategories (Category_Name) VALUES ('Hardware')");
            // B-2 and B-1 are active goods, B-3 an active service, B-4 inactive, and N-1 active
            // but not matching the name search.
            var bolt = new csProducts { Product_Number = "B-2", Product_Name = "Bolt large", Category_ID = 1, Status = "Active" };
            bolt.InsertProducts();
            AddProduct("B-1", "Bolt small", "Active", false, 3);
            AddProduct("B-3", "Bolt fitting", "Active", true, 0);
            AddProduct("B-4", "Bolt old", "InActive", false, 0);
            AddProduct("N-1", "Nut", "Active", false, 9);

            // The name search ignores case. With Active set and neither Service nor Product set,
            // only the active non-service products B-2 and B-1 come back.
            var search = new csProductSearch { SearchBy = "Product_Name", SearchText = "bolt", Active = true, Records = "All" };
            search.SearchProducts();
            Assert.Equal("", search.ErrorReturn);
            Assert.Equal(new[] { "B-2", "B-1" }, new[] { search.PoductSearch.Rows[0]["Product Number"], search.PoductSearch.Rows[1]["Product Number"] });
            Assert.Equal(2, search.PoductSearch.Rows.Count);
            Assert.Equal("Hardware", search.PoductSearch.Rows[0]["Category"]);

            // Records "1" caps the result at one row, even with services and products both
            // allowed.
            search = new csProductSearch { SearchBy = "Product_Number", SearchText = "B-", Active = true, Service = true, Product = true, Records = "1" };
            search.SearchProducts();
            Assert.Single(search.PoductSearch.Rows);

            // An apostrophe in the text raises no error and matches nothing.
            search = new csProductSearch { SearchBy = "Product_Name", SearchText = "o'clock", Active = false };
            search.SearchProducts();
            Assert.Equal("", search.ErrorReturn);
            Assert.Empty(search.PoductSearch.Rows);

            var drop = new csProductSearch();
            // The drop list holds the four active products by product number, the service
            // included; the inactive B-4 is left out.
            drop.ProductDrop();
            Assert.Equal("", drop.ErrorReturn);
            Assert.Equal(new object[] { "B-1", "B-2", "B-3", "N-1" }, new object[] { drop.PoductSearch.Rows[0]["Product_Number"], drop.PoductSearch.Rows[1]["Product_Number"],
                drop.PoductSearch.Rows[2]["Product_Number"], drop.PoductSearch.Rows[3]["Product_Number"] });
            Assert.Equal(4, drop.PoductSearch.Rows.Count);
        }

        [Fact]
        public void HistoryListsSalesWithTotalsAndPurchasesOfTheProduct()
        {
            TestDb.Fresh();
            long id = AddProduct("B-1", "Bolt", "Active", false, 10);
            long other = AddProduct("N-1", "Nut", "Active", false, 10);
            // Invoices 1 to 3 are Paid, Pending and Void. The product has a line on each, and the
            // other product one line on invoice 2. One purchase order orders 12 of the product and
            // receives 8.
            TestDb.Run(@"
INSERT INTO tblInvoices (Invoice_Number, Status, Customer_Name, Invoice_Date) VALUES ('1001', 'Paid', 'Ann', '2024-01-05')
INSERT INTO tblInvoices (Invoice_Number, Status, Customer_Name, Invoice_Date) VALUES ('1002', 'Pending', 'Bob', '2024-02-05')
INSERT INTO tblInvoices (Invoice_Number, Status, Customer_Name, Invoice_Date) VALUES ('1003', 'Void', 'Cy', '2024-03-05')
INSERT INTO tblInvoiceItems (Invoice_ID, Product_ID, Quantity, Price, Cost) VALUES (1, " + id + @", 2, 10, 4)
INSERT INTO tblInvoiceItems (Invoice_ID, Product_ID, Quantity, Price, Cost) VALUES (2, " + id + @", 3, 9, 4)
INSERT INTO tblInvoiceItems (Invoice_ID, Product_ID, Quantity, Price, Cost) VALUES (3, " + id + @", 5, 10, 4)
INSERT INTO tblInvoiceItems (Invoice_ID, Product_ID, Quantity, Price, Cost) VALUES (2, " + other + @", 1, 1, 1)
INSERT INTO tblPO (Vendor_ID, PO_Number, PO_Date, Vendor_Name) VALUES (1, 'P-1', '2024-01-01', 'Acme')
INSERT INTO tblPOItemsOrdered (PO_ID, Product_ID, Quantity, Unit_Price, SubTotal) VALUES (1, " + id + @", 12, 4, 48)
INSERT INTO tblPOItemsOrdered (PO_ID, Product_ID, Quantity, Unit_Price, SubTotal) VALUES (1, " + other + @", 7, 1, 7)
INSERT INTO tblPOItemsReceived (PO_ID, Product_ID, Quantity) VALUES (1, " + id + @", 8)
INSERT INTO tblPOItemsReceived (PO_ID, Product_ID, Quantity) VALUES (1, " + other + @", 7)");

            var history = new csProductsHistory { Product_ID = id };
            history.SelectProductSalesHistory();
            Assert.Equal("", history.ErrorReturn);
            // The void invoice's line is excluded, leaving two rows with 1002 first. Retail is 2 ×
            // 10 + 3 × 9 = 47, Cost 2 × 4 + 3 × 4 = 20, and Profit 27.
            Assert.Equal(2, history.Products.Rows.Count);
            Assert.Equal("1002", history.Products.Rows[0]["Invoice Number"]);
            Assert.Equal(new[] { 47m, 20m, 27m }, new[] { history.Retail, history.Cost, history.Profit });

            // Reusing the object, the purchase query replaces Products with one row for the order,
            // ordered 12 and received 8; the other product's lines stay out.
            history.SelectProductPuchaseHistory();
            Assert.Equal("", history.ErrorReturn);
            DataRow po = Assert.Single(history.Products.Rows.Cast<DataRow>());
            Assert.Equal("P-1", po["PO Number"]);
            Assert.Equal(12m, po["Ordered"]);
            Assert.Equal(8m, Convert.ToDecimal(po["Received"]));
        }

        [Fact]
        public void RetailPricesAreCalculatedFromTheSavedMarkUps()
        {
            TestDb.Fresh();
            // The mark-up settings are saved, then GetSettings reads them from the database, so
            // the calculator sees only what UpdateSettings stored.
            var settings = new Settings.csSettings();
            settings.SelectSettings();
            settings.ProductMarkUp1Low = 0;
            settings.ProductMarkUp1High = 100;
            settings.ProductMarkUp1Percent = 50;
            settings.ProductDiscUpDown = "Mark Up";
            settings.ProductDiscCalcFrom = "Cost";
            settings.ProductDiscB = 20;
            settings.UpdateSettings();
            Assert.Equal("", settings.ErrorReturn);

            // Cost 10 falls in the 0-to-100 band at 50 percent. The expected 15 and 12 follow from
            // that band and ProductDiscB 20, applied as a mark-up from cost.
            var calc = new csCalcProduct { Cost = 10m, Price = 30m };
            calc.GetSettings();
            Assert.Equal(15m, calc.CalcRetail);
            Assert.Equal(12m, calc.CalcRetailB);
        }
    }
}
