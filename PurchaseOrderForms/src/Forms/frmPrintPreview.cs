using System;
using System.Data;
using System.Windows.Forms;

namespace PurchaseOrderForms.Forms
{
    /// <summary>
    /// Print preview of a report: the report's rows, shown plainly under the document's name.
    /// </summary>
    public partial class frmPrintPreview : DevExpress.XtraEditors.XtraForm
    {
        /// <summary>
        /// Class Constructor
        /// </summary>
        public frmPrintPreview()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Load the report file's data and show it under the document name
        /// </summary>
        public void LoadReport(string strReportFile, DataTable dtReport, string strDocName, string strOther)
        {
            this.Text = "Print Preview - " + strDocName;
            this.lblReport.Text = strReportFile + "   " + strDocName;
            this.dgvReport.DataSource = dtReport;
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
