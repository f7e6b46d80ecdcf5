/*
 * Exercises the purchase-order classes against a freshly reset test database. It covers number
 * checking and advancing, searching, pruning ordered items, and the add, read, list and update
 * round trips for returned and unstocked items. Each test starts with TestDb.Fresh, so
 * auto-numbered IDs start over and the literal IDs it asserts follow insertion order. Success is
 * an empty ErrorReturn, which the helpers assert after every insert so a failed write stops the
 * test at that step.
 */
using System;
using System.Data;
using System.Linq;
using PurchaseOrder;
using Settings;
using Xunit;

namespace LibraryTests
{
    public class PurchaseOrderTests
    {
        /// <summary>
        /// Inserts an order marked "In Process" and returns the ID the insert assigned, failing the
        /// test at once if the insert reports an error.
        /// </summary>
        private static long AddPO(string number, string vendor, decimal total, decimal balance)
        {
            var po = new csPO { PO_Number = number, Vendor_Name = vendor, PO_Status = "In Process", PO_Total = total, PO_BalanceDue = balance };
            po.InsertPO();
            Assert.Equal("", po.ErrorReturn);
            return po.PO_ID;
        }

        /// <summary>
        /// Flattens one column of every row into an array in table order, so a whole result can be
        /// compared with a single Assert.Equal.
        /// </summary>
        private static object[] Column(DataTable table, string name)
        {
            return table.Rows.Cast<DataRow>().Select(r => r[name]).ToArray();
        }

        [Fact]
        public void NextPONumberIsFreeOnlyWhenNoOtherOrderHoldsItAndIsIncremented()
        {
            TestDb.Fresh();
            var settings = new csSettings();
            settings.SelectSettings();
            // The fresh database starts numbering at 1000, so the order added next takes the
            // number the settings would hand out.
            Assert.Equal(1000, settings.Next_PO_Number);
            long held = AddPO("1000", "Acme", 0m, 0m);

            // PO_ID 0 stands for a new order; the number built from the settings is already held
            // by another order, so it is not free, and a clash is not reported as an error.
            var check = new csCheckPONumber { PO_ID = 0, PO_Number = settings.PO_Prefix + settings.Next_PO_Number };
            Assert.False(check.POOK);
            Assert.Equal("", check.ErrorReturn);
            // The same number is free when the ID is that of the order holding it, so an order can
            // be saved again under its own number.
            check = new csCheckPONumber { PO_ID = held, PO_Number = "1000" };
            Assert.True(check.POOK);
            // An apostrophe in the number must neither break the lookup nor set ErrorReturn.
            check = new csCheckPONumber { PO_ID = 0, PO_Number = "O'Neil" };
            Assert.True(check.POOK);
            Assert.Equal("", check.ErrorReturn);

            // The counter is checked through a new settings object, since the one read earlier
            // still holds 1000.
            check.IncrementPONumber();
            Assert.Equal("", check.ErrorReturn);
            settings = new csSettings();
            settings.SelectSettings();
            Assert.Equal(1001, settings.Next_PO_Number);
            Assert.True(new csCheckPONumber { PO_ID = 0, PO_Number = "1001" }.POOK);
        }

        [Fact]
        public void SearchFindsPurchaseOrdersByFieldWithPaymentsAndQuantityRemaining()
        {
            TestDb.Fresh();
            long acme = AddPO("P-1", "Acme", 100m, 40m);
            AddPO("P-2", "Beta", 10m, 10m);
            AddPO("P-3", "Acme Two", 5m, 5m);
            new csPOOrdered { PO_ID = acme, Product_ID = 1, Quantity = 10m }.InsertPOItemsOrdered();
            new csPOReceived { PO_ID = acme, Product_ID = 1, Quantity = 4m }.InsertPOItemsReceived();

            // The match ignores case and is a substring match: "acme" finds "Acme" and "Acme Two"
            // but not "Beta", and P-3 is expected before P-1.
            var search = new csPOSearch { SearchBy = "Vendor_Name", SearchText = "acme", Records = "All" };
            search.SearchPOs();
            Assert.Equal("", search.ErrorReturn);
            Assert.Equal(new object[] { "P-3", "P-1" }, Column(search.DataOut, "PO Number"));
            DataRow p1 = search.DataOut.Rows[1];
            // For P-1, Payments 60 is total minus balance (100 − 40) and Remaining 6 is 10 ordered
            // minus 4 received; both are converted so the check does not depend on the numeric
            // type those columns come back as.
            Assert.Equal(new object[] { acme, "Acme", 100m, 60m, 40m, 6m },
                new object[] { Convert.ToInt64(p1[0]), p1["Vendor"], p1["Total"], Convert.ToDecimal(p1["Payments"]), p1["Balance"], Convert.ToDecimal(p1["Remaining"]) });

            // With no SearchBy set, "P-" still matches all three orders, and Records "2" keeps
            // only two rows, P-3 and P-2.
            search = new csPOSearch { SearchText = "P-", Records = "2" };
            search.SearchPOs();
            Assert.Equal(new object[] { "P-3", "P-2" }, Column(search.DataOut, "PO Number"));
        }

        [Fact]
        public void OrderedItemsNotInTheGridListAreDeleted()
        {
            TestDb.Fresh();
            // PO 1 gets item IDs 1 to 3 for products 7 to 9, and PO 2's item then becomes ID 4.
            for (int product = 7; product <= 9; product++)
                new csPOOrdered { PO_ID = 1, Product_ID = product }.InsertPOItemsOrdered();
            new csPOOrdered { PO_ID = 2, Product_ID = 7 }.InsertPOItemsOrdered();

            // The grid keeps items 1 and 3 (with stray text); item 2 goes, PO 2's item stays.
            var prune = new csPOOrdered { PO_ID = 1, POItemsOrdered = "1, 3, x" };
            prune.DeletePOItemOrdered();
            Assert.Equal("", prune.ErrorReturn);
            var ofPO = new csPOOrdered { PO_ID = 1 };
            ofPO.SelectPOItemsOrderedAllPO();
            // Only IDs 1 and 3 remain on PO 1, and the stray "x" in the list causes no error.
            Assert.Equal(new object[] { 1, 3 }, Column(ofPO.DataOut, "PO_Order_Item_ID"));
            var all = new csPOOrdered();
            all.SelectPOItemsOrderedAll();
            // Three rows remain in all, so PO 2's item 4 lay outside the delete even though it was
            // not in the list.
            Assert.Equal(3, all.DataOut.Rows.Count);
        }

        [Fact]
        public void ReturnedItemsAreAddedReadListedAndChanged()
        {
            TestDb.Fresh();
            var item = new csPOReturned { PO_ID = 1, Product_ID = 7, Product_Number = "B-1", Vendor_Code = "V-B1", Quantity = 2m, Discount = 1m, Unit_Price = 10m, SubTotal = 18m };
            item.InsertPOItemsReturned();
            Assert.Equal("", item.ErrorReturn);
            // The first returned item in a fresh database gets ID 1, which the read below relies
            // on.
            Assert.Equal(1, item.PO_Return_Item_ID);
            new csPOReturned { PO_ID = 2, Product_ID = 8, Quantity = 1m }.InsertPOItemsReturned();

            var read = new csPOReturned { PO_Return_Item_ID = 1 };
            read.SelectPOItemsReturned();
            Assert.Equal("", read.ErrorReturn);
            // DiscPercent was never set on insert, so it reads back false.
            Assert.Equal(new object[] { 1L, 7L, "B-1", "V-B1", 2m, 1m, 10m, 18m, false },
                new object[] { read.PO_ID, read.Product_ID, read.Product_Number, read.Vendor_Code, read.Quantity, read.Discount, read.Unit_Price, read.SubTotal, read.DiscPercent });

            // Only SubTotal and DiscPercent change; the listing for PO 1 then shows its one row
            // carrying both new values.
            read.SubTotal = 20m;
            read.DiscPercent = true;
            read.UpdatePOItemsReturned();
            Assert.Equal("", read.ErrorReturn);
            var ofPO = new csPOReturned { PO_ID = 1 };
            ofPO.SelectPOItemsReturnedAllPO();
            DataRow row = Assert.Single(ofPO.DataOut.Rows.Cast<DataRow>());
            Assert.Equal(new object[] { 20m, true }, new object[] { row["SubTotal"], row["DiscPercent"] });
            var all = new csPOReturned();
            all.SelectPOItemsReturnedAll();
            Assert.Equal("", all.ErrorReturn);
            // The list-all call spans every order, so PO 2's item is counted too.
            Assert.Equal(2, all.DataOut.Rows.Count);
        }

        [Fact]
        public void UnstockedItemsAreAddedReadListedAndChanged()
        {
            TestDb.Fresh();
            var item = new csPOUnstocked { PO_ID = 1, Product_ID = 7, Product_Number = "B-1", Quantity = 2m, Date_Unstocked = new DateTime(2024, 7, 3), Item_Unstocked = true };
            item.InsertPOItemsUnstock();
            Assert.Equal("", item.ErrorReturn);
            // As with returned items, the first row in a fresh database gets ID 1.
            Assert.Equal(1, item.PO_Unstock_Item_ID);
            new csPOUnstocked { PO_ID = 2, Product_ID = 8, Quantity = 1m }.InsertPOItemsUnstock();

            var read = new csPOUnstocked { PO_Unstock_Item_ID = 1 };
            read.SelectPOItemsUnstock();
            Assert.Equal("", read.ErrorReturn);
            // Date_Unstocked and Item_Unstocked come back exactly as stored, the date with no time
            // part.
            Assert.Equal(new object[] { 1L, 7L, "B-1", 2m, new DateTime(2024, 7, 3), true },
                new object[] { read.PO_ID, read.Product_ID, read.Product_Number, read.Quantity, read.Date_Unstocked, read.Item_Unstocked });

            read.Quantity = 5m;
            read.UpdatePOItemsUnstock();
            Assert.Equal("", read.ErrorReturn);
            var ofPO = new csPOUnstocked { PO_ID = 1 };
            ofPO.SelectPOItemsUnstockAllPO();
            // The new quantity 5 shows in the single row listed for PO 1.
            Assert.Equal(5m, Assert.Single(ofPO.DataOut.Rows.Cast<DataRow>())["Quantity"]);
            var all = new csPOUnstocked();
            all.SelectPOItemsUnstockAll();
            Assert.Equal("", all.ErrorReturn);
            Assert.Equal(2, all.DataOut.Rows.Count);
        }
    }
}
