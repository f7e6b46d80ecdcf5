/*
 * Drives the purchase-order search control and the screens it opens inside real windows. The
 * constructor seeds vendors and products into a fresh database and hosts the search control on a
 * shown form. Tests click buttons found by their text, read the screens' private fields by
 * reflection, and check what was stored through the library classes. Modal windows are answered by
 * a timer that has to be started before the click that opens them, because that click does not
 * return until the window closes. Settle pumps messages until the screen's background workers
 * finish, so assertions run after the grids have loaded.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using LibraryTests;
using PurchaseOrder;
using PurchaseOrderForms.Controls;
using PurchaseOrderForms.Forms;
using Xunit;

namespace PurchaseOrderFormsTests
{
    /// <summary>
    /// The purchase-order jobs through the search control and the purchase-order screen, on a fresh
    /// database with two vendors and two products; buttons are clicked and message boxes answered
    /// as a user would. The windows need a display (xvfb-run).
    /// </summary>
    public class PurchaseOrderScreensTests : IDisposable
    {
        /// <summary>
        /// A form to hold the search control, so its controls have a shown window and the screens
        /// it opens have an owner.
        /// </summary>
        private readonly Form host = new Form();
        private readonly ucPurchaseOrderSearch search = new ucPurchaseOrderSearch();
        /// <summary>
        /// Message-box texts collected by Answer, in the order they appeared.
        /// </summary>
        private readonly List<string> messages = new List<string>();

        public PurchaseOrderScreensTests()
        {
            // The screen's background workers report back on the window thread.
            SynchronizationContext.SetSynchronizationContext(new WindowsFormsSynchronizationContext());
            TestDb.Fresh();
            // The installed data folder the print data is written to.
            Directory.CreateDirectory(Path.Combine(TestDb.EvraTix, "Data"));
            // The tests call these vendor 1 and 2 and product 1 and 2, which holds because these
            // are the first rows in the fresh database.
            TestDb.Run(@"
INSERT INTO tblVendors (Company_Name, Contact_Name, Terms) VALUES ('Acme Supply', 'Ann Smith', 'Net 30')
INSERT INTO tblVendors (Company_Name, Contact_Name, Terms) VALUES ('Bolt Works', 'Bob Jones', 'Net 15')
INSERT INTO tblProducts (Status, Product_Number, Product_Name, Cost) VALUES ('Active', 'W-100', 'Widget', 10.5)
INSERT INTO tblProducts (Status, Product_Number, Product_Name, Cost) VALUES ('Active', 'G-200', 'Gadget', 4.25)");
            // The payment terms are handed to the control before LoadDropDowns runs below.
            var terms = new Settings.csPaymentTerms();
            terms.SelectPaymentTermsAllDrop();
            search.PaymentTerms = terms.PaymentTerms;
            search.Dock = DockStyle.Fill;
            host.Controls.Add(search);
            host.Show();
            search.LoadDropDowns();
        }

        public void Dispose()
        {
            // Closes every form still open, including screens a test opened, so none of them is
            // carried into the next test's run.
            foreach (Form form in Application.OpenForms.Cast<Form>().ToList()) form.Dispose();
            SynchronizationContext.SetSynchronizationContext(null);
        }

        private static T Get<T>(object owner, string field)
        {
            // Reads a field by name whether it is public or private; a wrong name fails with a
            // NullReferenceException and a wrong type fails on the cast.
            return (T)owner.GetType().GetField(field, BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic).GetValue(owner);
        }

        private static IEnumerable<Control> All(Control root)
        {
            // Depth first: each control comes before its own children, so the first match is the
            // one nearest the top of the tree.
            return root.Controls.Cast<Control>().SelectMany(c => new[] { c }.Concat(All(c)));
        }

        /// <summary>Clicks the button or tool-strip button with this text, its tab brought up first.</summary>
        private static void Click(Control root, string text)
        {
            foreach (Control control in All(root))
            {
                // A ToolStrip's buttons are items, not child controls, so they are searched
                // separately.
                ToolStripItem item = (control as ToolStrip)?.Items.Cast<ToolStripItem>().FirstOrDefault(i => i.Text == text);
                if (!(control is Button && control.Text == text) && item == null) continue;
                // Every enclosing TabPage is selected, so a button on nested tabs is showing when
                // it is clicked.
                for (Control c = control; c != null; c = c.Parent)
                    if (c is TabPage) ((TabControl)c.Parent).SelectedTab = (TabPage)c;
                if (item != null) item.PerformClick();
                else ((Button)control).PerformClick();
                return;
            }
            throw new ArgumentException("No button " + text);
        }

        /// <summary>Answers the next modal window from a timer: act fills in a dialog; a message box's text is kept and it is answered Yes (or OK).</summary>
        private void Answer(Action<Form> act = null)
        {
            // A Windows Forms timer ticks on the window thread, and it keeps ticking inside a
            // modal window's message loop; it polls every 50 ms until a modal form exists.
            var timer = new System.Windows.Forms.Timer { Interval = 50 };
            timer.Tick += (s, e) =>
            {
                Form modal = Application.OpenForms.Cast<Form>().LastOrDefault(f => f.Modal);
                if (modal == null) return;
                // Disposed on the first hit, so one Answer call handles exactly one window.
                timer.Dispose();
                if (act != null) act(modal);
                else
                {
                    // With no action given, the window must be the program's message box, whose
                    // text sits in its msgbox_text field; setting DialogResult closes it.
                    messages.Add(Get<string>(modal, "msgbox_text"));
                    modal.DialogResult = DialogResult.Yes;
                }
            };
            timer.Start();
        }

        /// <summary>The purchase-order screen last opened, once its workers have loaded the grids.</summary>
        private static frmPurchaseOrder Opened()
        {
            frmPurchaseOrder po = Application.OpenForms.OfType<frmPurchaseOrder>().Last();
            Settle(po);
            return po;
        }

        private static void Settle(frmPurchaseOrder po)
        {
            // DoEvents runs at least once, so a click that starts a worker is processed before
            // IsBusy is checked; the loop then waits for all three workers.
            do
            {
                Application.DoEvents();
                Thread.Sleep(10);
            } while (new[] { "bwItemsOrdered", "bwItemsReceived", "bwPayments" }.Any(w => Get<BackgroundWorker>(po, w).IsBusy));
        }

        private static long AddPO(string number, long vendor, string name)
        {
            // Status In Process; InsertPO sets PO_ID, which is returned.
            var po = new csPO { PO_Number = number, Vendor_ID = vendor, Vendor_Name = name, PO_Status = "In Process" };
            po.InsertPO();
            return po.PO_ID;
        }

        /// <summary>PO 1000 of Acme Supply: 2 W-100 at 10.50 and 1 G-200 at 4.25.</summary>
        private static void SavedPO()
        {
            // Gets ID 1 in the fresh database, which the tests read back as Read(1); the items
            // total 2 × 10.50 + 4.25 = 25.25.
            long id = AddPO("1000", 1, "Acme Supply");
            new csPOOrdered { PO_ID = id, Product_ID = 1, Product_Number = "W-100", Quantity = 2m, Unit_Price = 10.5m, SubTotal = 21m, DiscPercent = true }.InsertPOItemsOrdered();
            new csPOOrdered { PO_ID = id, Product_ID = 2, Product_Number = "G-200", Quantity = 1m, Unit_Price = 4.25m, SubTotal = 4.25m, DiscPercent = true }.InsertPOItemsOrdered();
        }

        private UltraGrid List()
        {
            // The list is refreshed through its button each time, so it shows what the database
            // holds now.
            Click(search, "Refresh PO List");
            return Get<UltraGrid>(search, "ugPurchaseOrderResults");
        }

        private static void Select(UltraGrid grid, int row)
        {
            // Earlier selections are cleared, so the button acts on this row only.
            grid.ClearSelection();
            ((DataGridView)grid).Rows[row].Selected = true;
        }

        /// <summary>Opens the listed order on this row with Edit PO.</summary>
        private frmPurchaseOrder Edit(int row)
        {
            Select(List(), row);
            Click(search, "Edit PO");
            return Opened();
        }

        private static csPO Read(long id)
        {
            // When no row has this ID, the fields keep their starting values, so PO_Number stays
            // empty.
            var po = new csPO { PO_ID = id };
            po.SelectPO();
            return po;
        }

        private static DataTable Ordered(long id)
        {
            var items = new csPOOrdered { PO_ID = id };
            items.SelectPOItemsOrderedAllPO();
            return items.DataOut;
        }

        /// <summary>A product picked on a new row of the ordered items, as from the add-row's drop-down.</summary>
        private static void AddItem(frmPurchaseOrder po, int product)
        {
            // A new row is added to the grid's DataTable, then the product is set in column 3 of
            // the last grid row.
            UltraGrid items = Get<UltraGrid>(po, "ugOrderItems");
            ((DataTable)items.DataSource).Rows.Add();
            items.Rows[items.Rows.Count - 1].Cells[3].Value = product;
        }

        [Fact]
        public void PurchaseOrdersAreListedAndSearched()
        {
            AddPO("1000", 1, "Acme Supply");
            AddPO("1001", 2, "Bolt Works");
            UltraGrid list = List();
            Assert.Equal(2, list.Rows.Count);

            // Searching the Vendor field for lower-case bolt finds Bolt Works; column 1 holds the
            // PO number.
            Get<UltraCombo>(search, "cboPOSearchField").Text = "Vendor";
            Get<TextBox>(search, "txtVendorSearchText").Text = "bolt";
            Click(search, "Search Vendors");
            Assert.Equal("1001", Assert.Single(list.Rows).Cells[1].Text);
        }

        [Fact]
        public void NewPurchaseOrderWithTwoItemsIsSavedWithItsTotals()
        {
            Click(search, "Add PO");
            frmPurchaseOrder po = Opened();
            // Picking vendor 1 fills the contact name from the vendor row.
            Get<UltraCombo>(po, "cboVendor").Value = 1;
            Assert.Equal("Ann Smith", Get<TextBox>(po, "txtVendor_ConName").Text);
            Get<UltraNumericEditor>(po, "txtTax1").Text = "5";
            Get<UltraCurrencyEditor>(po, "txtShipCosts").Value = 10m;
            // The order header is saved once before any items are added and again after they are.
            Click(po, "Add / Update");
            Settle(po);
            AddItem(po, 1);
            AddItem(po, 2);
            Click(po, "Add / Update");
            Settle(po);

            // 10.50 + 4.25, 5 % tax on the items, 10.00 shipping.
            csPO saved = Read(1);
            // The 5 % tax on 14.75 is 0.7375, stored as 0.74; the total is 14.75 + 0.74 + 10 =
            // 25.49, and with no payment the balance due equals it.
            Assert.Equal(new object[] { "1000", 1L, "Acme Supply", "Ann Smith", 14.75m, 0.74m, 10m, 25.49m, 25.49m },
                new object[] { saved.PO_Number, saved.Vendor_ID, saved.Vendor_Name, saved.Bill_Name, saved.PO_SubTotal, saved.PO_Tax, saved.PO_Shipping, saved.PO_Total, saved.PO_BalanceDue });
            Assert.Equal(new object[] { "W-100", "G-200" }, Ordered(1).Rows.Cast<DataRow>().Select(r => r["Product_Number"]).ToArray());
            // A single listed order shows that the second save changed the first one instead of
            // adding another.
            Assert.Single(List().Rows);
        }

        [Fact]
        public void PurchaseOrderIsReopenedAndChanged()
        {
            SavedPO();
            frmPurchaseOrder po = Edit(0);
            UltraGrid items = Get<UltraGrid>(po, "ugOrderItems");
            Assert.Equal("1000", Get<TextBox>(po, "txtPONumber").Text);
            Assert.Equal(new[] { "W-100", "G-200" }, items.Rows.Select(r => r.Cells[3].Text).ToArray());

            // 3 × 10.50 = 31.50 plus 4.25 gives 35.75; this order has no tax or shipping, so the
            // total equals the subtotal.
            items.Rows[0].Cells[5].Value = 3;
            // The vendor reference is saved as Invoice_Number.
            Get<TextBox>(po, "txtVendorReference").Text = "INV-7";
            Click(po, "Add / Update");
            Settle(po);

            csPO saved = Read(1);
            Assert.Equal(new object[] { "INV-7", 35.75m, 35.75m }, new object[] { saved.Invoice_Number, saved.PO_SubTotal, saved.PO_Total });
            Assert.Equal(new object[] { 3m, 31.5m }, new[] { Ordered(1).Rows[0]["Quantity"], Ordered(1).Rows[0]["SubTotal"] });
        }

        [Fact]
        public void AllItemsAreReceivedAndAReceivedItemDeleted()
        {
            SavedPO();
            // A fractional quantity, so Receive All is shown to copy it as it is.
            TestDb.Run("Update tblPOItemsOrdered Set Quantity = 2.5 Where Product_Number = 'W-100'");
            frmPurchaseOrder po = Edit(0);
            Click(po, "Receive All");
            Settle(po);
            UltraGrid received = Get<UltraGrid>(po, "ugReceiveItems");
            // Product number and received quantity for each row, in grid order.
            Assert.Equal(new object[] { "W-100", 2.5m, "G-200", 1m }, received.Rows.SelectMany(r => new[] { r.Cells[3].Text, r.Cells[5].Value }).ToArray());

            // The Delete key on the second row; its question is answered Yes.
            Answer();
            received.Rows[1].Delete(true);
            Settle(po);
            Assert.Equal("Deleting 1 items received. Are you sure you want to continue?", Assert.Single(messages));
            var stored = new csPOReceived { PO_ID = 1 };
            stored.SelectPOItemsReceivedAllPO();
            Assert.Equal("W-100", Assert.Single(stored.DataOut.Rows.Cast<DataRow>())["Product_Number"]);
        }

        [Fact]
        public void PaymentIsAddedEditedAndDeletedWithTheBalanceFollowing()
        {
            SavedPO();
            frmPurchaseOrder po = Edit(0);
            // 21.00 + 4.25 with no tax, shipping or payments gives 25.25.
            UltraCurrencyEditor balance = Get<UltraCurrencyEditor>(po, "lblBalance");
            Assert.Equal(25.25m, balance.Value);

            // The dialog's amount due must equal the balance; paying 20 by check leaves 25.25 − 20
            // = 5.25.
            Answer(f =>
            {
                Assert.Equal(25.25m, Get<UltraCurrencyEditor>(f, "lblAmountDue").Value);
                Get<UltraCombo>(f, "cboPaymentType").Value = "Check";
                Get<UltraCurrencyEditor>(f, "txtAmount").Value = 20m;
                Get<Button>(f, "cmdSave").PerformClick();
            });
            Click(po, "Add Payment");
            Settle(po);
            Assert.Equal(5.25m, balance.Value);

            // Raising the first payment to the full 25.25 brings the balance to 0 and the status
            // to Paid.
            Select(Get<UltraGrid>(po, "ugPayments"), 0);
            Answer(f =>
            {
                Assert.Equal("Check", Get<UltraCombo>(f, "cboPaymentType").Text);
                Get<UltraCurrencyEditor>(f, "txtAmount").Value = 25.25m;
                Get<Button>(f, "cmdSave").PerformClick();
            });
            Click(po, "Edit Payment");
            Settle(po);
            Assert.Equal(new object[] { 0m, "Paid" }, new object[] { balance.Value, Get<Label>(po, "lblStatus").Text });

            Select(Get<UltraGrid>(po, "ugPayments"), 0);
            // The delete question is answered Yes; the balance goes back to 25.25 and no payment
            // rows remain in the database.
            Answer();
            Click(po, "Delete Payment");
            Settle(po);
            Assert.Equal(25.25m, balance.Value);
            var payments = new csPOPayments { PO_ID = 1 };
            payments.SelectPOPaymentsAllPO();
            Assert.Empty(payments.DataOut.Rows);
        }

        [Fact]
        public void PrintPreviewShowsTheOrdersReportRows()
        {
            SavedPO();
            frmPurchaseOrder po = Edit(0);
            var shown = new List<object>();
            // The preview is read and closed inside the timer, so Click can return; its title
            // carries the PO number and row 1 is the G-200 item.
            Answer(f =>
            {
                DataGridView report = Get<DataGridView>(f, "dgvReport");
                shown.AddRange(new object[] { f.Text, report.Rows.Count, report.Rows[1].Cells["Product_Name"].Value });
                f.Close();
            });
            Click(po, "Print");
            Assert.Equal(new object[] { "Print Preview - 1000", 2, "Gadget" }, shown.ToArray());
        }

        [Fact]
        public void VendorDetailsShowTheOrdersVendorWithItsTerms()
        {
            SavedPO();
            frmPurchaseOrder po = Edit(0);
            Click(po, "Vendor Details");
            // Found among the open forms after Click returns, so the details window opens without
            // blocking.
            frmVendorDetails details = Application.OpenForms.OfType<frmVendorDetails>().Single();
            Assert.Equal(new[] { "Acme Supply", "Ann Smith", "Net 30" },
                new[] { Get<TextBox>(details, "txtCompanyName").Text, Get<TextBox>(details, "txtContactName").Text, Get<UltraCombo>(details, "cboTerms").Text });
        }

        [Fact]
        public void PurchaseOrderIsDeletedFromTheList()
        {
            SavedPO();
            // One child row per table for PO 1, so the delete can be shown to clear each of them.
            TestDb.Run("INSERT INTO tblPOItemsReceived (PO_ID) VALUES (1) INSERT INTO tblPOItemsReturned (PO_ID) VALUES (1) " +
                       "INSERT INTO tblPOItemsUnstock (PO_ID) VALUES (1) INSERT INTO tblPOPayments (PO_ID) VALUES (1)");
            AddPO("1001", 2, "Bolt Works");
            UltraGrid list = List();
            // Found by PO number rather than by position.
            Select(list, list.Rows.ToList().FindIndex(r => r.Cells[1].Text == "1000"));
            Answer();
            Click(search, "Delete PO");
            Assert.Equal("1001", Assert.Single(list.Rows).Cells[1].Text);
            // Read(1) finds no row, so PO_Number keeps its empty starting value.
            Assert.Equal("", Read(1).PO_Number);
            // Its lines and payments go with it.
            foreach (string table in new[] { "tblPOItemsOrdered", "tblPOItemsReceived", "tblPOItemsReturned", "tblPOItemsUnstock", "tblPOPayments" })
            {
                var rows = new PCData.csData { ConnVistaDB = new GarnoNex.csGlobal().Conn, SQL = "Select * From " + table + " Where PO_ID = 1" };
                rows.FillDataTableVistaDB();
                Assert.Empty(rows.DataOut.Rows);
            }
        }

        [Fact]
        public void ListIsExportedToAFile()
        {
            SavedPO();
            List();
            // Earlier exports are removed, so Single finds the one file this run writes.
            foreach (string old in Directory.GetFiles(TestDb.EvraTix, "PO_List*.xls")) File.Delete(old);
            try
            {
                Click(search, "Export PO's");
            }
            catch (Win32Exception)
            {
                // Opening the file needs a program for spreadsheets, which this machine may not have.
            }
            string[] lines = File.ReadAllLines(Directory.GetFiles(TestDb.EvraTix, "PO_List*.xls").Single());
            // Tab separated, with PO Number before Vendor in the header; the file holds the header
            // and one order.
            Assert.Equal(new[] { "PO Number", "Vendor" }, lines[0].Split('\t').Where(c => c == "PO Number" || c == "Vendor"));
            Assert.Equal(2, lines.Length);
            Assert.StartsWith("1000\t", lines[1]);
        }

        [Fact]
        public void ReceiveAllOnAnUnsavedOrderOnlySaysToSaveIt()
        {
            Click(search, "Add PO");
            frmPurchaseOrder po = Opened();
            // The warning is modal, so it is answered from the timer and its text kept.
            Answer();
            Click(po, "Receive All");
            Assert.Equal("You must save the PO before receiving all by clicking on the Add / Update button.", Assert.Single(messages));
            var received = new csPOReceived();
            received.SelectPOItemsReceivedAll();
            // No received items exist for any order, so Receive All stored nothing.
            Assert.Empty(received.DataOut.Rows);
        }
    }
}
