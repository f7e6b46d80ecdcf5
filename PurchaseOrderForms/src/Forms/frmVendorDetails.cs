using System;
using System.Data;
using System.Windows.Forms;

namespace PurchaseOrderForms.Forms
{
    /// <summary>
    /// Shows the vendor of a purchase order (Vendor_ID) through Vendors.csVendors, with its
    /// payment terms.
    /// </summary>
    public partial class frmVendorDetails : DevExpress.XtraEditors.XtraForm
    {
        /// <summary>
        /// List of Payment Terms
        /// </summary>
        public DataTable PaymentTerms
        {
            set
            {
                if (value != null)
                {
                    this.cboTerms.DataSource = value;
                }
            }
        }

        /// <summary>
        /// Vendor to show: it is read and its fields filled
        /// </summary>
        public long Vendor_ID
        {
            set
            {
                Vendors.csVendors cVendors = new Vendors.csVendors();
                cVendors.Vendor_ID = value;
                cVendors.SelectVendors();
                this.txtCompanyName.Text = cVendors.Company_Name;
                this.txtContactName.Text = cVendors.Contact_Name;
                this.txtAcctNumber.Text = cVendors.Acct_Number;
                this.txtAddress.Text = cVendors.Address;
                this.txtCity.Text = cVendors.City;
                this.txtState.Text = cVendors.State;
                this.txtZip.Text = cVendors.Zip;
                this.txtPhone.Text = cVendors.Phone;
                this.txtFax.Text = cVendors.Fax;
                this.txtEmail.Text = cVendors.email;
                this.cboTerms.Value = cVendors.Terms;
                cVendors = null;
            }
        }

        /// <summary>
        /// Class Constructor
        /// </summary>
        public frmVendorDetails()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Close Button
        /// </summary>
        private void cmdClose_Click(object sender, EventArgs e)
        {
            this.Close();
        }
    }
}
