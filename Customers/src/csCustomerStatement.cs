/*
 * Loads statement data for one customer by running stored-procedure commands, then saves each
 * result with its schema as an XML file under the common application data folder. Each of the
 * three methods builds its command from a procedure name followed by Customer_ID and hands it to a
 * csData object that uses the connection from csGlobal. On success the method keeps the result and
 * writes the file; on failure it copies the message into ErrorReturn. Customer_ID must be set
 * before any of them is called.
 */
using System;
using System.Data;
using System.Windows.Forms;
using PCData;
using GarnoNex;

namespace Customers
{
    public class csCustomerStatement
    {
        private long lngCustomer_ID;
        private string sErrorReturn = "";
        private DataTable dtReportOut;
        private DataSet dsReportOut;

        public long Customer_ID
        {
            get { return lngCustomer_ID; }
            set { lngCustomer_ID = value; }
        }

        public DataTable ReportOut
        {
            get { return dtReportOut; }
            set { dtReportOut = value; }
        }

        public string ErrorReturn
        {
             get { return sErrorReturn; }
            set { sErrorReturn = value; }
        }

        public void SelectCustomerStatement()
        {
            string msReportFileName = "";
            string msSQL = "";
            // The id is appended after a space as the procedure's argument, so Customer_ID 42
            // gives sp_Customers_Statement 42.
            msSQL = "sp_Customers_Statement " + Customer_ID;

            csGlobal oGlobal = new csGlobal();
            csData oData = new csData();
            oData.ConnVistaDB = oGlobal.Conn;
            
            oData.SQL = msSQL;
            oData.FillDataTableVistaDB();
            if (oData.ErrorReturn == "")
            {
                dtReportOut = oData.DataOut;

                msReportFileName = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData);
                msReportFileName = msReportFileName + "\\EvraTix\\Data\\CustomerStatement.xml";
                // Writing the schema alongside the rows keeps column types in the file, and each
                // successful call replaces the file.
                dtReportOut.WriteXml(msReportFileName, System.Data.XmlWriteMode.WriteSchema);
            }
            else
            {
                ErrorReturn = oData.ErrorReturn;
            }
            oData = null;
        }

        public void SelectCustomerStatementItems()
        {
            string msReportFileName = "";
            string msSQL = "";
            msSQL = "sp_Customers_Statement_With_Items " + Customer_ID;

            csGlobal oGlobal = new csGlobal();
            csData oData = new csData();
            oData.ConnVistaDB = oGlobal.Conn;

            oData.SQL = msSQL;
            // This variant fills a data set, which can hold several tables. The result is kept in
            // the private data set and written to the same file name that SelectCustomerStatement
            // uses, and ReportOut is left unchanged.
            oData.FillDataSetVistaDB();
            if (oData.ErrorReturn == "")
            {
                dsReportOut = oData.DataSetOut;

                msReportFileName = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData);
                msReportFileName = msReportFileName + "\\EvraTix\\Data\\CustomerStatement.xml";
                dsReportOut.WriteXml(msReportFileName, System.Data.XmlWriteMode.WriteSchema);
            }
            else
            {
                ErrorReturn = oData.ErrorReturn;
            }
            oData = null;
        }
        public void SelectCustomerStatementAll()
        {
            string msReportFileName = "";
            string msSQL = "";
            msSQL = "sp_Customers_Statement_All " + Customer_ID;

            csGlobal oGlobal = new csGlobal();
            csData oData = new csData();
            oData.ConnVistaDB = oGlobal.Conn;
            
            oData.SQL = msSQL;
            oData.FillDataTableVistaDB();
            if (oData.ErrorReturn == "")
            {
                dtReportOut = oData.DataOut;

                msReportFileName = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData);
                // This result goes to its own file name, separate from the one shared by the other
                // two methods.
                msReportFileName = msReportFileName + "\\EvraTix\\Data\\CustomerStatementAll.xml";
                dtReportOut.WriteXml(msReportFileName, System.Data.XmlWriteMode.WriteSchema);
            }
            else
            {
                ErrorReturn = oData.ErrorReturn;
            }
            oData = null;
        }
    }
}
