/*
 * Loads invoice lists from the database into two tables exposed as CustInvOut and CustInvDropOut.
 * SelectAllCustomerInvoices filters by CustomerID, which must be set first.
 * SelectAllCustomerInvoicesDrop takes no argument and ignores CustomerID. Each method creates its
 * own csData on the connection from csGlobal, and the two loads are independent of each other.
 */
using System.Data;
using GarnoNex;
using PCData;

namespace Invoices
{
    public class csInvCustomers
    {
        #region "Structures And Variables"

        private System.Data.DataTable dtCustInvOut;
        private System.Data.DataTable dtCustInvDropOut;       

        private string sErrorReturn = "";

        private long lCustomerID;

        #endregion

        #region "Properties"

        public System.Data.DataTable CustInvOut
        {
            get { return dtCustInvOut; }
            set { dtCustInvOut = value; }
        }

        public System.Data.DataTable CustInvDropOut
        {
            get { return dtCustInvDropOut; }
            set { dtCustInvDropOut = value; }
        }

        public string ErrorReturn
        {
            get { return sErrorReturn; }
            set { sErrorReturn = value; }
        }

        public long CustomerID
        {
            get
            {
                return lCustomerID;
            }
            set
            {
                lCustomerID = value;
            }
        }

        #endregion

        #region "Methods"

        public void SelectAllCustomerInvoices()
        {
            // An unset CustomerID is sent as 0.
            string strSql = "sp_Customers_Invoices " + lCustomerID ;

            //Initialize the globals class
            csGlobal cGlobal = new csGlobal();

            //Initialize the data class
            csData cData = new csData();

            //Initialize the class
            cData.ConnVistaDB = cGlobal.Conn;
            cData.SQL = strSql;

            //Load values
            cData.FillDataTableVistaDB();

            // On failure the table keeps whatever it held before, null if it was never loaded.
            if (cData.ErrorReturn == "")
            {
                //Load return datatable
                dtCustInvOut = cData.DataOut;
            }

            // Only failures write ErrorReturn and nothing clears it, so after a failure a later
            // success still leaves the old message.
            if (cData.ErrorReturn != "")
            {
                ErrorReturn = cData.ErrorReturn;
            }
        }

        public void SelectAllCustomerInvoicesDrop()
        {
            // The procedure is called with no argument; the trailing space adds nothing.
            string strSql = "sp_Customers_Select_Invoice_Drop_All ";

            //Initialize the globals class
            csGlobal cGlobal = new csGlobal();

            //Initialize the data class
            csData cData = new csData();

            //Initialize the class
            cData.ConnVistaDB = cGlobal.Conn;
            cData.SQL = strSql;

            //Load values
            cData.FillDataTableVistaDB();

            if (cData.ErrorReturn == "")
            {
                //Load return datatable
                dtCustInvDropOut = cData.DataOut;
            }

            if (cData.ErrorReturn != "")
            {
                ErrorReturn = cData.ErrorReturn;
            }

        }

        #endregion
    }
}
