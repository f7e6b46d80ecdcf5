using System;
using System.Data;
using System.Windows.Forms;

namespace PurchaseOrderForms.Forms
{
    /// <summary>
    /// Enters a new payment of a purchase order, or edits one (PO_Payment_ID), through
    /// PurchaseOrder.csPOPayments.
    /// </summary>
    public partial class frmPurchaseOrderPayment : DevExpress.XtraEditors.XtraForm
    {
        private PurchaseOrder.csPOPayments cPOPayment = new PurchaseOrder.csPOPayments();

        /// <summary>
        /// Purchase order the payment belongs to
        /// </summary>
        public long PO_ID
        {
            set { cPOPayment.PO_ID = value; }
        }

        /// <summary>
        /// Balance of the purchase order; a new payment starts at it
        /// </summary>
        public decimal AmountDue
        {
            set
            {
                this.lblAmountDue.Value = value;
                this.txtAmount.Value = value;
            }
        }

        /// <summary>
        /// List of Payment Types
        /// </summary>
        public DataTable PaymentTypes
        {
            set
            {
                if (value != null)
                {
                    this.cboPaymentType.DataSource = value;
                }
            }
        }

        /// <summary>
        /// Payment to edit: it is read and shown
        /// </summary>
        public long PO_Payment_ID
        {
            set
            {
                cPOPayment.PO_Payment_ID = value;
                cPOPayment.SelectPOPayments();
                this.dtPaymentDate.Value = cPOPayment.DateCreated;
                this.cboPaymentType.Value = cPOPayment.Payment_Type;
                this.txtAmount.Value = cPOPayment.Payment_Amount;
                this.txtCheckNumber.Text = cPOPayment.Check_Number;
                this.txtNotes.Text = cPOPayment.Notes;
            }
        }

        /// <summary>
        /// Class Constructor
        /// </summary>
        public frmPurchaseOrderPayment()
        {
            InitializeComponent();
            this.dtPaymentDate.Value = DateTime.Today;
        }

        /// <summary>
        /// Save the payment: a new one is inserted, an edited one updated
        /// </summary>
        private void cmdSave_Click(object sender, EventArgs e)
        {
            cPOPayment.DateCreated = Convert.ToDateTime(this.dtPaymentDate.Value);
            cPOPayment.Payment_Type = Convert.ToString(this.cboPaymentType.Value);
            cPOPayment.Payment_Amount = this.txtAmount.Value;
            cPOPayment.Check_Number = this.txtCheckNumber.Text;
            cPOPayment.Notes = this.txtNotes.Text;

            if (cPOPayment.PO_Payment_ID == 0)
            {
                cPOPayment.InsertPOPayments();
            }
            else
            {
                cPOPayment.UpdatePOPayments();
            }

            if (cPOPayment.ErrorReturn != "")
            {
                MessageBox.Show(cPOPayment.ErrorReturn);
                return;
            }
            this.DialogResult = DialogResult.OK;
            this.Close();
        }

        /// <summary>
        /// Close without saving
        /// </summary>
        private void cmdCancel_Click(object sender, EventArgs e)
        {
            this.DialogResult = DialogResult.Cancel;
            this.Close();
        }
    }
}
