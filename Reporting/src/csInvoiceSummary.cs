/*
 * Runs one of two date-bounded invoice stored procedures through csData, keeps the resulting table
 * on ReportOut and also writes it as XML under the common application data folder. Callers set
 * FromDate and ToDate before running a report. The report methods quote those stored strings into
 * the SQL text, so a date that was never set goes in as an empty quoted string. ErrorReturn is
 * cleared on each run and takes the data layer's message on failure; ReportOut then keeps whatever
 * table it held before.
 */
using System;
using System.Globalization;
using System.Data;
using System.Windows.Forms;
using GarnoNex;
using PCData;


namespace Reporting
{
    public class csInvoiceSummary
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
            set
            {
                string sValue;
                CultureInfo oProvider = new CultureInfo("en-US");

                //Format the date for SQLServer calls
                sValue = value;
                // Input is read with the machine's current culture, so day-first input stays
                // day-first here; text that cannot be parsed throws, and sFromDate keeps its
                // previous value.
                DateTime dt = DateTime.Parse(sValue, System.Globalization.CultureInfo.CurrentCulture);
                // Output is always in the en-US pattern, month first and then a 24-hour time,
                // whatever the input culture was. For example, day 5 of month 3 entered day-first
                // comes out with "03" first and "05" second.
                sFromDate = dt.ToString("MM/dd/yyyy HH:mm", oProvider);
            }
        }

        /// <summary>
        /// Sets To date
        /// </summary>
        public string ToDate
        {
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
        /// Gets and sets Invoice Summary report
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
        /// Fill invoice summary report
        /// </summary>
        public void InvoiceSummary()
        {
            string Path = "";
            // The call becomes the procedure name followed by two single-quoted arguments, from
            // date first and to date second.
            string sSQL = "sp_Reports_Invoice_Details '" + sFromDate + "', '" + sToDate + "'";
            csGlobal gbl = new csGlobal();
            csData cDs = new csData();

            cDs.ConnVistaDB = gbl.Conn;
            cDs.SQL = sSQL;
            cDs.FillDataTableVistaDB();

            // Cleared only after the fill, so a message from an earlier run is replaced by this
            // run's outcome.
            ErrorReturn = "";

            if (cDs.ErrorReturn == "")
            {
                //Fill data table and write out to XML format
                dtReportOut = cDs.DataOut;
                Path = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData);
                Path += @"\EvraTix\Data\Invoice_Summary.xml";

                dtReportOut.WriteXml(Path);
            }
            else
            {
                ErrorReturn = cDs.ErrorReturn;
            }

            cDs = null;
        }
        /// <summary>
        /// Fill invoice profit report
        /// </summary>
        public void InvoiceProfit()
        {
            string Path = "";
            string sSQL = "sp_Reports_Invoice_Profit '" + sFromDate + "', '" + sToDate + "'";
            csGlobal gbl = new csGlobal();
            csData cDs = new csData();

            cDs.ConnVistaDB = gbl.Conn;
            cDs.SQL = sSQL;
            cDs.FillDataTableVistaDB();

            ErrorReturn = "";

            if (cDs.ErrorReturn == "")
            {
                //Fill data table and write out to XML format
                dtReportOut = cDs.DataOut;
                Path = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData);
                // This is the same file name InvoiceSummary writes, so whichever of the two
                // reports ran last is the one left on disk.
                Path += @"\EvraTix\Data\Invoice_Summary.xml";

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
