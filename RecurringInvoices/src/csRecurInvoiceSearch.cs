/*
 * Runs three stored-procedure searches over recurring invoices: those currently due, all of them,
 * and all for one customer. Each result is kept in its own table behind a read-only property. A
 * search replaces only its own table, and only on success. On failure that table keeps its
 * previous contents (or null if never filled), and ErrorReturn receives the message.
 */
using System;

using System.Data;
using PCData;
using GarnoNex;

namespace RecurringInvoices
{
    public class csRecurInvoiceSearch
    {
        private long lngCustomer_ID;

        private String sErrorReturn = "";

        private DataTable dtRecurSearchDue;
        private DataTable dtRecurSearchAll;
        private DataTable dtRecurSearchAllCustomer;

        /// <summary>
        /// This property is write-only. Set it before SearchRecurAllCustomer, which otherwise
        /// queries customer 0.
        /// </summary>
        public long Customer_ID
        {
            set { lngCustomer_ID = value; }
        }
        public DataTable RecurDueResults
        {
            get { return dtRecurSearchDue; }
        }
        public DataTable RecurAllResults
        {
            get { return dtRecurSearchAll; }
        }
        public DataTable RecurAllCustomerResults
        {
            get { return dtRecurSearchAllCustomer; }
        }
        /// <summary>
        /// There is no setter and no reset, so once a search fails, the text stays even after later
        /// successful searches.
        /// </summary>
        public string ErrorReturn
        {
            get { return sErrorReturn; }
        }

        public void SearchRecurDue()
        {
            String strSql = "sp_RecurringInvoices_CurrentlyDue";

            csGlobal cGlobal = new csGlobal();
            csData cData = new csData();

            cData.ConnVistaDB = cGlobal.Conn;
            cData.SQL = strSql;
            cData.FillDataTableVistaDB();

            if (cData.ErrorReturn == "")
            {
                dtRecurSearchDue = cData.DataOut; 
            }
            else
            {
                // Each failure overwrites any earlier message. The text is followed by a space and
                // the connection value from csGlobal.
                sErrorReturn = cData.ErrorReturn + " " + cGlobal.Conn;
            }

            cData = null;

        }

        public void SearchRecurAll()
        {
            String strSql = "sp_RecurringInvoices_AllSearch";

            csGlobal cGlobal = new csGlobal();
            csData cData = new csData();

            cData.ConnVistaDB = cGlobal.Conn;
            cData.SQL = strSql;
            cData.FillDataTableVistaDB();

            if (cData.ErrorReturn == "")
            {
                dtRecurSearchAll = cData.DataOut; 
            }
            else
            {
                sErrorReturn = cData.ErrorReturn + " " + cGlobal.Conn;
            }

            cData = null;

        }

        public void SearchRecurAllCustomer()
        {
            // The numeric ID is appended directly as the procedure's argument.
            String strSql = "sp_RecurringInvoices_AllSearch_Customer " + lngCustomer_ID;

            csGlobal cGlobal = new csGlobal();
            csData cData = new csData();

            cData.ConnVistaDB = cGlobal.Conn;
            cData.SQL = strSql;
            cData.FillDataTableVistaDB();

            if (cData.ErrorReturn == "")
            {
                dtRecurSearchAllCustomer = cData.DataOut; 
            }
            else
            {
                sErrorReturn = cData.ErrorReturn + " " + cGlobal.Conn;
            }

            cData = null;

        }
    }
}
