/*
 * Builds and runs a vendor lookup query against tblVendors. Callers set Records, SearchBy,
 * SearchOperator and SearchText, then call SearchVendors, which reads ReturnVendorSearch and
 * stores the rows in DataOut or the message in ErrorReturn.
 */
using System;
using System.Windows.Forms;
using System.Data;
using PCData;
using GarnoNex;

namespace Vendors
{
    public class csVendorSearch
    {
        private string sErrorReturn = "";
        private DataTable dtDataOut;

        public csVendorSearch()
        {
        }

        private string sRecords = "25";
        private string sSearchBy = "Company_Name";
        /// <summary>
        /// Template whose &lt;value&gt; marker is replaced by the search text; the default gives a
        /// contains match.
        /// </summary>
        private string sSearchOperator = " Like '%<value>%'";
        private string sSearchText = "";

        public string Records
        {
            set { sRecords = value; }
        }
        
        public string SearchBy
        {
            set { sSearchBy = value; }
        }

        public string SearchOperator
        {
            set { sSearchOperator = value; }
        }

        public string SearchText
        {
            set { sSearchText = value; }
        }

        public DataTable DataOut
        {
            get { return dtDataOut; }
        }

        public string ErrorReturn
        {
            get { return sErrorReturn; }
        }
        private string ReturnVendorSearch
        {
            get
            {
                // "All" becomes a large Top count through the setter, so sRecords stays
                // "1000000000" for later searches.
                if (sRecords == "All")
                {
                    Records = "1000000000";
                };
                string SQL = "";
                SQL = SQL + "Select Top " + sRecords;
                SQL = SQL + "    Vendor_ID "; ;
                // Adds a constant false Selected column to each returned row.
                SQL = SQL + "    , False as [Selected] "; ;
                SQL = SQL + "    , Acct_Number as [Account Number] ";
                SQL = SQL + "    , Company_Name as [Company Name] ";
                SQL = SQL + "    , Contact_Name as [Contact Name] ";
                SQL = SQL + "    , Phone as [Phone] ";
                SQL = SQL + "    , Fax as [Fax] ";
                SQL = SQL + "    , email as [Email] ";
                SQL = SQL + "From tblVendors ";
                // Single quotes in the text are doubled and null becomes empty; e.g. O'Neil with
                // the defaults gives "WHERE Company_Name Like '%O''Neil%'". SearchBy and the
                // operator are inserted as given.
                SQL = SQL + "WHERE " + sSearchBy.ToString() + sSearchOperator.Replace("<value>", (sSearchText ?? "").Replace("'", "''"));
                SQL = SQL + " ORDER BY Company_Name";
                return SQL;
            }
        }
        public void SearchVendors()
        {
            String sSPName = ReturnVendorSearch;

            GarnoNex.csGlobal cg = new GarnoNex.csGlobal();
            PCData.csData CoData = new PCData.csData();

            try
            {
                CoData.ConnVistaDB = cg.Conn;
                CoData.SQL = sSPName;
                CoData.FillDataTableVistaDB();
                if (CoData.ErrorReturn == "")
                {
                    dtDataOut = CoData.DataOut;
                }
                else
                    sErrorReturn = CoData.ErrorReturn;
            }
            finally
            {
                CoData = null;
            }
        }

    }
}
