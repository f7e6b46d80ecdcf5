using System;
using System.Globalization;
using System.Data;
using System.Windows.Forms;
using GarnoNex;
using PCData;

namespace Reporting
{
    /// <summary>
    /// Payments report for a date range. Both dates start empty, so set them before calling
    /// PaymentsReceived.
    /// </summary>
    public class csPaymentsReceived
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
                // Throws FormatException for unreadable text, which leaves the earlier value in
                // place.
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
        /// Gets and sets Payments Received report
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
        /// Fill payments received report
        /// </summary>
        public void PaymentsReceived()
        {
            string Path = "";
            // The formatted dates are quoted in as the query's two arguments, from date first.
            string sSQL = "sp_Reports_Payments_Received '" + sFromDate + "', '" + sToDate + "'";
            csGlobal gbl = new csGlobal();
            csData cDs = new csData();

            cDs.ConnVistaDB = gbl.Conn;
            cDs.SQL = sSQL;
            cDs.FillDataTableVistaDB();

            ErrorReturn = "";

            // On failure ReportOut is not replaced and no file is written.
            if (cDs.ErrorReturn == "")
            {
                //Fill data table and write out to XML format
                dtReportOut = cDs.DataOut;
                Path = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData);
                Path += @"\EvraTix\Data\Payments_Received.xml";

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
