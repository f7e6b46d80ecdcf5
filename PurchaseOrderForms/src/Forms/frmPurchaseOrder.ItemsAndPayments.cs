/*
 * Handles the item, payment and receiving grids of the purchase order form, along with printing
 * and vendor details. Edits in the ordered-items grid are written straight to the database through
 * csPOOrdered and mirrored into vendor-product links, after which the totals and the receive
 * drop-down are refreshed. Payment and received-item changes go through csPOPayments and
 * csPOReceived. Their grids are reloaded by starting the bwPayments, bwItemsReceived or
 * bwItemsOrdered background workers. Several write paths first require a saved PO, shown by a
 * nonzero lngPO_ID, and the updatingItems flag is shared state that keeps the order grid's own
 * cell writes from re-entering its update handler.
 */
namespace PurchaseOrderForms.Forms
{
    using DevExpress.XtraBars;
    using DevExpress.XtraEditors;
    using Infragistics.Win.UltraWinGrid;
    using PurchaseOrder;
    using Reporting;
    using Settings;
    using System;
    using System.Windows.Forms;
    using Vendors;

    public partial class frmPurchaseOrder : XtraForm
    {
        /// <summary>
        /// Prints the PO in a modal preview. The report is given the layout file name, the print
        /// data built from PO_ID and the PO number text.
        /// </summary>
        private void cmdPrintPO_ItemClick(object sender, ItemClickEventArgs e)
        {
            frmPrintPreview preview = new frmPrintPreview();
            PurchaseOrder.csPO cPO = new PurchaseOrder.csPO();
            // MovePOToObject(false) runs before the print data is built, so CreatePrintData sees
            // whatever it sets.
            this.MovePOToObject(false);
            cPO.PO_ID = this.PO_ID;
            cPO.CreatePrintData();
            preview.LoadReport("Purchase Order 1.repx", cPO.ReportOut, this.txtPONumber.Text, "");
            preview.ShowDialog();
            preview = null;
            cPO = null;
        }

        /// <summary>
        /// Inserts one received record per order-grid row, each with that row's full ordered
        /// quantity and Item_Received set to true.
        /// </summary>
        private void cmdReceiveAll_Click(object sender, EventArgs e)
        {
            // A zero lngPO_ID means the PO has never been saved, so there is no id to attach
            // received records to.
            if (this.lngPO_ID == 0L)
            {
                MessageBox.Show("You must save the PO before receiving all by clicking on the Add / Update button.");
            }
            else
            {
                foreach (UltraGridRow row in this.ugOrderItems.Rows)
                {
                    // A new csPOReceived is made for each row so no field carries over from the
                    // previous insert. Because cPOReceived is a form field, it holds the last
                    // row's record after the loop.
                    this.cPOReceived = new csPOReceived();
                    this.cPOReceived.PO_ID = this.PO_ID;
                    // Order grid columns: 2 is the product id, 3 the product number (as text), 4
                    // the vendor code and 5 the quantity. The quantity is kept as a decimal.
                    this.cPOReceived.Product_ID = Convert.ToInt32(row.Cells[2].Value);
                    this.cPOReceived.Quantity = Convert.ToDecimal(row.Cells[5].Value);
                    this.cPOReceived.Product_Number = row.Cells[3].Text;
                    this.cPOReceived.Vendor_Code = Convert.ToString(row.Cells[4].Value);
                    this.cPOReceived.Item_Received = true;
                    this.cPOReceived.InsertPOItemsReceived();
                }
                // The received grid is reloaded in the background once, after all the inserts have
                // been issued.
                this.bwItemsReceived.RunWorkerAsync();
            }
        }

        private void cmdVendorDetails_ItemClick(object sender, ItemClickEventArgs e)
        {
            frmVendorDetails vendorDetails = new frmVendorDetails();
            // The details window opens without blocking (Show, not ShowDialog). It is handed the
            // form's payment-terms table and the vendor id taken from the vendor combo's value.
            vendorDetails.PaymentTerms = this.dtPaymentTerms;
            vendorDetails.Vendor_ID = Convert.ToInt64(this.cboVendor.Value);
            vendorDetails.Show();
        }

        /// <summary>
        /// Standard form disposal: the component container is released only on an explicit Dispose,
        /// then the base form cleans up.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (this.components != null))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Recomputes the money summary from the two grids and the tax and shipping fields, then
        /// sets the status label. Settings are reloaded on every call to decide, separately for
        /// each tax rate, whether shipping is taxed.
        /// </summary>
        private void POCalcTotals()
        {
            this.cSettings = new csSettings();
            decimal subTotal = new decimal(0);
            decimal tax1 = new decimal(0);
            decimal tax2 = new decimal(0);
            decimal shipCosts = this.txtShipCosts.Value;
            decimal paymentsTotal = new decimal(0);
            this.cSettings.SelectSettings();
            // Sums column 8, the line subtotal, of the order grid. A blank cell is first written
            // back as 0 so the grid shows 0 and the conversion never gets a blank value.
            for (int i = 0; i < this.ugOrderItems.Rows.Count; i++)
            {
                if (this.ugOrderItems.Rows[i].Cells[8].Value.ToString() == "")
                {
                    this.ugOrderItems.Rows[i].Cells[8].Value = 0;
                }
                subTotal += Convert.ToDecimal(this.ugOrderItems.Rows[i].Cells[8].Value);
            }
            // Sums the payments the same way over column 4, the amount column that
            // ugPayments_InitializeLayout formats as currency.
            for (int j = 0; j < this.ugPayments.Rows.Count; j++)
            {
                if (this.ugPayments.Rows[j].Cells[4].Value.ToString() == "")
                {
                    this.ugPayments.Rows[j].Cells[4].Value = 0;
                }
                paymentsTotal += Convert.ToDecimal(this.ugPayments.Rows[j].Cells[4].Value);
            }
            // Each tax rate is a percent of the subtotal, with shipping added to the base when the
            // matching setting is on. Example: subtotal 100, shipping 10 and tax1 8 with
            // Tax_shipping on gives (100 + 10) × 0.08 = 8.8; with it off, 100 × 0.08 = 8.
            if (this.cSettings.Tax_shipping)
            {
                tax1 = (subTotal + shipCosts) * (Convert.ToDecimal(this.txtTax1.Value) / 100M);
            }
            else
            {
                tax1 = subTotal * (Convert.ToDecimal(this.txtTax1.Value) / 100M);
            }
            if (this.cSettings.Tax_Shipping_Tax2)
            {
                tax2 = (subTotal + shipCosts) * (Convert.ToDecimal(this.txtTax2.Value) / 100M);
            }
            else
            {
                tax2 = subTotal * (Convert.ToDecimal(this.txtTax2.Value) / 100M);
            }
            this.lblSubTotal.Value = subTotal;
            this.lblTax.Value = tax1;
            this.lblTax2.Value = tax2;
            this.lblShipping.Value = shipCosts;
            this.lblPayments.Value = paymentsTotal;
            // The total is the subtotal plus both taxes plus shipping, and the balance is that
            // total less payments. Continuing the example with tax2 at 0 and payments of 50: total
            // 118.8, balance 68.8.
            this.lblTotal.Value = ((subTotal + tax1) + tax2) + shipCosts;
            this.lblBalance.Value = (((subTotal + tax1) + tax2) + shipCosts) - paymentsTotal;
            // A zero total is Pending whatever the payments. Otherwise a balance of exactly 0 is
            // Paid, and any other balance, including a negative one from overpaying, is In
            // Process; the example above shows In Process.
            if (this.lblTotal.Value != 0M)
            {
                if (this.lblBalance.Value == 0M)
                {
                    this.lblStatus.Text = "Paid";
                }
                else
                {
                    this.lblStatus.Text = "In Process";
                }
            }
            else
            {
                this.lblStatus.Text = "Pending";
            }
        }

        /// <summary>
        /// Opens the payment dialog for a new payment, filled with the current balance as the
        /// amount due and with the payment type list. ShowDialog blocks, so the payments grid
        /// reload starts only after the dialog closes.
        /// </summary>
        private void tsbAddPayment_Click(object sender, EventArgs e)
        {
            if (this.lngPO_ID == 0L)
            {
                MessageBox.Show("You must save the PO before adding payments by clicking on the Add / Update button.");
            }
            else
            {
                csPaymentTypes types = new csPaymentTypes();
                types.SelectPaymentTypesAllDrop();
                frmPurchaseOrderPayment payment = new frmPurchaseOrderPayment();
                payment.PO_ID = this.lngPO_ID;
                payment.AmountDue = this.lblBalance.Value;
                payment.PaymentTypes = types.PaymentTypes;
                payment.ShowDialog();
                payment = null;
                types = null;
                this.bwPayments.RunWorkerAsync();
            }
        }

        private void tsbDeletePayment_Click(object sender, EventArgs e)
        {
            if (this.ugPayments.Selected.Rows.Count == 0)
            {
                MessageBox.Show("You must first select an item from the list.");
            }
            else
            {
                DialogResult result = MessageBox.Show("Are you sure that you want to PERMANENTLY delete this PO payment from the system?", "Delete PO Payment", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation);
                if (result == DialogResult.Yes)
                {
                    csPOPayments payments = new csPOPayments();
                    // The payment id is read from hidden column 0 of the selected row. Only one
                    // row can be selected, as set in ugPayments_InitializeLayout.
                    payments.PO_Payment_ID = Convert.ToInt64(this.ugPayments.Selected.Rows[0].Cells[0].Text.ToString());
                    payments.DeletePOPayment();
                    payments = null;
                }
                // The payments grid is reloaded whether or not the deletion was confirmed.
                this.bwPayments.RunWorkerAsync();
            }
        }

        /// <summary>
        /// Uses the same dialog as adding a payment, but also passes the selected payment's id from
        /// column 0 so that payment is edited. Unlike delete, this handler first requires a saved
        /// PO.
        /// </summary>
        private void tsbEditPayment_Click(object sender, EventArgs e)
        {
            if (this.lngPO_ID == 0L)
            {
                MessageBox.Show("You must save the PO before adding payments by clicking on the Add / Update button.");
            }
            else if (this.ugPayments.Selected.Rows.Count == 0)
            {
                MessageBox.Show("You must first select an item from the list.");
            }
            else
            {
                csPaymentTypes types = new csPaymentTypes();
                types.SelectPaymentTypesAllDrop();
                frmPurchaseOrderPayment payment = new frmPurchaseOrderPayment();
                payment.AmountDue = this.lblBalance.Value;
                payment.PaymentTypes = types.PaymentTypes;
                payment.PO_ID = this.lngPO_ID;
                payment.PO_Payment_ID = Convert.ToInt64(this.ugPayments.Selected.Rows[0].Cells[0].Text.ToString());
                payment.ShowDialog();
                payment = null;
                types = null;
                this.bwPayments.RunWorkerAsync();
            }
        }

        /// <summary>
        /// Shipping and both tax rates feed POCalcTotals, so leaving any of these three fields
        /// refreshes the totals.
        /// </summary>
        private void txtShipCosts_LostFocus(object sender, EventArgs e)
        {
            this.POCalcTotals();
        }

        private void txtTax1_LostFocus(object sender, EventArgs e)
        {
            this.POCalcTotals();
        }

        private void txtTax2_LostFocus(object sender, EventArgs e)
        {
            this.POCalcTotals();
        }

        /// <summary>
        /// Writes each order-grid edit straight to the database. A Product Number entered on a row
        /// with an empty column 0 inserts a new ordered item, and an edit on a row whose column 0
        /// holds a saved id updates that item. Both paths then create or update the vendor's
        /// product link.
        /// </summary>
        private void ugOrderItems_AfterCellUpdate(object sender, CellEventArgs e)
        {
            string productNumber;
            // updatingItems is set around every programmatic cell write below. While it is true
            // this handler does nothing, so those writes do not re-run inserts or updates.
            if (!this.updatingItems)
            {
                // Cell 3 holds the product id as its value and the product number as its text. An
                // empty value is read as 0.
                string productValue = e.Cell.Row.Cells[3].Value.ToString();
                int productId = (productValue == "") ? 0 : Convert.ToInt32(productValue);
                productNumber = e.Cell.Row.Cells[3].Text;
                // Setting the items combo to the id and then checking SelectedRow is how the
                // product's existence is tested: with no matching row, SelectedRow stays null.
                this.ucItemsListNew.Value = productId;
                // An unknown product number shows a message and removes the row without the grid's
                // own prompt (Delete(false)).
                if ((e.Cell.Column.Header.Caption == "Product Number") && (this.ucItemsListNew.SelectedRow == null))
                {
                    MessageBox.Show("In order to add an item it must first be in the database.");
                    e.Cell.Row.Delete(false);
                    return;
                }
                // An empty column 0 means the row was never saved. Columns set here: 0 order item
                // id, 1 PO id, 2 product id, 5 quantity, 6 discount, 7 unit price, 8 line
                // subtotal, 9 discount-is-percent flag.
                if ((e.Cell.Column.Header.Caption == "Product Number") && (e.Cell.Row.Cells[0].Value.ToString() == ""))
                {
                    Products.csProducts products = new Products.csProducts();
                    products.Product_ID = (long)productId;
                    products.SelectProducts();
                    this.updatingItems = true;
                    // Column 0 is 0 until the insert returns the real id. The update branch below
                    // skips rows whose column 0 is "0", so the row is not treated as saved in the
                    // meantime.
                    e.Cell.Row.Cells[0].Value = 0;
                    e.Cell.Row.Cells[1].Value = this.PO_ID;
                    e.Cell.Row.Cells[2].Value = productId;
                    // Defaults for a new line: quantity 1, no discount, unit price and subtotal
                    // both equal to the product's cost, and the discount treated as a percent.
                    e.Cell.Row.Cells[5].Value = 1;
                    e.Cell.Row.Cells[6].Value = 0;
                    e.Cell.Row.Cells[7].Value = products.Cost;
                    e.Cell.Row.Cells[8].Value = products.Cost;
                    e.Cell.Row.Cells[9].Value = true;
                    this.updatingItems = false;
                    products = null;
                    // The insert mirrors those defaults. SubTotal equals the unit price because
                    // the quantity is 1 and the discount is 0.
                    this.cPOOrdered = new csPOOrdered();
                    this.cPOOrdered.PO_ID = this.PO_ID;
                    this.cPOOrdered.Product_ID = (long)productId;
                    this.cPOOrdered.Quantity = new decimal(1);
                    this.cPOOrdered.Unit_Price = Convert.ToDecimal(e.Cell.Row.Cells[7].Value);
                    this.cPOOrdered.Discount = 0M;
                    this.cPOOrdered.DiscPercent = true;
                    this.cPOOrdered.Product_Number = productNumber;
                    this.cPOOrdered.SubTotal = Convert.ToDecimal(e.Cell.Row.Cells[7].Value);
                    this.cPOOrdered.Vendor_Code = Convert.ToString(e.Cell.Row.Cells[4].Value);
                    this.cPOOrdered.InsertPOItemsOrdered();
                    this.updatingItems = true;
                    // The id from the insert replaces the placeholder 0, so later edits on this
                    // row take the update path.
                    e.Cell.Row.Cells[0].Value = this.cPOOrdered.PO_Order_Item_ID;
                    this.updatingItems = false;
                    // LineNo 0 means no link was found for this PO's vendor and product, so one is
                    // inserted with the line's unit price as its cost. Otherwise the found link
                    // goes to UpdateProductVendors without Cost being set here.
                    csVendorProducts vendorProducts = new csVendorProducts();
                    vendorProducts.Vendor_ID = this.cPO.Vendor_ID;
                    vendorProducts.Product_ID = this.cPOOrdered.Product_ID;
                    vendorProducts.SelectProductVendorsAndProduct();
                    if (vendorProducts.LineNo == 0L)
                    {
                        vendorProducts.Cost = this.cPOOrdered.Unit_Price;
                        vendorProducts.InsertProductVendors();
                        vendorProducts = null;
                    }
                    else
                    {
                        vendorProducts.UpdateProductVendors();
                        vendorProducts = null;
                    }
                }
                else if (e.Cell.Row.Cells[0].Value.ToString() != "0")
                {
                    // Reached only when column 0 is not "0". An empty column 0 here, on an edit
                    // outside the Product Number column, marks a row that was never added, so it
                    // is removed.
                    if (e.Cell.Row.Cells[0].Value.ToString() == "")
                    {
                        MessageBox.Show("In order to add an item it must first be in the database.");
                        e.Cell.Row.Delete(false);
                    }
                    else
                    {
                        // Blank quantity, discount, price and subtotal cells become 0 inside the
                        // guard. This gives the conversions below numbers without re-entering this
                        // handler.
                        this.updatingItems = true;
                        if (e.Cell.Row.Cells[5].Value.ToString() == "")
                        {
                            e.Cell.Row.Cells[5].Value = 0;
                        }
                        if (e.Cell.Row.Cells[6].Value.ToString() == "")
                        {
                            e.Cell.Row.Cells[6].Value = 0;
                        }
                        if (e.Cell.Row.Cells[7].Value.ToString() == "")
                        {
                            e.Cell.Row.Cells[7].Value = 0;
                        }
                        if (e.Cell.Row.Cells[8].Value.ToString() == "")
                        {
                            e.Cell.Row.Cells[8].Value = 0;
                        }
                        this.updatingItems = false;
                        decimal quantity = Convert.ToDecimal(e.Cell.Row.Cells[5].Value);
                        decimal discount = Convert.ToDecimal(e.Cell.Row.Cells[6].Value);
                        decimal unitPrice = Convert.ToDecimal(e.Cell.Row.Cells[7].Value);
                        decimal discountAmount = new decimal(0);
                        decimal subTotal = new decimal(0);
                        // Column 9 decides how the discount applies: true treats it as a percent
                        // of quantity × price, false as an amount per unit. Example: quantity 2,
                        // price 10 and discount 5 give 20 × 0.05 = 1 and a subtotal of 19 when
                        // true, or 2 × 5 = 10 and a subtotal of 10 when false.
                        if (Convert.ToBoolean(e.Cell.Row.Cells[9].Value))
                        {
                            discountAmount = (quantity * unitPrice) * (discount / 100M);
                        }
                        else
                        {
                            discountAmount = quantity * discount;
                        }
                        subTotal = (quantity * unitPrice) - discountAmount;
                        this.cPOOrdered = new csPOOrdered();
                        this.cPOOrdered.PO_Order_Item_ID = Convert.ToInt32(e.Cell.Row.Cells[0].Value);
                        this.cPOOrdered.PO_ID = this.PO_ID;
                        this.cPOOrdered.Product_ID = (long)productId;
                        this.cPOOrdered.Quantity = Convert.ToDecimal(e.Cell.Row.Cells[5].Value);
                        this.cPOOrdered.Unit_Price = Convert.ToDecimal(e.Cell.Row.Cells[7].Value);
                        this.cPOOrdered.Discount = Convert.ToDecimal(e.Cell.Row.Cells[6].Value);
                        this.cPOOrdered.DiscPercent = Convert.ToBoolean(e.Cell.Row.Cells[9].Value);
                        this.cPOOrdered.Product_Number = productNumber;
                        this.cPOOrdered.SubTotal = subTotal;
                        this.updatingItems = true;
                        // The computed subtotal is written back to column 8 only when it differs,
                        // under the guard again, so the grid and the saved record agree.
                        if (Convert.ToDecimal(e.Cell.Row.Cells[8].Value) != subTotal)
                        {
                            e.Cell.Row.Cells[8].Value = subTotal;
                        }
                        this.updatingItems = false;
                        this.cPOOrdered.Vendor_Code = Convert.ToString(e.Cell.Row.Cells[4].Value);
                        this.cPOOrdered.UpdatePOItemsOrdered();
                        csVendorProducts vendorProducts = new csVendorProducts();
                        vendorProducts.Vendor_ID = this.cPO.Vendor_ID;
                        vendorProducts.Product_ID = this.cPOOrdered.Product_ID;
                        vendorProducts.SelectProductVendorsAndProduct();
                        if (vendorProducts.LineNo == 0L)
                        {
                            vendorProducts.Cost = this.cPOOrdered.Unit_Price;
                            vendorProducts.InsertProductVendors();
                            vendorProducts = null;
                        }
                        else
                        {
                            vendorProducts.UpdateProductVendors();
                            vendorProducts = null;
                        }
                    }
                }
                // Both branches, and the removed-row case that did not return early, end with the
                // totals and the receive drop-down refreshed.
                this.POCalcTotals();
                this.LoadProductReceiveDropDown();
            }
        }

        /// <summary>
        /// Joins the column 0 ids of the rows that remain into a comma-separated list (ids 5 and 9
        /// give "5, 9") and passes it with the PO id to DeletePOItemOrdered. It then reloads the
        /// order grid in the background and refreshes the receive drop-down.
        /// </summary>
        private void ugOrderItems_AfterRowsDeleted(object sender, EventArgs e)
        {
            csPOOrdered ordered = new csPOOrdered();
            string poItemsOrdered = "";
            for (int i = 0; i < this.ugOrderItems.Rows.Count; i++)
            {
                if (i >= 1)
                {
                    poItemsOrdered = poItemsOrdered + ", ";
                }
                poItemsOrdered = poItemsOrdered + this.ugOrderItems.Rows[i].Cells[0].Text.ToString();
            }
            // With no rows left, the list is "0" rather than empty.
            if (poItemsOrdered == "")
            {
                poItemsOrdered = "0";
            }
            ordered.POItemsOrdered = poItemsOrdered;
            ordered.PO_ID = this.PO_ID;
            ordered.DeletePOItemOrdered();
            ordered = null;
            this.bwItemsOrdered.RunWorkerAsync();
            this.LoadProductReceiveDropDown();
        }

        /// <summary>
        /// Single-row selection, with a click on any cell selecting the row, is what lets the
        /// payment handlers read Selected.Rows[0]. Columns 0 (payment id) and 1 are hidden, and
        /// column 4, the amount summed in POCalcTotals, shows as currency.
        /// </summary>
        private void ugPayments_InitializeLayout(object sender, InitializeLayoutEventArgs e)
        {
            e.Layout.Override.SelectTypeRow = SelectType.Single;
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect;
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns;
            e.Layout.Bands[0].Columns[0].Hidden = true;
            e.Layout.Bands[0].Columns[1].Hidden = true;
            e.Layout.Bands[0].Columns[4].Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Currency;
        }

        /// <summary>
        /// Clicking a receive-grid cell before the PO is saved shows a warning and removes that
        /// row.
        /// </summary>
        private void ugReceiveItems_ClickCell(object sender, ClickCellEventArgs e)
        {
            if (this.lngPO_ID == 0L)
            {
                MessageBox.Show("You must save the PO before adding items by clicking on the Add / Update button.");
                e.Cell.Row.Delete(false);
            }
        }

        /// <summary>
        /// Handles edits in the received grid, following the pattern of the order grid. A Product
        /// Number entered on a new row inserts a received record filled from the chosen item, and
        /// edits on a saved row update it. This handler has no updatingItems guard.
        /// </summary>
        private void ugReceiveItems_AfterCellUpdate(object sender, CellEventArgs e)
        {
            // The receive combo is pointed at column 3's value, or at column 4's value when column
            // 3 shows no text. SelectedRow then tells whether that item is among those the combo
            // offers.
            if (e.Cell.Row.Cells[3].Text.ToString() == "")
            {
                this.ucItemReceive.Value = e.Cell.Row.Cells[4].Value;
            }
            else
            {
                this.ucItemReceive.Value = e.Cell.Row.Cells[3].Value;
            }
            if (e.Cell.Column.Header.Caption == "Product Number")
            {
                if (this.ucItemReceive.SelectedRow != null)
                {
                    // Only a row with an empty column 0 is filled in and inserted.
                    if (e.Cell.Row.Cells[0].Value.ToString() == "")
                    {
                        // Values come from the combo's selected row: column 2 product id, 4 vendor
                        // code, 5 quantity; today's date goes into column 6 as text and received
                        // is set to true in column 7. Column 0 stays 0 until the insert returns
                        // the id, so edits in other columns take neither branch below.
                        e.Cell.Row.Cells[0].Value = 0;
                        e.Cell.Row.Cells[1].Value = this.PO_ID;
                        e.Cell.Row.Cells[2].Value = Convert.ToInt32(this.ucItemReceive.SelectedRow.Cells[2].Value);
                        e.Cell.Row.Cells[4].Value = Convert.ToString(this.ucItemReceive.SelectedRow.Cells[4].Value);
                        e.Cell.Row.Cells[5].Value = Convert.ToInt32(this.ucItemReceive.SelectedRow.Cells[5].Value);
                        e.Cell.Row.Cells[6].Value = DateTime.Today.Date.ToShortDateString();
                        e.Cell.Row.Cells[7].Value = true;
                        this.cPOReceived = new csPOReceived();
                        this.cPOReceived.PO_ID = this.PO_ID;
                        this.cPOReceived.Product_ID = Convert.ToInt32(this.ucItemReceive.SelectedRow.Cells[2].Value);
                        this.cPOReceived.Quantity = Convert.ToDecimal(this.ucItemReceive.SelectedRow.Cells[5].Value);
                        this.cPOReceived.Product_Number = Convert.ToString(this.ucItemReceive.SelectedRow.Cells[3].Value);
                        this.cPOReceived.Vendor_Code = Convert.ToString(e.Cell.Row.Cells[4].Value);
                        this.cPOReceived.Item_Received = Convert.ToBoolean(e.Cell.Row.Cells[7].Value);
                        this.cPOReceived.InsertPOItemsReceived();
                        e.Cell.Row.Cells[0].Value = this.cPOReceived.PO_Receive_Item_ID;
                    }
                }
                else
                {
                    MessageBox.Show("In order to add an item it must first be added to the items ordered.");
                    e.Cell.Row.Delete(false);
                }
            }
            else if (e.Cell.Row.Cells[0].Value.ToString() != "0")
            {
                // An empty column 0 means the row was not created through the Product Number
                // column, so it is removed without saving.
                if (e.Cell.Row.Cells[0].Value.ToString() == "")
                {
                    MessageBox.Show("In order to add an item it must first be added to the items ordered.");
                    e.Cell.Row.Delete(false);
                }
                else
                {
                    // Updates the saved received record from the row, using column 3's display
                    // text as the product number.
                    this.cPOReceived = new csPOReceived();
                    this.cPOReceived.PO_Receive_Item_ID = Convert.ToInt32(e.Cell.Row.Cells[0].Value);
                    this.cPOReceived.PO_ID = this.PO_ID;
                    this.cPOReceived.Product_ID = Convert.ToInt32(e.Cell.Row.Cells[2].Value);
                    this.cPOReceived.Quantity = Convert.ToDecimal(e.Cell.Row.Cells[5].Value);
                    this.cPOReceived.Product_Number = e.Cell.Row.Cells[3].Text;
                    this.cPOReceived.Vendor_Code = Convert.ToString(e.Cell.Row.Cells[4].Value);
                    this.cPOReceived.Item_Received = Convert.ToBoolean(e.Cell.Row.Cells[7].Value);
                    this.cPOReceived.UpdatePOItemsReceived();
                }
            }
        }

        /// <summary>
        /// Reloads the received grid after rows are removed; the database deletes already ran in
        /// BeforeRowsDeleted.
        /// </summary>
        private void ugReceiveItems_AfterRowsDeleted(object sender, EventArgs e)
        {
            this.bwItemsReceived.RunWorkerAsync();
        }

        /// <summary>
        /// Replaces the grid's own delete prompt with one that states how many rows are going.
        /// Answering No cancels the whole deletion.
        /// </summary>
        private void ugReceiveItems_BeforeRowsDeleted(object sender, BeforeRowsDeletedEventArgs e)
        {
            e.DisplayPromptMsg = false;
            DialogResult result = MessageBox.Show("Deleting " + e.Rows.Length.ToString() + " items received. Are you sure you want to continue?", "Delete items received?", MessageBoxButtons.YesNo, MessageBoxIcon.Question);
            if (DialogResult.No == result)
            {
                e.Cancel = true;
            }
            else
            {
                // Each confirmed row is first updated with quantity 0 and then deleted, both by
                // the id in its column 0.
                foreach (UltraGridRow row in e.Rows)
                {
                    this.cPOReceived = new csPOReceived();
                    this.cPOReceived.PO_Receive_Item_ID = Convert.ToInt32(row.Cells[0].Value);
                    this.cPOReceived.PO_ID = this.PO_ID;
                    this.cPOReceived.Product_ID = Convert.ToInt32(row.Cells[2].Value);
                    this.cPOReceived.Quantity = 0M;
                    this.cPOReceived.Product_Number = row.Cells[3].Text;
                    this.cPOReceived.Vendor_Code = Convert.ToString(row.Cells[4].Value);
                    this.cPOReceived.Item_Received = Convert.ToBoolean(row.Cells[7].Value);
                    this.cPOReceived.UpdatePOItemsReceived();
                    this.cPOReceived.DeletePOItemReceived();
                }
            }
        }
    }
}
