using System;
using System.Data;
using System.IO;
using System.Linq;
using PurchaseOrder;
using Settings;
using Xunit;

namespace LibraryTests
{
    public class PurchaseOrderTests
    {
        private static long AddPO(string number, string vendor, decimal total, decimal balance)
        {
            var po = new csPO { PO_Number = number, Vendor_Name = vendor, PO_Status = "In Process", PO_Total = total, PO_BalanceDue = balance };
            po.InsertPO();
            Assert.Equal("", po.ErrorReturn);
            return po.PO_ID;
        }

        private static object[] Column(DataTable table, string name)
        {
            return table.Rows.Cast<DataRow>().Select(r => r[name]).ToArray();
        }

        [Fact]
        public void PurchaseOrderIsAddedReadListedChangedPrintedAndDeleted()
        {
            TestDb.Fresh();
            TestDb.Run(@"
INSERT INTO tblVendors (Company_Name, Contact_Name, Terms, City) VALUES ('Acme', 'Ann Lee', 'Net 30', 'Springfield')
INSERT INTO tblProducts (Product_Number, Product_Name, SKU) VALUES ('B-1', 'Bolt', 'S-B1')");
            var po = new csPO
            {
                Vendor_ID = 1, EmployeeID = 3, PO_Number = "PO-1000", Invoice_Number = "REF-9", PO_Status = "Pending", Vendor_Name = "Acme",
                Vendor_Email = "ann@acme.test", Vendor_Phone = "555-0100", Bill_Name = "Ann Lee", Bill_Street1 = "1 Main", Bill_City = "Springfield",
                Ship_Name = "Warehouse", Ship_Zip = "62701", PO_Notes = "rush", PO_SubTotal = 20m, PO_Shipping = 5m, PO_Tax = 1.25m,
                PO_Total = 26.25m, PO_BalanceDue = 26.25m, Ship_Option = 2, Terms = "Net 30", PO_Date = new DateTime(2024, 5, 1),
                PO_Pay_By = new DateTime(2024, 5, 31), Ship_Address_Same = true, PO_Tax_Rate = 6.25, Template = "Purchase Order 1"
            };
            po.InsertPO();
            Assert.Equal("", po.ErrorReturn);
            Assert.Equal(1, po.PO_ID);

            var read = new csPO { PO_ID = po.PO_ID };
            read.SelectPO();
            Assert.Equal("", read.ErrorReturn);
            Assert.Equal(new object[] { 1L, 3L, "PO-1000", "REF-9", "Pending", "Acme", "ann@acme.test", "555-0100", "Ann Lee", "1 Main", "Springfield",
                    "Warehouse", "62701", "rush", 20m, 5m, 1.25m, 26.25m, 26.25m, 2.0, "Net 30", new DateTime(2024, 5, 1), new DateTime(2024, 5, 31), true, 6.25, "Purchase Order 1" },
                new object[] { read.Vendor_ID, read.EmployeeID, read.PO_Number, read.Invoice_Number, read.PO_Status, read.Vendor_Name, read.Vendor_Email,
                    read.Vendor_Phone, read.Bill_Name, read.Bill_Street1, read.Bill_City, read.Ship_Name, read.Ship_Zip, read.PO_Notes, read.PO_SubTotal,
                    read.PO_Shipping, read.PO_Tax, read.PO_Total, read.PO_BalanceDue, read.Ship_Option, read.Terms, read.PO_Date, read.PO_Pay_By,
                    read.Ship_Address_Same, read.PO_Tax_Rate, read.Template });

            read.PO_Status = "Paid";
            read.PO_BalanceDue = 0m;
            read.UpdatePO();
            Assert.Equal("", read.ErrorReturn);
            AddPO("PO-0999", "Beta", 5m, 5m);
            var all = new csPO();
            all.SelectPOAll();
            Assert.Equal("", all.ErrorReturn);
            Assert.Equal(new object[] { "PO-0999", "PO-1000" }, Column(all.DataOut, "PO_Number"));
            Assert.Equal(new object[] { "In Process", "Paid" }, Column(all.DataOut, "PO_Status"));
            Assert.Equal(0m, all.DataOut.Rows[1]["PO_BalanceDue"]);

            // One print row per ordered item, with its product, the vendor and the company.
            new csPOOrdered { PO_ID = 1, Product_ID = 1, Product_Number = "B-1", Quantity = 4m, Unit_Price = 5m, SubTotal = 20m }.InsertPOItemsOrdered();
            new csPOOrdered { PO_ID = 2, Product_ID = 1, Product_Number = "B-1", Quantity = 1m }.InsertPOItemsOrdered();
            Directory.CreateDirectory(Path.Combine(TestDb.EvraTix, "Data"));
            var print = new csPO { PO_ID = 1 };
            print.CreatePrintData();
            Assert.Equal("", print.ErrorReturn);
            DataRow row = Assert.Single(print.ReportOut.Rows.Cast<DataRow>());
            Assert.Equal(new object[] { "PO-1000", "Acme", "Ann Lee", "Springfield", "Bolt", "S-B1", 4m, 20m, "My Company" },
                new object[] { row["PO_Number"], row["Company_Name"], row["Contact_Name"], row["City"], row["Product_Name"], row["SKU"], row["Quantity"], row["SubTotal"], row["Company_Name1"] });
            var saved = new DataTable();
            saved.ReadXml(Path.Combine(TestDb.EvraTix, "Data", "POPrint.xml"));
            Assert.Equal("Bolt", saved.Rows[0]["Product_Name"]);

            read.DeletePO();
            Assert.Equal("", read.ErrorReturn);
            var gone = new csPO { PO_ID = 1 };
            gone.SelectPO();
            Assert.Empty(gone.DataOut.Rows);
        }

        [Fact]
        public void NextPONumberIsFreeOnlyWhenNoOtherOrderHoldsItAndIsIncremented()
        {
            TestDb.Fresh();
            var settings = new csSettings();
            settings.SelectSettings();
            Assert.Equal(1000, settings.Next_PO_Number);
            long held = AddPO("1000", "Acme", 0m, 0m);

            var check = new csCheckPONumber { PO_ID = 0, PO_Number = settings.PO_Prefix + settings.Next_PO_Number };
            Assert.False(check.POOK);
            Assert.Equal("", check.ErrorReturn);
            check = new csCheckPONumber { PO_ID = held, PO_Number = "1000" };
            Assert.True(check.POOK);
            check = new csCheckPONumber { PO_ID = 0, PO_Number = "O'Neil" };
            Assert.True(check.POOK);
            Assert.Equal("", check.ErrorReturn);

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

            var search = new csPOSearch { SearchBy = "Vendor_Name", SearchText = "acme", Records = "All" };
            search.SearchPOs();
            Assert.Equal("", search.ErrorReturn);
            Assert.Equal(new object[] { "P-3", "P-1" }, Column(search.DataOut, "PO Number"));
            DataRow p1 = search.DataOut.Rows[1];
            Assert.Equal(new object[] { acme, "Acme", 100m, 60m, 40m, 6m },
                new object[] { Convert.ToInt64(p1[0]), p1["Vendor"], p1["Total"], Convert.ToDecimal(p1["Payments"]), p1["Balance"], Convert.ToDecimal(p1["Remaining"]) });

            search = new csPOSearch { SearchText = "P-", Records = "2" };
            search.SearchPOs();
            Assert.Equal(new object[] { "P-3", "P-2" }, Column(search.DataOut, "PO Number"));
        }

        [Fact]
        public void OrderedItemsAreAddedReadListedChangedAndPrunedToTheGridList()
        {
            TestDb.Fresh();
            var item = new csPOOrdered { PO_ID = 1, Product_ID = 7, Product_Number = "B-1", Vendor_Code = "V-B1", Quantity = 3m, Discount = 5m, Unit_Price = 10m, SubTotal = 28.5m, DiscPercent = true };
            item.InsertPOItemsOrdered();
            Assert.Equal("", item.ErrorReturn);
            Assert.Equal(1, item.PO_Order_Item_ID);
            new csPOOrdered { PO_ID = 1, Product_ID = 8, Product_Number = "N-1" }.InsertPOItemsOrdered();
            new csPOOrdered { PO_ID = 1, Product_ID = 9, Product_Number = "W-1" }.InsertPOItemsOrdered();
            new csPOOrdered { PO_ID = 2, Product_ID = 7, Product_Number = "B-1" }.InsertPOItemsOrdered();

            var read = new csPOOrdered { PO_Order_Item_ID = 1 };
            read.SelectPOItemsOrdered();
            Assert.Equal("", read.ErrorReturn);
            Assert.Equal(new object[] { 1L, 7L, "B-1", "V-B1", 3m, 5m, 10m, 28.5m, true },
                new object[] { read.PO_ID, read.Product_ID, read.Product_Number, read.Vendor_Code, read.Quantity, read.Discount, read.Unit_Price, read.SubTotal, read.DiscPercent });

            read.Quantity = 2m;
            read.DiscPercent = false;
            read.UpdatePOItemsOrdered();
            Assert.Equal("", read.ErrorReturn);
            var ofPO = new csPOOrdered { PO_ID = 1 };
            ofPO.SelectPOItemsOrderedAllPO();
            Assert.Equal("", ofPO.ErrorReturn);
            // The screen's grid reads the columns by position: id, PO, product id, number, vendor code, quantity ...
            Assert.Equal(new object[] { 1, 1, 7, "B-1", "V-B1", 2m, 5m, 10m, 28.5m, false }, ofPO.DataOut.Rows[0].ItemArray);
            Assert.Equal(3, ofPO.DataOut.Rows.Count);
            var all = new csPOOrdered();
            all.SelectPOItemsOrderedAll();
            Assert.Equal(4, all.DataOut.Rows.Count);

            // The grid keeps items 1 and 3 (with stray text); item 2 goes, PO 2's item stays.
            var prune = new csPOOrdered { PO_ID = 1, POItemsOrdered = "1, 3, x" };
            prune.DeletePOItemOrdered();
            Assert.Equal("", prune.ErrorReturn);
            ofPO.SelectPOItemsOrderedAllPO();
            Assert.Equal(new object[] { 1, 3 }, Column(ofPO.DataOut, "PO_Order_Item_ID"));
            all.SelectPOItemsOrderedAll();
            Assert.Equal(3, all.DataOut.Rows.Count);
        }

        [Fact]
        public void ReceivedItemsAreAddedReadListedChangedAndDeleted()
        {
            TestDb.Fresh();
            var item = new csPOReceived { PO_ID = 1, Product_ID = 7, Product_Number = "B-1", Vendor_Code = "V-B1", Quantity = 3m, Date_Received = new DateTime(2024, 6, 2), Item_Received = true };
            item.InsertPOItemsReceived();
            Assert.Equal("", item.ErrorReturn);
            Assert.Equal(1, item.PO_Receive_Item_ID);
            new csPOReceived { PO_ID = 2, Product_ID = 8, Quantity = 1m }.InsertPOItemsReceived();

            var read = new csPOReceived { PO_Receive_Item_ID = 1 };
            read.SelectPOItemsReceived();
            Assert.Equal("", read.ErrorReturn);
            Assert.Equal(new object[] { 1L, 7L, "B-1", "V-B1", 3m, new DateTime(2024, 6, 2), true },
                new object[] { read.PO_ID, read.Product_ID, read.Product_Number, read.Vendor_Code, read.Quantity, read.Date_Received, read.Item_Received });

            read.Quantity = 2m;
            read.UpdatePOItemsReceived();
            Assert.Equal("", read.ErrorReturn);
            var ofPO = new csPOReceived { PO_ID = 1 };
            ofPO.SelectPOItemsReceivedAllPO();
            Assert.Equal(new object[] { 1, 1, 7, "B-1", "V-B1", 2m, new DateTime(2024, 6, 2), true }, Assert.Single(ofPO.DataOut.Rows.Cast<DataRow>()).ItemArray);
            var all = new csPOReceived();
            all.SelectPOItemsReceivedAll();
            Assert.Equal(2, all.DataOut.Rows.Count);

            read.DeletePOItemReceived();
            Assert.Equal("", read.ErrorReturn);
            all.SelectPOItemsReceivedAll();
            Assert.Equal(new object[] { 2 }, Column(all.DataOut, "PO_Receive_Item_ID"));
        }

        [Fact]
        public void ReturnedItemsAreAddedReadListedAndChanged()
        {
            TestDb.Fresh();
            var item = new csPOReturned { PO_ID = 1, Product_ID = 7, Product_Number = "B-1", Vendor_Code = "V-B1", Quantity = 2m, Discount = 1m, Unit_Price = 10m, SubTotal = 18m };
            item.InsertPOItemsReturned();
            Assert.Equal("", item.ErrorReturn);
            Assert.Equal(1, item.PO_Return_Item_ID);
            new csPOReturned { PO_ID = 2, Product_ID = 8, Quantity = 1m }.InsertPOItemsReturned();

            var read = new csPOReturned { PO_Return_Item_ID = 1 };
            read.SelectPOItemsReturned();
            Assert.Equal("", read.ErrorReturn);
            Assert.Equal(new object[] { 1L, 7L, "B-1", "V-B1", 2m, 1m, 10m, 18m, false },
                new object[] { read.PO_ID, read.Product_ID, read.Product_Number, read.Vendor_Code, read.Quantity, read.Discount, read.Unit_Price, read.SubTotal, read.DiscPercent });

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
            Assert.Equal(2, all.DataOut.Rows.Count);
        }

        [Fact]
        public void UnstockedItemsAreAddedReadListedAndChanged()
        {
            TestDb.Fresh();
            var item = new csPOUnstocked { PO_ID = 1, Product_ID = 7, Product_Number = "B-1", Quantity = 2m, Date_Unstocked = new DateTime(2024, 7, 3), Item_Unstocked = true };
            item.InsertPOItemsUnstock();
            Assert.Equal("", item.ErrorReturn);
            Assert.Equal(1, item.PO_Unstock_Item_ID);
            new csPOUnstocked { PO_ID = 2, Product_ID = 8, Quantity = 1m }.InsertPOItemsUnstock();

            var read = new csPOUnstocked { PO_Unstock_Item_ID = 1 };
            read.SelectPOItemsUnstock();
            Assert.Equal("", read.ErrorReturn);
            Assert.Equal(new object[] { 1L, 7L, "B-1", 2m, new DateTime(2024, 7, 3), true },
                new object[] { read.PO_ID, read.Product_ID, read.Product_Number, read.Quantity, read.Date_Unstocked, read.Item_Unstocked });

            read.Quantity = 5m;
            read.UpdatePOItemsUnstock();
            Assert.Equal("", read.ErrorReturn);
            var ofPO = new csPOUnstocked { PO_ID = 1 };
            ofPO.SelectPOItemsUnstockAllPO();
            Assert.Equal(5m, Assert.Single(ofPO.DataOut.Rows.Cast<DataRow>())["Quantity"]);
            var all = new csPOUnstocked();
            all.SelectPOItemsUnstockAll();
            Assert.Equal("", all.ErrorReturn);
            Assert.Equal(2, all.DataOut.Rows.Count);
        }

        [Fact]
        public void PaymentsAreAddedReadListedChangedAndDeleted()
        {
            TestDb.Fresh();
            var pay = new csPOPayments
            {
                PO_ID = 1, DateCreated = new DateTime(2024, 5, 3), Payment_Type = "Check", Payment_Amount = 25m, Check_Number = "101",
                CC_Name = "Ann Lee", CC_City = "Springfield", CC_Exp_Month = "04", Notes = "first", Transaction_Log = "ok", Payment_Applied = 25m
            };
            pay.InsertPOPayments();
            Assert.Equal("", pay.ErrorReturn);
            Assert.Equal(1, pay.PO_Payment_ID);
            new csPOPayments { PO_ID = 1, DateCreated = new DateTime(2024, 5, 1), Payment_Type = "Cash", Payment_Amount = 5m }.InsertPOPayments();
            new csPOPayments { PO_ID = 2, Payment_Amount = 9m }.InsertPOPayments();

            var read = new csPOPayments { PO_Payment_ID = 1 };
            read.SelectPOPayments();
            Assert.Equal("", read.ErrorReturn);
            Assert.Equal(new object[] { 1L, new DateTime(2024, 5, 3), "Check", 25m, "101", "Ann Lee", "Springfield", "04", "first", false, "ok", 25m },
                new object[] { read.PO_ID, read.DateCreated, read.Payment_Type, read.Payment_Amount, read.Check_Number, read.CC_Name, read.CC_City,
                    read.CC_Exp_Month, read.Notes, read.Void, read.Transaction_Log, read.Payment_Applied });

            read.Payment_Amount = 30m;
            read.Void = true;
            read.UpdatePOPayments();
            Assert.Equal("", read.ErrorReturn);
            // The screen's payment grid: ids in columns 0 and 1, the amount it sums in column 4.
            var ofPO = new csPOPayments { PO_ID = 1 };
            ofPO.SelectPOPaymentsAllPO();
            Assert.Equal("", ofPO.ErrorReturn);
            Assert.Equal(new object[] { 2, 1 }, Column(ofPO.DataOut, "PO_Payment_ID"));
            Assert.Equal(new object[] { 5m, 30m }, ofPO.DataOut.Rows.Cast<DataRow>().Select(r => r[4]).ToArray());
            var all = new csPOPayments();
            all.SelectPOPaymentsAll();
            Assert.Equal(3, all.DataOut.Rows.Count);
            Assert.Equal(true, all.DataOut.Rows.Cast<DataRow>().Single(r => (int)r["PO_Payment_ID"] == 1)["Void"]);

            read.DeletePOPayment();
            Assert.Equal("", read.ErrorReturn);
            ofPO.SelectPOPaymentsAllPO();
            Assert.Equal(new object[] { 2 }, Column(ofPO.DataOut, "PO_Payment_ID"));
        }
    }
}
