/*
 * Edits one purchase order: the vendor, billing and shipping fields, tax rates, dates and totals,
 * plus grids for items ordered, items received and payments. Setting PO_ID stores the id, fills
 * the receive drop-down, starts three background workers that load the grids, and copies the
 * header record onto the controls through MovePOToForm. Saving goes through MovePOToObject, which
 * checks the vendor and PO number, inserts or updates the header, and then refreshes the search
 * control given through POSearch. Each worker builds its data object on a background thread, and
 * its completion handler binds the result on the UI thread, with two of them then recalculating
 * totals.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinSchedule;



namespace PurchaseOrderForms.Forms
{
    public partial class frmPurchaseOrder : DevExpress.XtraEditors.XtraForm
    {
       

        /// <summary>
        /// Search control that lists purchase orders; MovePOToObject calls LoadAllPOs on it after
        /// every save that gets that far, so it must be assigned through POSearch before the first
        /// save.
        /// </summary>
        private PurchaseOrderForms.Controls.ucPurchaseOrderSearch ucPOSearch;
      
        
        private Settings.csSettings cSettings = new Settings.csSettings();
        /// <summary>
        /// Header object shared by load and save; MovePOToForm and MovePOToObject both recreate it
        /// if cmdExit has set it to null.
        /// </summary>
        private PurchaseOrder.csPO cPO = new PurchaseOrder.csPO();
        /// <summary>
        /// The three data objects below are replaced by their workers' DoWork on a background
        /// thread and read back by the matching RunWorkerCompleted handler.
        /// </summary>
        private PurchaseOrder.csPOOrdered cPOOrdered = new PurchaseOrder.csPOOrdered();
        private PurchaseOrder.csPOReceived cPOReceived = new PurchaseOrder.csPOReceived();
        private PurchaseOrder.csPOPayments cPOPayments = new PurchaseOrder.csPOPayments();

        private DataTable dtPaymentTerms;
        private DataTable dtShipMethods;
        /// <summary>
        /// Zero means the order has not been saved yet; MovePOToObject inserts in that case and
        /// stores the new id here, so later saves update instead.
        /// </summary>
        private long lngPO_ID;
        /// <summary>
        /// True only while the items-ordered completion handler writes the product column, so code
        /// that reads it can tell those writes apart from user edits.
        /// </summary>
        private bool updatingItems;

        private System.ComponentModel.IContainer components;
        private DevExpress.XtraBars.Ribbon.RibbonControl ribbon;
        private DevExpress.XtraBars.Ribbon.RibbonPage rpPurchaseOrder;
        private DevExpress.XtraBars.Ribbon.RibbonPageGroup ribbonPageGroup1;
        private DevExpress.XtraBars.Ribbon.RibbonStatusBar ribbonStatusBar;
        internal System.Windows.Forms.Panel pnMain;
        internal System.Windows.Forms.Panel Panel3;
        internal System.Windows.Forms.Panel pnMainBottom;
        internal Infragistics.Win.UltraWinTabControl.UltraTabControl UltraTabControl1;
        internal Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage UltraTabSharedControlsPage2;
        internal Infragistics.Win.UltraWinTabControl.UltraTabPageControl utcItems;
        internal System.Windows.Forms.Panel pnCustomerInvoices;
        internal System.Windows.Forms.Panel pnOrderItems;
        internal Infragistics.Win.UltraWinTabControl.UltraTabPageControl utcPayments;
        internal Infragistics.Win.UltraWinTabControl.UltraTabPageControl utcNotes;
        internal System.Windows.Forms.RichTextBox txtNotes;
        internal System.Windows.Forms.Panel pnVendorInfoTabs;
        internal Infragistics.Win.UltraWinTabControl.UltraTabControl utcVendors;
        internal Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage UltraTabSharedControlsPage1;
        internal Infragistics.Win.UltraWinTabControl.UltraTabPageControl utcCustomerInfo;
        internal System.Windows.Forms.Label Label2;
        internal System.Windows.Forms.TextBox txtVendor_Email;
        private Infragistics.Win.UltraWinGrid.UltraCombo cboVendor;
        internal Infragistics.Win.Misc.UltraGroupBox ugbBillToInformation;
        internal Infragistics.Win.UltraWinEditors.UltraCurrencyEditor ucCost;
        internal Infragistics.Win.UltraWinEditors.UltraCurrencyEditor ucPrice;
        internal Infragistics.Win.UltraWinGrid.UltraCombo ucItemsList;
        internal System.Windows.Forms.Label Label29;
        internal System.Windows.Forms.Label Label38;
        internal System.Windows.Forms.Label Label39;
        internal System.Windows.Forms.Label Label40;
        internal System.Windows.Forms.TextBox txtVendorPostal;
        internal System.Windows.Forms.TextBox txtVendorState;
        internal System.Windows.Forms.TextBox txtVendorCity;
        internal System.Windows.Forms.TextBox txtVendorAddr1;
        internal System.Windows.Forms.Label lblCompanyName;
        internal System.Windows.Forms.TextBox txtVendor_Name;
        internal Infragistics.Win.UltraWinTabControl.UltraTabPageControl utcShipTo;
        private Infragistics.Win.UltraWinEditors.UltraCurrencyEditor txtShipCosts;
        internal System.Windows.Forms.Label Label5;
        internal System.Windows.Forms.Label Label3;
        internal System.Windows.Forms.TextBox txtShipOther;
        private Infragistics.Win.UltraWinGrid.UltraCombo cboShipBy;
        internal System.Windows.Forms.Label Label4;
        internal Infragistics.Win.Misc.UltraGroupBox ugbShipToInformation;
        internal System.Windows.Forms.Label Label18;
        internal System.Windows.Forms.TextBox txtCustShipToName;
        internal System.Windows.Forms.Label Label19;
        internal System.Windows.Forms.Label Label20;
        internal System.Windows.Forms.Label Label21;
        internal System.Windows.Forms.Label Label22;
        internal System.Windows.Forms.TextBox txtCustShipToPostal;
        internal System.Windows.Forms.TextBox txtCustShipToState;
        internal System.Windows.Forms.TextBox txtCustShipToCity;
        internal System.Windows.Forms.TextBox txtCustShipToAddress1;
        internal System.Windows.Forms.Panel pnRight;
        internal System.Windows.Forms.Panel pnInvoiceStatus;
        internal Infragistics.Win.UltraWinEditors.UltraCurrencyEditor lblBalance;
        internal Infragistics.Win.UltraWinEditors.UltraCurrencyEditor lblPayments;
        internal Infragistics.Win.UltraWinEditors.UltraCurrencyEditor lblTotal;
        internal Infragistics.Win.UltraWinEditors.UltraCurrencyEditor lblShipping;
        internal Infragistics.Win.UltraWinEditors.UltraCurrencyEditor lblTax2;
        internal Infragistics.Win.UltraWinEditors.UltraCurrencyEditor lblTax;
        internal Infragistics.Win.UltraWinEditors.UltraCurrencyEditor lblSubTotal;
        internal System.Windows.Forms.Label Label25;
        internal System.Windows.Forms.Label Label36;
        internal System.Windows.Forms.Label Label34;
        internal System.Windows.Forms.Label Label30;
        internal System.Windows.Forms.Label Label32;
        internal System.Windows.Forms.Label Label26;
        internal System.Windows.Forms.Label Label24;
        internal Infragistics.Win.UltraWinSchedule.UltraCalendarCombo dtDateDue;
        internal System.Windows.Forms.Label Label23;
        internal Infragistics.Win.UltraWinSchedule.UltraCalendarCombo dtInvoiceDate;
        internal System.Windows.Forms.Label Label13;
        internal System.Windows.Forms.TextBox txtPONumber;
        internal System.Windows.Forms.Label Label10;
        internal System.Windows.Forms.Label lblStatus;
        internal System.Windows.Forms.Label Label6;
        internal System.Windows.Forms.Label label1;
        internal System.Windows.Forms.TextBox txtVendor_Phone;
        internal System.Windows.Forms.Label label8;
        internal System.Windows.Forms.TextBox txtVendor_ConName;
        internal Infragistics.Win.Misc.UltraGroupBox ultraGroupBox1;
        internal System.Windows.Forms.Label label16;
        internal System.Windows.Forms.Label label17;
        internal System.Windows.Forms.Label label27;
        internal System.Windows.Forms.Label label28;
        internal System.Windows.Forms.Label label31;
        private Infragistics.Win.UltraWinGrid.UltraCombo cboPaymentTerms;
        internal System.Windows.Forms.Label label33;
        internal Infragistics.Win.UltraWinEditors.UltraNumericEditor txtTax2;
        internal Infragistics.Win.UltraWinEditors.UltraNumericEditor txtTax1;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl1;
        internal System.Windows.Forms.Panel panel1;
        private DevExpress.XtraBars.BarButtonItem cmdAddUpdatePO;
        private DevExpress.XtraBars.BarButtonItem cmdReloadPO;
        private DevExpress.XtraBars.BarButtonItem cmdPrintPO;
        private DevExpress.XtraBars.BarButtonItem cmdVoidPO;
        private DevExpress.XtraBars.BarButtonItem cmdExit;
        private DevExpress.XtraBars.Ribbon.RibbonPageGroup ribbonPageGroup2;
        internal System.Windows.Forms.TextBox txtCustShipToAddress2;
        internal System.Windows.Forms.TextBox txtVendorReference;
        internal System.Windows.Forms.Label label7;
        internal Infragistics.Win.UltraWinGrid.UltraGrid ugOrderItems;
        internal Infragistics.Win.UltraWinGrid.UltraGrid ugReceiveItems;
        private System.ComponentModel.BackgroundWorker bwItemsOrdered;
        private System.ComponentModel.BackgroundWorker bwItemsReceived;
        private System.ComponentModel.BackgroundWorker bwPayments;
        internal Infragistics.Win.UltraWinGrid.UltraCombo ucItemsListNew;
        internal Infragistics.Win.UltraWinGrid.UltraCombo ucItemReceive;
        internal System.Windows.Forms.Panel pnPayments;
        internal System.Windows.Forms.Panel pnPaymentsLeft;
        internal System.Windows.Forms.ToolStrip ToolStrip1;
        internal System.Windows.Forms.ToolStripButton tsbAddPayment;
        internal System.Windows.Forms.ToolStripSeparator ToolStripSeparator9;
        internal System.Windows.Forms.ToolStripButton tsbEditPayment;
        internal System.Windows.Forms.ToolStripSeparator ToolStripSeparator10;
        internal System.Windows.Forms.ToolStripButton tsbDeletePayment;
        internal System.Windows.Forms.ToolStripSeparator ToolStripSeparator12;
        internal Infragistics.Win.UltraWinGrid.UltraGrid ugPayments;
        private System.Windows.Forms.Panel panel4;
        private System.Windows.Forms.Panel panel2;
        private System.Windows.Forms.Button cmdReceiveAll;
        private DevExpress.XtraBars.BarButtonItem cmdVendorDetails;
        private DevExpress.XtraBars.Ribbon.RibbonPageGroup ribbonPageGroup3;

        /// <summary>
        /// Assigning null stores null but leaves the ship-by combo bound to its previous source.
        /// </summary>
        public DataTable ShipMethods
        {

            set
            {
                dtShipMethods = value;
                if (dtShipMethods != null)
                {
                    this.cboShipBy.DataSource = dtShipMethods;
                }
            }
            get { return dtShipMethods; }
        }
        /// <summary>
        /// As with ShipMethods, a null value is stored but does not unbind the payment-terms combo.
        /// </summary>
        public DataTable PaymentTerms
        {
            set
            {
                dtPaymentTerms = value;
                if (dtPaymentTerms != null)
                {
                    this.cboPaymentTerms.DataSource = dtPaymentTerms;
                }
            }
            get { return dtPaymentTerms; }
        }
        public long PO_ID
        {
            // The id is stored first because LoadProductReceiveDropDown and all three workers read
            // it through PO_ID. The workers start without an IsBusy check, unlike the ribbon
            // handlers. MovePOToForm then fills the header on the UI thread while the grids load
            // in the background.
            set
            {
                lngPO_ID = value; LoadProductReceiveDropDown();
                bwItemsOrdered.RunWorkerAsync(); bwItemsReceived.RunWorkerAsync(); bwPayments.RunWorkerAsync(); MovePOToForm();
            }
            get { return lngPO_ID; }
        }

        public PurchaseOrderForms.Controls.ucPurchaseOrderSearch POSearch
        {
            get { return ucPOSearch; }
            set { ucPOSearch = value; }
        }


        public frmPurchaseOrder()
        {
            // The vendor and product lists load once, here. Both dates default to today, and
            // MovePOToForm overwrites them when an order is loaded.
            InitializeComponent();
            LoadVendorDrop();
            LoadProductDropDown();
            // Set dates to today
            this.dtDateDue.Value = System.DateTime.Today;
            this.dtInvoiceDate.Value = System.DateTime.Today;

        }

        /// <summary>
        /// Binds every vendor to the vendor combo; if the search returns null, the combo keeps
        /// whatever source it already had.
        /// </summary>
        private void LoadVendorDrop()
        {
            Vendors.csVendorSearch cVendors = new Vendors.csVendorSearch();
            cVendors.Records = "All";
            cVendors.SearchVendors();
            if (cVendors.DataOut != null)
            {
                this.cboVendor.DataSource = cVendors.DataOut;
            }


            cVendors = null;
        }

        /// <summary>
        /// Column 0 of the selected row holds the vendor id, which is used to look up the full
        /// vendor record. The vendor's details then go into the contact and bill-to boxes, which
        /// MovePOToObject later reads when saving. A null row, as when the selection is cleared,
        /// changes nothing.
        /// </summary>
        private void cboVendor_RowSelected(object sender, Infragistics.Win.UltraWinGrid.RowSelectedEventArgs e)
        {
            if (e.Row == null)
            {
                return;
            }
            Vendors.csVendors cVendors = new Vendors.csVendors();
            cVendors.Vendor_ID = Convert.ToInt64(e.Row.Cells[0].Value.ToString());
            cVendors.SelectVendors();
            this.txtVendor_Email.Text = cVendors.email;
            this.txtVendor_Phone.Text = cVendors.Phone;
            this.txtVendor_Name.Text = cVendors.Company_Name;
            this.txtVendor_ConName.Text = cVendors.Contact_Name;
            this.txtVendorAddr1.Text = cVendors.Address;
            this.txtVendorCity.Text = cVendors.City;
            this.txtVendorState.Text = cVendors.State;
            this.txtVendorPostal.Text = cVendors.Zip;

            cVendors = null;
        }

        private void cboVendor_InitializeLayout(object sender, Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs e)
        {
            // Single row selection with click-to-select lets the drop-down work as a picker.
            e.Layout.Override.SelectTypeRow = SelectType.Single;
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect;
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns;

            // Columns 0–2 and 4–7 are hidden, so column 3 is the one the user sees; column 0 stays
            // in the data because RowSelected reads the vendor id from it.
            e.Layout.Bands[0].ColHeadersVisible = false;
            e.Layout.Bands[0].Columns[0].Hidden = true;
            e.Layout.Bands[0].Columns[1].Hidden = true;
            e.Layout.Bands[0].Columns[2].Hidden = true;
            e.Layout.Bands[0].Columns[4].Hidden = true;
            e.Layout.Bands[0].Columns[5].Hidden = true;
            e.Layout.Bands[0].Columns[6].Hidden = true;
            e.Layout.Bands[0].Columns[7].Hidden = true;
        }

        private void cboPaymentTerms_InitializeLayout(object sender, Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs e)
        {
        }

        private void cboShipBy_InitializeLayout(object sender, Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs e)
        {
            e.Layout.Override.SelectTypeRow = SelectType.Single;
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect;
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns;

            e.Layout.Bands[0].ColHeadersVisible = false;
            // Column 0 is hidden, so only the description columns of the ship methods show.
            e.Layout.Bands[0].Columns[0].Hidden = true;
        }

        /// <summary>
        /// Copies the form onto the header object and saves it. When bExit is true, as from
        /// cmdExit, a missing vendor ends the method silently instead of showing a message. A PO
        /// number that is already in use still shows its messages and stops the save. After a save,
        /// any error text is shown and the search list is reloaded.
        /// </summary>
        private void MovePOToObject(bool bExit)
        {
            // Convert.ToInt32 turns a null combo value into 0, so an empty selection and a vendor
            // id of 0 both count as no vendor.
            if (Convert.ToInt32(cboVendor.Value) == 0)
            {

                if (bExit == false)
                {
                    MessageBox.Show("You must first select a vendor before saving this Purchase Order");

                }


                return;
            }

            // Check to see if the PO number is being used by another PO. If so, request a new PO number.
            if (cPO == null)
            {
                cPO = new PurchaseOrder.csPO();
            }
            PurchaseOrder.csCheckPONumber cPOCheck = new PurchaseOrder.csCheckPONumber();

            Settings.csSettings cSetting = new Settings.csSettings();
          

            // A typed PO number is checked once. If POOK is false, the save is abandoned and the
            // user must change the number.
            if (!string.IsNullOrEmpty(this.txtPONumber.Text))
            {
                cPOCheck.PO_ID = lngPO_ID;
                cPOCheck.PO_Number = txtPONumber.Text;
                if (!cPOCheck.POOK)
                {
                    if (!String.IsNullOrEmpty(cPOCheck.ErrorReturn))
                    {
                        MessageBox.Show(cPOCheck.ErrorReturn);
                    }
                    MessageBox.Show("The PO number you have entered is already in use.");

                    return;
                }
            }
            else
            {
                // With the box empty, a number is built as prefix plus next number from settings;
                // for example, prefix "PO-" and next number 1005 give "PO-1005".
                cSetting = new Settings.csSettings();
                cSetting.SelectSettings();
                this.txtPONumber.Text = cSetting.PO_Prefix + cSetting.Next_PO_Number;

                cPOCheck.PO_ID = lngPO_ID;
                cPOCheck.PO_Number = txtPONumber.Text;
                // POOK is read on every pass. While the number is taken, IncrementPONumber runs on
                // a new checker and the settings are read again, so each retry is built from the
                // stored next number as it stands after that call.
                while (!cPOCheck.POOK)
                {
                    cPOCheck = new PurchaseOrder.csCheckPONumber();
                    cPOCheck.IncrementPONumber();
                    cSetting = new Settings.csSettings();
                    cSetting.SelectSettings();
                    this.txtPONumber.Text = cSetting.PO_Prefix + cSetting.Next_PO_Number;

                    cPOCheck.PO_ID = lngPO_ID;
                    cPOCheck.PO_Number = txtPONumber.Text;
                }
                // One more increment once a free number is found, so the number just taken is
                // moved past in settings before this order is saved with it.
                cPOCheck.IncrementPONumber();
            }
            cPOCheck = null;
            cSetting = null;

            cPO.Vendor_ID = Convert.ToInt32(cboVendor.Value);
            cPO.Vendor_Name = this.txtVendor_Name.Text;
            cPO.Vendor_Phone = this.txtVendor_Phone.Text;
            cPO.Vendor_Email = this.txtVendor_Email.Text;
            cPO.Bill_Name = this.txtVendor_ConName.Text;
            cPO.Bill_Street1 = this.txtVendorAddr1.Text;
            cPO.Bill_City = this.txtVendorCity.Text;
            cPO.Bill_State = this.txtVendorState.Text;
            cPO.Bill_Zip = this.txtVendorPostal.Text;
            cPO.PO_Tax_Rate = Convert.ToDouble(this.txtTax1.Value);
            cPO.PO_Tax_Rate2 = Convert.ToDouble(this.txtTax2.Value);
            cPO.Ship_Name = this.txtCustShipToName.Text;
            cPO.Ship_Street1 = this.txtCustShipToAddress1.Text;
            cPO.Ship_Street2 = this.txtCustShipToAddress2.Text;
            cPO.Ship_City = this.txtCustShipToCity.Text;
            cPO.Ship_State = this.txtCustShipToState.Text;
            cPO.Ship_Zip = this.txtCustShipToPostal.Text;
            cPO.PO_Number = this.txtPONumber.Text;
            cPO.Invoice_Number = txtVendorReference.Text;
            // Terms and ship option are only copied when their combos have a value, so a cleared
            // combo leaves the object's previous value in place.
            if (this.cboPaymentTerms.Value != null)
            {
                cPO.Terms = this.cboPaymentTerms.Value.ToString();
            }

            if (this.cboShipBy.Value != null)
            {
                cPO.Ship_Option = Convert.ToDouble(this.cboShipBy.Value);
            }
            // PO_Shipping is written here and again from lblShipping further down; the later
            // assignment is the one the object holds when it is saved.
            cPO.PO_Shipping = this.txtShipCosts.Value;
            cPO.Ship_Other = this.txtShipOther.Text;
            cPO.PO_Status = this.lblStatus.Text;
            cPO.PO_Date = Convert.ToDateTime(this.dtInvoiceDate.Value);
            cPO.PO_Pay_By = Convert.ToDateTime(this.dtDateDue.Value);
            cPO.PO_SubTotal = lblSubTotal.Value;
            cPO.PO_Tax = lblTax.Value;
            cPO.PO_Tax2 = lblTax2.Value;
            cPO.PO_Shipping = lblShipping.Value;
            cPO.PO_Total = lblTotal.Value;
            cPO.PO_BalanceDue = lblBalance.Value;

            // Insert or update is chosen by the stored id. After an insert, the id the object
            // reports is kept, so the next save updates the same record.
            if (lngPO_ID == 0)
            {
                cPO.InsertPO();
                lngPO_ID = cPO.PO_ID;
            }
            else
            {
                cPO.UpdatePO();
            }
            if (cPO.ErrorReturn != "")
            {
                MessageBox.Show(cPO.ErrorReturn.ToString());
            }
            // Runs after both insert and update, even when ErrorReturn is not empty.
            ucPOSearch.LoadAllPOs();
        }

        /// <summary>
        /// Reloads the header record for the stored id and copies it onto the controls, including
        /// the total boxes. The vendor contact, phone and email are restored from the saved order,
        /// while the address boxes are not set here. Called from the PO_ID setter and from the
        /// reload button.
        /// </summary>
        private void MovePOToForm()
        {
            if (cPO == null)
            {
                cPO = new PurchaseOrder.csPO();
            }
            cPO.PO_ID = lngPO_ID;
            cPO.SelectPO();
            cboVendor.Value = cPO.Vendor_ID;
            txtVendor_Name.Text = cPO.Vendor_Name;
            txtVendor_Phone.Text = cPO.Vendor_Phone;
            txtVendor_Email.Text = cPO.Vendor_Email;
            txtVendor_ConName.Text = cPO.Bill_Name;
            txtTax1.Value = cPO.PO_Tax_Rate;
            txtTax2.Value = cPO.PO_Tax_Rate2;
            txtCustShipToName.Text = cPO.Ship_Name;
            txtCustShipToAddress1.Text = cPO.Ship_Street1;
            txtCustShipToAddress2.Text = cPO.Ship_Street2;
            txtCustShipToCity.Text = cPO.Ship_City;
            txtCustShipToState.Text = cPO.Ship_State;
            txtCustShipToPostal.Text = cPO.Ship_Zip;
            txtPONumber.Text = cPO.PO_Number;
            txtVendorReference.Text = cPO.Invoice_Number;
            cboPaymentTerms.Value = cPO.Terms;
            cboShipBy.Value = cPO.Ship_Option;
            txtShipCosts.Value = cPO.PO_Shipping;
            txtShipOther.Text = cPO.Ship_Other;
            lblStatus.Text = cPO.PO_Status;
            dtInvoiceDate.Value = cPO.PO_Date;
            dtDateDue.Value = cPO.PO_Pay_By;
            lblSubTotal.Value = cPO.PO_SubTotal;
            lblTax.Value = cPO.PO_Tax;
            lblTax2.Value = cPO.PO_Tax2;
            lblShipping.Value = cPO.PO_Shipping;
            lblTotal.Value = cPO.PO_Total;
            lblBalance.Value = cPO.PO_BalanceDue;
        }

        /// <summary>
        /// Saves the header first, so a new order has an id before the grids reload for it. Each
        /// worker is restarted only when it is idle, because RunWorkerAsync on a busy worker
        /// throws.
        /// </summary>
        private void cmdAddUpdatePO_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            MovePOToObject(false);
            if (!bwItemsOrdered.IsBusy)
            {
                bwItemsOrdered.RunWorkerAsync();
            }
            if (!bwItemsReceived.IsBusy)
            {
                bwItemsReceived.RunWorkerAsync();
            }
            if (!bwPayments.IsBusy)
            {
                bwPayments.RunWorkerAsync();
            }


        }

        /// <summary>
        /// Reloads the grids in the background and the header synchronously, without saving, so
        /// unsaved edits on the form are replaced by the stored values.
        /// </summary>
        private void cmdReloadPO_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            if (!bwItemsOrdered.IsBusy)
            {
                bwItemsOrdered.RunWorkerAsync();
            }
            if (!bwItemsReceived.IsBusy)
            {
                bwItemsReceived.RunWorkerAsync();
            }
            if (!bwPayments.IsBusy)
            {
                bwPayments.RunWorkerAsync();
            }
            MovePOToForm();
        }

        /// <summary>
        /// Saves silently, then clears the data objects before closing. The workers' completion
        /// handlers check for null because of this.
        /// </summary>
        private void cmdExit_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            MovePOToObject(true);
            cPO = null;
            cPOOrdered = null;
            cPOReceived = null;
            cPOPayments = null;
            this.Close();
        }

        /// <summary>
        /// The full product list feeds the product column of the ordered-items grid. The misspelled
        /// PoductSearch property is the one this search class exposes.
        /// </summary>
        private void LoadProductDropDown()
        {
            Products.csProductSearch cProducts = new Products.csProductSearch();
            cProducts.ProductDrop();
            if (cProducts.PoductSearch != null)
            {
                this.ucItemsListNew.DataSource = cProducts.PoductSearch;
            }
        }

        /// <summary>
        /// Fills the receive grid's product drop-down with the lines already ordered on this PO, so
        /// received items are picked from what was ordered. Within this form it is only called from
        /// the PO_ID setter, so lines added later do not appear here until PO_ID is set again.
        /// </summary>
        private void LoadProductReceiveDropDown()
        {

            PurchaseOrder.csPOOrdered cOr = new PurchaseOrder.csPOOrdered();
            cOr.PO_ID = PO_ID;
            cOr.SelectPOItemsOrderedAllPO();
            if (cOr.DataOut != null)
            {
                this.ucItemReceive.DataSource = cOr.DataOut;
            }

        }

        /// <summary>
        /// Runs on a worker thread and touches no controls; binding waits for RunWorkerCompleted.
        /// </summary>
        private void bwItemsOrdered_DoWork(object sender, DoWorkEventArgs e)
        {
            cPOOrdered = new PurchaseOrder.csPOOrdered();
            cPOOrdered.PO_ID = PO_ID;
            cPOOrdered.SelectPOItemsOrderedAllPO();
        }

        /// <summary>
        /// Runs on the UI thread. It binds the ordered lines, then copies each row's column 2
        /// value, read as a product id, into column 3. Column 3 uses the product drop-down as its
        /// value list, so the id is shown as the matching product entry. Totals are recalculated
        /// afterward.
        /// </summary>
        private void bwItemsOrdered_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            if (cPOOrdered == null)
            {
                return;
            }
            if (cPOOrdered.DataOut != null)
            {
                this.ugOrderItems.DataSource = cPOOrdered.DataOut;
            }
            // Zero rows skips the loop; totals are still recalculated below.
            for (int nRow = 0; nRow < this.ugOrderItems.Rows.Count; nRow++)
            {
                int nProductID = Convert.ToInt32(this.ugOrderItems.Rows[nRow].Cells[2].Value);

                string strItemNumber = (this.ugOrderItems.Rows[nRow].Cells[3].Value).ToString();
                // The flag is raised around the single cell write, so it is false again before the
                // next row.
                updatingItems = true;
                this.ugOrderItems.Rows[nRow].Cells[3].Value = nProductID;
                updatingItems = false;

            }
            POCalcTotals();
        }

        /// <summary>
        /// Same pattern as the ordered-items worker: the data object is built and queried off the
        /// UI thread.
        /// </summary>
        private void bwItemsReceived_DoWork(object sender, DoWorkEventArgs e)
        {
            cPOReceived = new PurchaseOrder.csPOReceived();
            cPOReceived.PO_ID = PO_ID;
            cPOReceived.SelectPOItemsReceivedAllPO();
        }

        /// <summary>
        /// Only binds the grid; received items do not trigger a totals recalculation here.
        /// </summary>
        private void bwItemsReceived_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            if (cPOReceived == null)
            {
                return;
            }
            if (cPOReceived.DataOut != null)
            {
                this.ugReceiveItems.DataSource = cPOReceived.DataOut;
            }
        }

        /// <summary>
        /// Loads every payment for the current PO on a worker thread.
        /// </summary>
        private void bwPayments_DoWork(object sender, DoWorkEventArgs e)
        {
            cPOPayments = new PurchaseOrder.csPOPayments();
            cPOPayments.PO_ID = PO_ID;
            cPOPayments.SelectPOPaymentsAllPO();
        }

        /// <summary>
        /// After binding payments, totals are recalculated so the payments and balance figures
        /// include them.
        /// </summary>
        private void bwPayments_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            if (cPOPayments == null)
            {
                return;
            }
            if (cPOPayments.DataOut != null)
            {
                ugPayments.DataSource = cPOPayments.DataOut;
            }
            POCalcTotals();
        }

        /// <summary>
        /// The layout depends on column order: 0–2 are keys, 3 is the product picker bound to the
        /// full product list, 5 and 6 take masked numbers, 7 is cost and 8 is a read-only line
        /// total.
        /// </summary>
        private void ugOrderItems_InitializeLayout(object sender, InitializeLayoutEventArgs e)
        {
            e.Layout.Bands[0].Columns[0].Hidden = true; // itemID_ID
            e.Layout.Bands[0].Columns[1].Hidden = true; // PO_ID
            e.Layout.Bands[0].Columns[2].Hidden = true; // Index
            e.Layout.Bands[0].Columns[3].Header.Caption = "Product Number";
            e.Layout.Bands[0].Columns[3].Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList;
            e.Layout.Bands[0].Columns[3].ValueList = this.ucItemsListNew;
            e.Layout.Bands[0].Columns[4].Header.Caption = "Vendor Code";

            e.Layout.Bands[0].Columns[5].Style = Infragistics.Win.UltraWinGrid.ColumnStyle.MaskedInput;
            // {LOC} uses the current culture's separators, the minus allows a sign, and the digits
            // allow up to 9,999,999,999.999.
            e.Layout.Bands[0].Columns[5].MaskInput = "{LOC}-nnnnnnnnnn.nnn";// 10.3

            e.Layout.Bands[0].Columns[6].Style = Infragistics.Win.UltraWinGrid.ColumnStyle.MaskedInput;
            e.Layout.Bands[0].Columns[6].MaskInput = "{LOC}-nnnnnnnnnn.nnn";// 10.3
            e.Layout.Bands[0].Columns[7].Header.Caption = "Cost";
            e.Layout.Bands[0].Columns[7].Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Currency;
            e.Layout.Bands[0].Columns[8].Header.Caption = "Line Total";

            // Line Total cannot be edited, so the value shown is only what the data source
            // provides.
            e.Layout.Bands[0].Columns[8].CellActivation = Activation.NoEdit;
            e.Layout.Bands[0].Columns[8].Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Currency;
            e.Layout.Bands[0].Columns[9].Header.Caption = "Disc %";
        }

        /// <summary>
        /// The product column here draws from ucItemReceive, so only items ordered on this PO can
        /// be chosen; column 7 is hidden.
        /// </summary>
        private void ugReceiveItems_InitializeLayout(object sender, InitializeLayoutEventArgs e)
        {
            e.Layout.Bands[0].Columns[0].Hidden = true;// itemID_ID
            e.Layout.Bands[0].Columns[1].Hidden = true;// PO_ID
            e.Layout.Bands[0].Columns[2].Hidden = true;// Index
            e.Layout.Bands[0].Columns[3].Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList;
            e.Layout.Bands[0].Columns[3].ValueList = this.ucItemReceive;
            e.Layout.Bands[0].Columns[3].Header.Caption = "Product Number";
            e.Layout.Bands[0].Columns[4].Header.Caption = "Vendor Code";
            e.Layout.Bands[0].Columns[5].Style = Infragistics.Win.UltraWinGrid.ColumnStyle.MaskedInput;
            e.Layout.Bands[0].Columns[5].MaskInput = "{LOC}-nnnnnnnnnn.nnn";// 10.3
            e.Layout.Bands[0].Columns[6].Header.Caption = "Date Received";
            e.Layout.Bands[0].Columns[7].Hidden = true;
        }

        /// <summary>
        /// Column 1 is the only one shown, at width 250; columns 0 and 2 stay bound but hidden.
        /// </summary>
        private void ucItemsListNew_InitializeLayout(object sender, InitializeLayoutEventArgs e)
        {
            e.Layout.Override.SelectTypeRow = SelectType.Single;
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect;
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns;

            e.Layout.Bands[0].ColHeadersVisible = false;
            e.Layout.Bands[0].Columns[0].Hidden = true;
            e.Layout.Bands[0].Columns[1].Width = 250;
            e.Layout.Bands[0].Columns[2].Hidden = true;
        }

        /// <summary>
        /// All ten columns but column 3 are hidden, so the lines ordered on this PO show as one
        /// readable column in the drop-down.
        /// </summary>
        private void ucItemReceive_InitializeLayout(object sender, InitializeLayoutEventArgs e)
        {
            e.Layout.Override.SelectTypeRow = SelectType.Single;
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect;
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns;

            e.Layout.Bands[0].ColHeadersVisible = false;
            e.Layout.Bands[0].Columns[0].Hidden = true;
            e.Layout.Bands[0].Columns[1].Hidden = true;
            e.Layout.Bands[0].Columns[2].Hidden = true;
            e.Layout.Bands[0].Columns[3].Width = 250;
            e.Layout.Bands[0].Columns[4].Hidden = true;
            e.Layout.Bands[0].Columns[5].Hidden = true;
            e.Layout.Bands[0].Columns[6].Hidden = true;
            e.Layout.Bands[0].Columns[7].Hidden = true;
            e.Layout.Bands[0].Columns[8].Hidden = true;
            e.Layout.Bands[0].Columns[9].Hidden = true;
        }

        /// <summary>
        /// On an unsaved order, any click in the items grid deletes that row without a confirmation
        /// prompt, because Delete(false) suppresses it; items can be entered once a save has given
        /// the order an id.
        /// </summary>
        private void ugOrderItems_ClickCell(object sender, ClickCellEventArgs e)
        {
            if (lngPO_ID == 0)
            {
                MessageBox.Show("You must save the PO before adding items by clicking on the Add / Update button.");
                e.Cell.Row.Delete(false);
                
            }
        }
    }
}
