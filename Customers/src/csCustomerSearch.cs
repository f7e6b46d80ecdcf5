/*
 * Builds a customer search query from settings a caller assigns through write-only properties,
 * runs it, and exposes the resulting rows or error text. A caller sets Records, SearchBy,
 * SearchOperator, SearchText and the Active and InActive flags, then calls SearchBuyers.
 * SearchBuyers reads the private query property and passes that SQL to a csData object that uses
 * the connection from csGlobal. Afterwards DataOut holds the table on success, and ErrorReturn
 * holds the message on failure.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Data;
using PCData;
using GarnoNex;

namespace Customers
{
    public class csCustomerSearch
    {
        private string sErrorReturn = "";
        private DataTable dtDataOut;
        public DataTable DataOut
        {
            get { return dtDataOut; }
        }

        public string ErrorReturn
        {
            get { return sErrorReturn; }
        }

        /// <summary>
        /// Row limit placed right after Select Top; the literal "All" is turned into a very large
        /// number when the query is built.
        /// </summary>
        private string sRecords = "25";
        public string Records
        {
            set { sRecords = value; }
        }

        private string sSearchBy = "Contact_Name";
        public string SearchBy
        {
            set { sSearchBy = value; }
        }
        /// <summary>
        /// Operator template appended after the search column, with the &lt;value&gt; marker
        /// replaced by the search text, so the defaults with text ab give Contact_Name Like '%ab%'.
        /// </summary>
        private string sSearchOperator = " Like '%<value>%'";
        public string SearchOperator
        {
            set { sSearchOperator = value; }
        }
        private string sSearchText = "";
        public string SearchText
        {
            set { sSearchText = value; }
        }

        private bool bActive;
        public bool Active
        {
            set { bActive = value; }
        }

        private bool bInActive;
        public bool InActive
        {
            set { bInActive = value; }
        }
        
        /// <summary>
        /// Returns the query for the search
        /// </summary>
        private string ReturnBuyerSearch
        {
            get
            {
                // Assigning through Records changes the stored field, so after one build with
                // "All" the large number remains for later builds.
                if (sRecords == "All")
                {
                    Records = "1000000000";
                }
                string msSQL = "";
                msSQL = "Select Top " + sRecords;
                msSQL = msSQL + "    Customer_ID ";
                msSQL = msSQL + "    , False as [Selected] ";
                msSQL = msSQL + "    , Customer_Number as [Customer Number] ";
                msSQL = msSQL + "    , Customer_Name as [Customer Name] ";
                msSQL = msSQL + "    , Customer_Status as [Status] ";
                msSQL = msSQL + "    , Category_Name as [Category] ";
                msSQL = msSQL + "    , Contact_Phone1 as [Phone] ";
                msSQL = msSQL + "    , Contact_Email as [Email] ";
                msSQL = msSQL + "    , Contact_Name as [Contact Name] ";
                msSQL = msSQL + "From tblCustomers ";
                msSQL = msSQL + "Left Outer Join tblCustomerCategories On tblCustomerCategories.Category_ID = tblCustomers.Category_ID ";
                // Null search text is treated as empty and single quotes are doubled before the
                // text goes into the template, so O'Neil becomes O''Neil; the column name and
                // operator are inserted exactly as set.
                msSQL = msSQL + "WHERE " + sSearchBy + sSearchOperator.Replace("<value>", (sSearchText ?? "").Replace("'", "''"));
                if (bActive)
                {
                    msSQL = msSQL + " And Customer_Status = 'Active'";
                }
                // With neither flag set no status filter is added, and with only InActive set just
                // the InActive filter is appended.
                if (bInActive)
                {
                    // When both flags are set, the Active filter already appended is widened into
                    // an Or of both statuses.
                    if (msSQL.Contains("And Customer_Status ="))
                    {
                        msSQL = msSQL.Replace(" And Customer_Status = 'Active'", " And (Customer_Status = 'Active' Or Customer_Status = 'InActive')");
                    }
                    else
                    {
                        msSQL = msSQL + " And Customer_Status = 'InActive'";
                    }
                }
                msSQL = msSQL + " ORDER BY Customer_Name";
                return msSQL;
            }
        }

        /// <summary>
        /// Get the result of the search
        /// </summary>
        public void SearchBuyers()
        {
            string sSQL = ReturnBuyerSearch;

            csGlobal oGlobal = new csGlobal();
            csData oData = new csData();
            oData.ConnVistaDB = oGlobal.Conn;
            
            oData.SQL = sSQL;
            oData.FillDataTableVistaDB();
            // On failure DataOut keeps whatever it held before, and on success ErrorReturn is not
            // reset to empty.
            if (oData.ErrorReturn == "")
            {
                dtDataOut = oData.DataOut;
            }
            else
            {
                sErrorReturn = oData.ErrorReturn;
            }
            oData = null;
        }
    }
}
