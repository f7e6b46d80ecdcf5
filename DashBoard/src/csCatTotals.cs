/*
 * Runs one of three dashboard stored procedures for product category totals over a date range and
 * returns either the result table or the error text. FromDate and ToDate keep their values as
 * en-US "MM/dd/yyyy HH:mm" strings, and each report method inserts them as the two quoted
 * arguments of its procedure call, so the setters must run before the report method for a custom
 * range. Each report method hands the call text and the csGlobal connection to a csData helper,
 * then copies the helper's DataOut into ReportOut or its ErrorReturn into ErrorReturn.
 */
using System.Data;
using GarnoNex;
using PCData;
using System;
namespace DashBoard
{
    public class csCatTotals
    {
        /// <summary>
        /// Until FromDate is set, the range starts 114 days before today, formatted in the same
        /// en-US form that the FromDate property produces.
        /// </summary>
        private string sFromDate = System.DateTime.Today.AddDays(-114).ToString("MM/dd/yyyy HH:mm", new System.Globalization.CultureInfo("en-US"));
        /// <summary>
        /// Defaults to today at 00:00, since DateTime.Today carries no time of day.
        /// </summary>
        private string sToDate = System.DateTime.Today.ToString("MM/dd/yyyy HH:mm", new System.Globalization.CultureInfo("en-US"));

        private long lngInvoice_ID = 0;
        private DataTable dtReportOut;
        private string sErrorReturn = "";


        //PROPERTIES

        public long Invoice_ID
        {
            get { return this.lngInvoice_ID; }
            set { this.lngInvoice_ID = value; }
        }

        public DataTable ReportOut
        {
            get { return this.dtReportOut; }
            set { this.dtReportOut = value; }
        }

        public string ErrorReturn
        {
            get { return this.sErrorReturn; }
            set { this.sErrorReturn = value; }
        }

        public string FromDate
        {
            set
            {
                string sValue = value;
                System.Globalization.CultureInfo c = new System.Globalization.CultureInfo("en-US");
                // Input is read in the machine's current culture but stored in en-US form, so
                // under a day-first culture the day and month swap places; unparsable text makes
                // DateTime.Parse throw and leaves the stored value unchanged.
                DateTime dtReporting = DateTime.Parse(sValue, System.Globalization.CultureInfo.CurrentCulture);
                this.sFromDate = dtReporting.ToString("MM/dd/yyyy HH:mm", c);
            }
        }

        public string ToDate
        {
            set
            {
                string sValue = value;
                System.Globalization.CultureInfo c = new System.Globalization.CultureInfo("en-US");
                // Same conversion as FromDate: current-culture input, en-US output.
                DateTime dtReporting = DateTime.Parse(sValue, System.Globalization.CultureInfo.CurrentCulture);
                this.sToDate = dtReporting.ToString("MM/dd/yyyy HH:mm", c);
            }
        }



        //END PROPERTIES
        public void DashCategoryReport()
        {
            string sSQL;
            csGlobal Global = new csGlobal();
            csData DashTotals = new csData();
            sSQL = "sp_Dashboard_Products_Category_Totals '" + sFromDate + "', '" + sToDate + "'";
            // Cleared before the call so that an empty ErrorReturn afterwards means this run
            // succeeded.
            this.sErrorReturn = "";
            DashTotals.ConnVistaDB = Global.Conn;
            DashTotals.SQL = sSQL;
            DashTotals.FillDataTableVistaDB();
            if (DashTotals.ErrorReturn == "")
            {
                this.dtReportOut = DashTotals.DataOut;
            }
            else
            {
                // On failure ReportOut is not cleared, so it still holds the table from any
                // earlier successful run.
                this.ErrorReturn = DashTotals.ErrorReturn;
            }
            DashTotals = null;
        }

        public void DashCategoryReportProfit()
        {
            string sSQL;
            csGlobal Global = new csGlobal();
            csData DashTotals = new csData();
            sSQL = "sp_Dashboard_Products_Category_Totals_Profit '" + sFromDate + "', '" + sToDate + "'";
            this.sErrorReturn = "";
            DashTotals.ConnVistaDB = Global.Conn;
            DashTotals.SQL = sSQL;
            DashTotals.FillDataTableVistaDB();
            if (DashTotals.ErrorReturn == "")
            {
                this.dtReportOut = DashTotals.DataOut;
            }
            else
            {
                this.ErrorReturn = DashTotals.ErrorReturn;
            }
            DashTotals = null;
        }

        public void DashCategoryReportSalesByDay()
        {
            string sSQL;
            csGlobal Global = new csGlobal();
            csData DashTotals = new csData();
            sSQL = "sp_Dashboard_Products_Category_Totals_By_Day '" + sFromDate + "', '" + sToDate + "'";
            this.sErrorReturn = "";
            DashTotals.ConnVistaDB = Global.Conn;
            DashTotals.SQL = sSQL;
            DashTotals.FillDataTableVistaDB();
            if (DashTotals.ErrorReturn == "")
            {
                this.dtReportOut = DashTotals.DataOut;
                // Saves the table with its schema to a fixed file under the common application
                // data folder, replacing any earlier copy; if this write throws, the exception
                // leaves the method after ReportOut has already been set.
                dtReportOut.WriteXml(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + @"\EvraTix\Data\LineGraph.xml", System.Data.XmlWriteMode.WriteSchema);
            }
            else
            {
                this.ErrorReturn = DashTotals.ErrorReturn;
            }
            DashTotals = null;
        }
    }
}
