using System;
using System.Data;
using System.Windows.Forms;
using GarnoNex;
using PCData;


namespace Reporting
{
    /// <summary>
    /// Runs the product list query with no parameters and saves the result as XML.
    /// </summary>
    public class csProductList
    {
        private DataTable dtReportOut;
        private string sErrorReturn = "";

        /// <summary>
        /// Gets and sets Product List report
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
        /// Fill Product list report
        /// </summary>
        public void ProductList()
        {
            string Path = "";
            string sSQL = "sp_Report_Products_List";
            csGlobal gbl = new csGlobal();
            csData cDs = new csData();

            cDs.ConnVistaDB = gbl.Conn;
            cDs.SQL = sSQL;
            cDs.FillDataTableVistaDB();

            ErrorReturn = "";

            // An empty ErrorReturn means success. On failure ReportOut and the XML file are left
            // as they were.
            if (cDs.ErrorReturn == "")
            {
                //Fill data table and write out to XML format
                dtReportOut = cDs.DataOut;
                Path = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData);
                Path += @"\EvraTix\Data\Product_List.xml";

                // Overwrites any earlier Product_List.xml.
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
