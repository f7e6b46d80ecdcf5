/*
 * Runs a stored-procedure query for one quote ID, keeps the returned table in ReportOut and saves
 * it, with its schema, as an XML file under the common application data folder. Set Quote_ID
 * before calling SelectQuoteReport, then check ErrorReturn, which receives the query's error text
 * instead of anything being written.
 */
using System;
using System.Data;
using GarnoNex;
using PCData;

namespace QuoteReports
{
    public class csQuoteDataSet
    {

        private Int64 lngQuote_ID;
        private System.Data.DataTable dtReportOut;
        /// <summary>
        /// Empty means no error has been recorded.
        /// </summary>
        private string sErrorReturn = "";

        public csQuoteDataSet()
        {
        }


        #region Procedures and Functions

        public Int64 Quote_ID
        {
            get { return lngQuote_ID; }
            set { lngQuote_ID = value; }
        }

        public System.Data.DataTable ReportOut
        {
            get { return dtReportOut; }
            set { dtReportOut = value; }
        }

        public string ErrorReturn
        {
            get { return sErrorReturn; }
            set { sErrorReturn = value; }
        }

        // ---------------------------------------------------------------------------
        // ---------------------------------------------------------------------------
        // This function will select the quote report data and write it to the report file
        // ---------------------------------------------------------------------------

        public void SelectQuoteReport()
        {
            string sDestination = "";
            // The ID is appended as a number, so Quote_ID 42 gives the command text
            // "sp_Quote_Select_Print 42".
            string sSQL = "sp_Quote_Select_Print " + Quote_ID;
            csGlobal clsGlobal = new csGlobal();
            csData clsData = new csData();

            clsData.ConnVistaDB = clsGlobal.Conn;
            clsData.SQL = sSQL;
            clsData.FillDataTableVistaDB();

            // An empty error string is taken as success; on failure ReportOut keeps whatever value
            // it held before.
            if (clsData.ErrorReturn == "")
            {
                dtReportOut = clsData.DataOut;

                // Write the report out to the report file so it can be queried
                // ------------------------------------------------------------
                sDestination += System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData);
                sDestination += "\\EvraTix\\Data\\QuoteReport.xml";

                // Including the schema lets the file be read back with its column types intact.
                dtReportOut.WriteXml(sDestination, System.Data.XmlWriteMode.WriteSchema);
            }
            else
                ErrorReturn = clsData.ErrorReturn;

            clsData = null;

        }    // End of SelectQuoteReport
        #endregion
    }  }
