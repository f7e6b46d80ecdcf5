/*
 * Builds and runs a filtered quote list query. Callers set the property values, then call
 * SearchQuote, then read QuoteResults or ErrorReturn. ReturnQuoteSearch turns the fields into one
 * SQL string with a row limit, a WHERE test on one column, an optional status group and a fixed
 * order by newest quote number. SearchQuote runs that string through PCData.csData on the
 * connection from GarnoNex.csGlobal. Reading ReturnQuoteSearch also rewrites sRecords, so it
 * changes state as well as returning text.
 */
using System;
using System.Data;


namespace Quotes
{
    public class csQuoteSearch
    {
        #region Member Variables

        /// <summary>
        /// Starts empty and is set only when the data layer reports an error. A later successful
        /// SearchQuote does not clear it, so it keeps the last failure.
        /// </summary>
        private string sErrorReturn = "";
        /// <summary>
        /// Text placed straight after "Select Top". "All" and non-numeric text are replaced with
        /// numbers while the query is built.
        /// </summary>
        private string sRecords = "25";

        /// <summary>
        /// Null until the first successful SearchQuote. A failed search leaves the previous table
        /// in place.
        /// </summary>
        private DataTable dtQuoteSearch;
        private bool bIsRSDirector;

        private string sSearchBy = "Customer_Name";

        /// <summary>
        /// Template whose "&lt;value&gt;" marker is replaced by the escaped search text. With the
        /// default, search text "Smith" gives "Customer_Name Like '%Smith%'".
        /// </summary>
        private string sSearchOperator = " Like '%<value>%'";

        private string sSearchText = "";
        /// <summary>
        /// bPaid, bPending and bVoided each add one Status value to a single OR group. When all
        /// three are false, no status filter is applied.
        /// </summary>
        private bool bPaid;

        private bool bPending;

        private bool bVoided;
        #endregion

        #region Public Properties


        public bool IsRSDirector
        {
            set
            {
                bIsRSDirector = value;
            }
        }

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

        /// <summary>
        /// Accepts "All" or a whole number. Anything else falls back to 25 when the query is built.
        /// </summary>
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

        /// <summary>
        /// Must contain "&lt;value&gt;" for SearchText to reach the query. Without the marker, the
        /// operator text is used as it stands.
        /// </summary>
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

        public DataTable QuoteResults
        {
            get
            {
                return dtQuoteSearch;
            }
        }

        public string ErrorReturn
        {
            get
            {
                return sErrorReturn;
            }
        }

        /// <summary>
        /// Writes through the Records setter, so after one read sRecords already holds the
        /// normalised limit.
        /// </summary>
        private string ReturnQuoteSearch
        {
            get
            {
                // "All" becomes a numeric limit, so the TryParse check below succeeds for it.
                if (sRecords == "All")
                {
                    Records = "1000000000";
                }

                long lngRecords;
                // A limit that does not parse as a long is reset. For example, "abc" becomes "Top
                // 25".
                if (!long.TryParse(sRecords, out lngRecords))
                {
                    Records = "25";
                }

                string strSearch = "";
                strSearch = strSearch + "Select Top " + sRecords;
                strSearch = strSearch + "    Quote_ID ";
                strSearch = strSearch + "    , Customer_ID ";
                // Adds a constant Selected column that is false on every returned row.
                strSearch = strSearch + "    , False as [Selected] ";
                strSearch = strSearch + "    , Quote_Date as [Quote Date] ";
                strSearch = strSearch + "    , Quote_Number as [Quote #] ";
                strSearch = strSearch + "    , Status ";
                strSearch = strSearch + "    , Customer_Number as [Customer #] ";
                strSearch = strSearch + "    , Customer_Name as [Customer Name] ";
                strSearch = strSearch + "    , Total ";
                strSearch = strSearch + "    , Pay_By as [Date Expires] ";
                strSearch = strSearch + "    , Emailed_On as [Emailed On] ";
                strSearch = strSearch + "    , Printed_On as [Printed On] ";
                strSearch = strSearch + "From tblQuotes ";
                // Single quotes in the search text are doubled, so "O'Brien" becomes "O''Brien".
                // Null text counts as empty, so the default operator becomes Like '%%'. sSearchBy
                // is inserted without change.
                strSearch = strSearch + "WHERE " + sSearchBy.ToString() + sSearchOperator.Replace("<value>", (sSearchText ?? "").Replace("'", "''"));

                // The first set flag opens "And (" and later ones add "Or". For example, Paid plus
                // Voided gives " And (Status = 'Posted' Or Status = 'Void')".
                if (bPaid == true)
                {
                    strSearch = strSearch + " And (Status = 'Posted'";
                }

                if (bPending == true)
                {
                    if (bPaid == true)
                    {
                        strSearch = strSearch + " Or Status = 'Pending'";
                    }
                    else
                    {
                        strSearch = strSearch + " And (Status = 'Pending'";
                    }
                }

                if (bVoided == true)
                {
                    if (bPaid == true || bPending == true)
                    {
                        strSearch = strSearch + " Or Status = 'Void'";
                    }
                    else
                    {
                        strSearch = strSearch + " And (Status = 'Void'";
                    }
                }

                // Closes the parenthesis only when one of the three flags opened it.
                if (bPaid == true || bPending == true || bVoided == true)
                {
                    strSearch = strSearch + ")";
                }

                strSearch = strSearch + " ORDER BY Quote_Number Desc";

                // Only bracketed aliases change: [Quote Date] becomes [Estimate Date] and [Quote
                // #] becomes [Estimate #]. Quote_Number in ORDER BY has no bracket and is left as
                // it is.
                if (bIsRSDirector == true)
                {
                    strSearch = strSearch.Replace("[Quote", "[Estimate");
                }

                return strSearch;

            }

        }

        #endregion

        #region Member Functions

        public void SearchQuote()
        {

            string sCommand = ReturnQuoteSearch;

            GarnoNex.csGlobal cGlobal = new GarnoNex.csGlobal();
            PCData.csData cData;
            cData = new PCData.csData();
            cData.ConnVistaDB = cGlobal.Conn;
            cData.SQL = sCommand;
            cData.FillDataTableVistaDB();
            // An empty ErrorReturn from the data layer means the fill succeeded.
            if (cData.ErrorReturn == "")
            {
                dtQuoteSearch = cData.DataOut;
            }
            else
            {
                sErrorReturn = cData.ErrorReturn;
            }
            cData = null;
        }

        #endregion


    }
}
