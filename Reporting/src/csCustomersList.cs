using System;
using System.Data;
using System.Windows.Forms;
using GarnoNex;
using PCData;


namespace Reporting
{
    /// <summary>
    /// Runs the customer stored queries. The last result stays in ReportOut and is also saved as
    /// XML for the report layouts.
    /// </summary>
    public class csCustomersList
    {
        private DataTable dtReportOut;
        private string sErrorReturn = "";

        /// <summary>
        /// Gets and sets Customer List report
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
        /// Fill customer list report
        /// </summary>
        public void CustomerList()
        {
            string Path = "";
            string sSQL = "sp_Reports_Customers_All";
            csGlobal gbl = new csGlobal();
            csData cDs = new csData();

            cDs.ConnVistaDB = gbl.Conn;
            cDs.SQL = sSQL;
            cDs.FillDataTableVistaDB();

            ErrorReturn = "";

            // An empty ErrorReturn from the data layer means the fill succeeded. On failure
            // ReportOut keeps whatever table it held before.
            if (cDs.ErrorReturn == "")
            {
                //Fill data table and write out to XML format
                dtReportOut = cDs.DataOut;
                // CommonApplicationData is shared by every user of the machine, so all users read
                // the same report file.
                Path = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData);
                Path += @"\EvraTix\Data\Customer_List.xml";

                // WriteXml replaces any existing file and throws if the EvraTix\Data folder
                // does not exist.
                dtReportOut.WriteXml(Path);
            }
            else
            {
                ErrorReturn = cDs.ErrorReturn;
            }

            cDs = null;
        }

        /// <summary>
        /// Fill customers balance report
        /// </summary>
        public void CustomersBalance()
        {
            string Path = "";
            string sSQL = "sp_Reports_Customers_Balance";
            csGlobal gbl = new csGlobal();
            csData cDs = new csData();

            cDs.ConnVistaDB = gbl.Conn;
            cDs.SQL = sSQL;
            cDs.FillDataTableVistaDB();

            ErrorReturn = "";

            // Same success check as CustomerList; only the stored query differs.
            if (cDs.ErrorReturn == "")
            {
                //Fill data table and write out to XML format
                dtReportOut = cDs.DataOut;
                Path = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData);
                Path += @"\EvraTix\Data\Customer_List.xml";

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
