using System;
using System.Globalization;
using System.Data;
using System.Windows.Forms;
using GarnoNex;
using PCData;

namespace Reporting
{
    /// <summary>
    /// Product sales grouped by customer for a date range. Set both dates before calling
    /// ProductSalesByCustomer.
    /// </summary>
    public class csProductSalesByCustomer
    {
        private DataTable dtReportOut;
        private string sFromDate = "";
        private string sToDate = "";
        private string sErrorReturn = "";

        /// <summary>
        /// Sets From date
        /// </summary>
        public string FromDate
        {
            // Write-only. Input is read in the current culture and stored in en-US MM/dd/yyyy
            // HH:mm form, so seconds are dropped.
            set
            {
                string sValue;
                CultureInfo oProvider = new CultureInfo("en-US");

                //Format the date for SQLServer calls
                sValue = value;
                // Throws FormatException for unreadable text.
                DateTime dt = DateTime.Parse(sValue, System.Globalization.CultureInfo.CurrentCulture);
                sFromDate = dt.ToString("MM/dd/yyyy HH:mm", oProvider);
            }
        }

        /// <summary>
        /// Sets To date
        /// </summary>
        public string ToDate
        {
            // Same conversion as FromDate.
            set
            {
                string sValue;
                CultureInfo oProvider = new CultureInfo("en-US");

                //Format the date for SQLServer calls
                sValue = value;
                DateTime dt = DateTime.Parse(sValue, System.Globalization.CultureInfo.CurrentCulture);
                sToDate = dt.ToString("MM/dd/yyyy HH:mm", oProvider);
            }
        }

        /// <summary>
        /// Gets and sets Product Sales By Customer report
        /// </summary>
        public DataTable ReportOut
        {
            get { return dtReportOut; }
            set { dtReportOut = value; }
        }

        /// <summary>
        /// Gets and sets Error Return
        /// </summary>
        public string ErrorReturn
        {
            get { return sErrorReturn; }
            set { sErrorReturn = value; }
        }

        /// <summary>
        /// Fill product sales by customer report
        /// </summary>
        public void ProductSalesByCustomer()
        {
            string Path = "";
            string sSQL = "sp_Reports_Product_Sales_By_Customer '" + sFromDate + "', '" + sToDate + "'";
            csGlobal gbl = new csGlobal();
            csData cDs = new csData();
            DataRow dr;

            cDs.ConnVistaDB = gbl.Conn;
            cDs.SQL = sSQL;
            cDs.FillDataTableVistaDB();

            ErrorReturn = "";

            dr = null;

            if (cDs.ErrorReturn == "")
            {
                //Fill data table and write out to XML format
                //Clean off summary row from the query
                dtReportOut = cDs.DataOut;
                // Assumes the summary row comes back first. An empty result has no summary
                // row to remove.
                if (dtReportOut.Rows.Count > 0)
                {
                    dr = dtReportOut.Rows[0];
                    // Delete only marks the row. It still counts in Rows.Count and reading it throws,
                    // but WriteXml leaves it out.
                    dr.Delete();
                }

                Path = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData);
                Path += @"\EvraTix\Data\Product_Sales_By_Customer.xml";

                // Written after the delete so the summary row is not in the file.
                dtReportOut.WriteXml(Path);
            }
            else
            {
                ErrorReturn = cDs.ErrorReturn;
            }

            cDs = null;
        }
    }
}
