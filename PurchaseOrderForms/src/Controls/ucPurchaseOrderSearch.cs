using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;
using PurchaseOrderForms.Forms;

namespace PurchaseOrderForms.Controls
{
    public partial class ucPurchaseOrderSearch
    {
        /// <summary>
        /// Assigned by the host before LoadDropDowns; null leaves the operator combo unbound.
        /// </summary>
        private DataTable dtSearchTypes;
        /// <summary>
        /// List of Search Types
        /// </summary>
        public DataTable SearchTypes
        {
            get { return dtSearchTypes; }
            set { dtSearchTypes = value; }
        }

        /// <summary>
        /// Handed to every order form opened from this control.
        /// </summary>
        private DataTable dtPaymentTerms;
        /// <summary>
        /// List of Purchase Order Payment Terms
        /// </summary>
        public DataTable PaymentTerms
        {
            get { return dtPaymentTerms; }
            set { dtPaymentTerms = value; }
        }

        //Create Instance of Class: Settings.csPaymentTerms
        private Settings.csPaymentTerms cPayTerms = new Settings.csPaymentTerms();
        //Create Instance of Class: Settings.csShipping
        private Settings.csShipping cShipping = new Settings.csShipping();
        //Create Instance of Class: Settings.csSettings
        private Settings.csSettings cSettings = new Settings.csSettings();
        //Create Instance of Class: Settings.csSearchFields
        private Settings.csSearchFields cSearchField = new Settings.csSearchFields();
        //Create Instance of Class: PurchaseOrder.csPOSearch
        private PurchaseOrder.csPOSearch cPOSearch = new PurchaseOrder.csPOSearch();

        /// <summary>
        /// Class Constructor
        /// </summary>
        public ucPurchaseOrderSearch()
            : base()
        {
            //This call is required by the Designer.
            InitializeComponent();
        }

        /// <summary>
        /// Load Searching Lists
        /// </summary>
        public void LoadDropDowns()
        {
            //Select Searchable Fields
            cSearchField.SearchTable = "tblPO";
            cSearchField.SelectSearchSettingsAll();
            if ((cSearchField.SearchFields != null))
            {
                this.cboPOSearchField.DataSource = cSearchField.SearchFields;
            }
            // Set after binding so the text matches a loaded row; LoadAllPOs reads this text, so
            // it picks the field for the first search.
            this.cboPOSearchField.Text = "PO Number";

            //Select Search Operator Types
            if ((dtSearchTypes != null))
            {
                this.cboPOSearchType.DataSource = dtSearchTypes;
            }
            // Like the field combo, the default is applied after binding; without SearchTypes the
            // combo stays unbound.
            this.cboPOSearchType.Text = "Contains";

            //Select All PO's
            LoadAllPOs();
        }

        /// <summary>
        /// Setup Layout of Purchase Order Search Combo Boxes
        /// </summary>
        private void cboPOSearchField_InitializeLayout(object sender, Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs e)
        {
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single;
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect;
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns;
            e.Layout.Bands[0].ColHeadersVisible = false;
            // The layout assumes at least three columns; fewer would make the index lookups throw.
            e.Layout.Bands[0].Columns[0].Hidden = true;
            e.Layout.Bands[0].Columns[1].Hidden = true;
            e.Layout.Bands[0].Columns[2].Hidden = true;
        }

        /// <summary>
        /// Setup Layout for Purchase Order Search Combo Boxes
        /// </summary>
        private void cboPOSearchType_InitializeLayout(object sender, Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs e)
        {
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single;
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect;
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns;
            e.Layout.Bands[0].ColHeadersVisible = false;
        }

        /// <summary>
        /// Load List of All Purchase Orders
        /// </summary>
        public void LoadAllPOs()
        {
            // Fresh instances per call, so no field or result from an earlier search carries over.
            cSearchField = new Settings.csSearchFields();
            cSearchField.SearchTable = "tblPO";
            // csSearchFields quotes the table and display name itself.
            cSearchField.DisplayAs = this.cboPOSearchField.Text;
            cSearchField.SelectSearchSettingsField();

            //Search Purchase Orders
            cPOSearch = new PurchaseOrder.csPOSearch();
            // Every search is a contains match; the operator chosen in cboPOSearchType is not read
            // here.
            cPOSearch.SearchOperator = " Like '%<value>%'";
            cPOSearch.SearchBy = cSearchField.SearchField;
            cPOSearch.SearchText = this.txtVendorSearchText.Text.Replace("'", "''");
            // The combo's Value must hold a whole number; null throws before parsing and
            // non-numeric text throws FormatException. Parsing and reformatting normalises the
            // digits, e.g. "0100" becomes "100".
            cPOSearch.Records = int.Parse(this.cboVendorResults.Value.ToString()).ToString();
            cPOSearch.SearchPOs();

            //Display Purchase Orders
            this.ugPurchaseOrderResults.DataSource = cPOSearch.DataOut;
        }

        /// <summary>
        /// Setup Layout Styles for PO Main Grid
        /// </summary>
        private void ugPurchaseOrderResults_InitializeLayout(object sender, Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs e)
        {
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single;
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect;
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns;
            // EditPO and DeletePO read Cells[0] of the selected row as the order id, so column 0
            // must stay the id column even while hidden.
            e.Layout.Bands[0].Columns[0].Hidden = true;
        }

        /// <summary>
        /// Double Click opens Edit PO
        /// </summary>
        private void ugPurchaseOrderResults_DoubleClick(object sender, System.EventArgs e)
        {
            EditPO();
        }

        /// <summary>
        /// Add PO Button
        /// </summary>
        private void tsbAddPO_Click(object sender, EventArgs e)
        {
            NewPO();
        }

        /// <summary>
        /// Open New Purchase Order
        /// </summary>
        public void NewPO()
        {
            frmPurchaseOrder frmNewPO = new frmPurchaseOrder();

            //Get Shipping Methods
            cPayTerms = new Settings.csPaymentTerms();
            cShipping = new Settings.csShipping();
            cShipping.SelectShipOptionsAll();
            cPayTerms.SelectPaymentTermsAllDrop();

            frmNewPO.ShipMethods = cShipping.DataOut;
            // Terms come from the PaymentTerms property, so the host must set it first or the form
            // gets null.
            frmNewPO.PaymentTerms = this.dtPaymentTerms;
            // The form gets a reference back to this search control.
            frmNewPO.POSearch = this;
            // Zero sets this apart from EditPO, which passes the selected row's id.
            frmNewPO.PO_ID = 0;
            frmNewPO.Show();
        }

        /// <summary>
        /// Open Selected P.O.
        /// </summary>
        public void EditPO()
        {
            // With single row selection, Rows[0] is the only selected order.
            if (this.ugPurchaseOrderResults.Selected.Rows.Count != 0)
            {
                frmPurchaseOrder frmEditPO = new frmPurchaseOrder();

                //Get Shipping Methods
                cPayTerms = new Settings.csPaymentTerms();
                cShipping = new Settings.csShipping();
                cShipping.SelectShipOptionsAll();
                cPayTerms.SelectPaymentTermsAllDrop();

                frmEditPO.ShipMethods = cShipping.DataOut;
                frmEditPO.PaymentTerms = this.dtPaymentTerms;
                // The cell text must parse as a whole number; an empty id cell throws
                // FormatException.
                frmEditPO.PO_ID = System.Convert.ToInt64(this.ugPurchaseOrderResults.Selected.Rows[0].Cells[0].Text.ToString());
                frmEditPO.POSearch = this;
                frmEditPO.Show();
            }
            else
            {
                System.Windows.Forms.MessageBox.Show("Please select the Purchase Order that you would like to edit.", "Edit Purchase Order", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk);
            }
        }

        /// <summary>
        /// Delete Selected Purchase Order from System
        /// </summary>
        public void DeletePO()
        {
            if (this.ugPurchaseOrderResults.Selected.Rows.Count != 0)
            {
                string strMessage = "Are you sure that you want to PERMANTLY delete this Purchase Order from the system?";

                System.Windows.Forms.DialogResult res = System.Windows.Forms.MessageBox.Show(strMessage, "Delete Purchase Order", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Exclamation);
                if (res == System.Windows.Forms.DialogResult.Yes)
                {
                    //Delete Purchase Order from System
                    PurchaseOrder.csPO cPO = new PurchaseOrder.csPO();
                    // Same id rule as EditPO: the hidden first cell must hold a whole number.
                    cPO.PO_ID = System.Convert.ToInt64(this.ugPurchaseOrderResults.Selected.Rows[0].Cells[0].Text.ToString());
                    cPO.DeletePO();

                    //Refresh PO Listing
                    LoadAllPOs();
                }
            }
            else
            {
                System.Windows.Forms.MessageBox.Show("Please select the Purchase Order that you would like to delete.", "Delete Purchase Order", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk);
            }
        }

        /// <summary>
        /// Edit PO Button
        /// </summary>
        private void tsbEditPO_Click(object sender, EventArgs e)
        {
            EditPO();
        }

        /// <summary>
        /// Starts searching for Purchase Orders
        /// </summary>
        private void cmdSearchVendors_Click(object sender, EventArgs e)
        {
            LoadAllPOs();
        }

        /// <summary>
        /// Refresh PO List
        /// </summary>
        private void cmdReloadPOs_Click(object sender, EventArgs e)
        {
            LoadAllPOs();
        }

        /// <summary>
        /// Export PO's
        /// </summary>
        private void tsbExportPOs_Click(object sender, EventArgs e)
        {
            // Month, day and year come from local time, while the suffix is UTC.
            DateTime dtDate = System.DateTime.Now;
            long lngTime;
            string strFile;

            // UTC file time in 100-nanosecond ticks; only its digits are used, as a unique suffix.
            lngTime = DateTime.Now.ToFileTimeUtc();

            // The name is PO_List, then month-day-year with no leading zeros, then the file time,
            // so two exports on one day still get distinct names. The EvraTix folder is not
            // created here.
            strFile = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\\EvraTix\\PO_List" + System.Convert.ToString(dtDate.Month) + "-" + System.Convert.ToString(dtDate.Day) + "-" + System.Convert.ToString(dtDate.Year) + "_" + System.Convert.ToString(lngTime) + ".xls";
            ultraGridExcelExporter1.Export(this.ugPurchaseOrderResults, strFile);

            //Open In Default Excel
            System.Diagnostics.Process.Start(strFile);
        }

        /// <summary>
        /// Key Down in Vendor Search Text Box
        /// </summary>
        private void txtVendorSearchText_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
        {
            // Enter runs the same search as the Search button.
            if (e.KeyCode == System.Windows.Forms.Keys.Enter)
                LoadAllPOs();
        }

        /// <summary>
        /// Delete Purchasing Order Button
        /// </summary>
        private void tsbDeletePO_Click(object sender, EventArgs e)
        {
            DeletePO();
        }
    }
}
