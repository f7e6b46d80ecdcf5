/*
 * Builds a Top-N invoice query from write-only search settings, runs it through csData, and
 * exposes either the rows or an error text. Callers set Records, SearchBy, SearchOperator,
 * SearchText and the status flags, then call SearchInvoice. SearchInvoice reads the private
 * ReturnInvoiceSearch property to assemble the SQL. On success the rows land in InvoiceResults;
 * otherwise the message from csData lands in ErrorReturn.
 */
using System;
using System.Data;
using GarnoNex;
using PCData;

namespace Invoices
{
    public class csInvoiceSearch
    {
        #region Properties

        #region StatusProperties
        public bool Paid
        {
            set
            {
                bPaid = value;
            }
        }

        public bool Pending
        {
            set
            {
                bPending = value;
            }
        }

        public bool Voided
        {
            set
            {
                bVoided = value;
            }
        }
        #endregion

        public string Records
        {
            set
            {
                sRecords = value;
            }
        }
        public string SearchBy
        {
            set
            {
                sSearchBy = value;
            }
        }
        public string SearchOperator
        {
            set
            {
                sSearchOperator = value;
            }
        }
        public string SearchText
        {
            set
            {
                sSearchText = value;
            }
        }
        public DataTable InvoiceResults
        {
            get
            {
               return dtInvoiceSearch;
            }
        }
        public string ErrorReturn
        {
            get
            {
                return sErrorReturn;
            }
        }
        #endregion

        private DataTable dtInvoiceSearch;
        private string sErrorReturn = "";
        /// <summary>
        /// Row cap kept as text; "All" and non-numeric values are turned into a number only when
        /// the query is built.
        /// </summary>
        private string sRecords = "25";
        private string sSearchBy = "Customer_Name";
        /// <summary>
        /// Template placed after the column name; &lt;value&gt; is replaced by the search text with
        /// single quotes doubled, so O'Brien becomes Like '%O''Brien%'.
        /// </summary>
        private string sSearchOperator = " Like '%<value>%'";
        private string sSearchText = "";

        /// <summary>
        /// Status flags; with none set there is no status filter, and each set flag adds its status
        /// to one OR group.
        /// </summary>
        private bool bPaid;
        private bool bPending;
        private bool bVoided;

        #region Private Properties
        
        private string ReturnInvoiceSearch
        {
            get
            {
                // "All" is swapped for a very large number so Top still gets a count; this goes
                // through the Records setter, so the field stays changed for later searches.
                if (sRecords == "All")
                {
                    Records = "1000000000";
                }

                long lRecords;
                // Anything that is not a whole number falls back to 25 rows.
                if (!long.TryParse(sRecords, out lRecords))
                {
                    Records = "25";
                }

                string sSQL = "";
                sSQL = sSQL + "Select Top " + sRecords;
                sSQL = sSQL + "    Invoice_ID ";
                sSQL = sSQL + "    , Customer_ID ";
                // Adds a constant False column named Selected to each returned row.
                sSQL = sSQL + "    , False as [Selected] ";
                sSQL = sSQL + "    , Invoice_Date as [Invoice Date] ";
                sSQL = sSQL + "    , Invoice_Number as [Invoice #] ";
                sSQL = sSQL + "    , Status ";
                sSQL = sSQL + "    , Customer_Number as [Customer #] ";
                sSQL = sSQL + "    , Customer_Name as [Customer Name] ";
                sSQL = sSQL + "    , Total ";
                sSQL = sSQL + "    , Total - BalanceDue as [Payments] ";
                sSQL = sSQL + "    , BalanceDue as [Balance] ";
                sSQL = sSQL + "    , Pay_By as [Date Due] ";
                sSQL = sSQL + "    , Emailed_On as [Emailed On] ";
                sSQL = sSQL + "    , Printed_On as [Printed On] ";
                sSQL = sSQL + "From tblInvoices ";
                sSQL = sSQL + "WHERE " + sSearchBy.ToString() + sSearchOperator.Replace("<value>", (sSearchText ?? "").Replace("'", "''"));

                // The first chosen status opens the parenthesis and later ones join with Or, e.g.
                // Paid and Voided give And (Status = 'Paid' Or Status = 'Void').
                if (bPaid)
                {
                    sSQL = sSQL + " And (Status = 'Paid'";
                }

                if (bPending)
                {
                    if (sSQL.Contains("And (Status ="))
                    {
                        sSQL = sSQL + " Or Status = 'Pending'";
                    }
                    else
                    {
                        sSQL = sSQL + " And (Status = 'Pending'";
                    }
                }

                if (bVoided)
                {
                    if (sSQL.Contains("And (Status ="))
                    {
                        sSQL = sSQL + " Or Status = 'Void'";
                    }
                    else
                    {
                        sSQL = sSQL + " And (Status = 'Void'";
                    }
                }

                // Closes the group only when one was opened, so the parentheses stay balanced.
                if (bPaid || bPending || bVoided)
                {
                    sSQL = sSQL + ")";
                }

                // Newest invoice numbers come first, so Top keeps the highest-numbered invoices.
                sSQL = sSQL + " ORDER BY Invoice_Number Desc";

                return sSQL;
            }
        }
        #endregion
        #region Public Methods

        /// <summary>
        /// Runs the built query on the connection from csGlobal and fills a table through csData.
        /// On failure it stores the error and leaves InvoiceResults as it was, which is null before
        /// any successful search.
        /// </summary>
        public void SearchInvoice()
        {

            string sSQL = ReturnInvoiceSearch;
            csGlobal GlobalClass = new csGlobal();
            csData Data = new csData();

            Data.ConnVistaDB = GlobalClass.Conn;
            Data.SQL = sSQL;
            Data.FillDataTableVistaDB();

            if (Data.ErrorReturn == "")
            {
                dtInvoiceSearch = Data.DataOut;
            }
            else
            {
                sErrorReturn = Data.ErrorReturn;
            }
            Data = null;
        }
        #endregion
    }
}
