/*
 * Runs a stored query for one quote's totals, keeps the returned table in Dataout, and copies the
 * Retail, Cost and Profit columns of its first row into decimal properties. Set Quote_ID before
 * calling SelectInvoiceProfit. On a data-layer error only ErrorReturn is set, and the three
 * figures keep their earlier values.
 */
using System;
using System.Data;
using GarnoNex;
using PCData;

namespace QuoteItems
{
    public class csQuoteProfit
    {
        public DataTable Dataout
        {
            get { return dtDataOut; }
            set { dtDataOut = value; }
        }

        public string ErrorReturn
        {
            get { return sErrorReturn; }
            set { sErrorReturn = value; }
        }

        public long Quote_ID
        {
            get { return lngQuote_ID; }
            set { lngQuote_ID = value; }
        }

        public decimal Retail
        {
            get { return decRetail; }
            set { decRetail = value; }
        }

        public decimal Profit
        {
            get { return decProfit; }
            set { decProfit = value; }
        }

        public decimal Cost
        {
            get { return decCost; }
            set { decCost = value; }
        }

        // Methods
        public void SelectInvoiceProfit()
        {
            // Quote_ID is appended as the query's only argument, so 42 gives "sp_QuoteItems_Profit
            // 42"; it defaults to 0.
            string strSQL = "sp_QuoteItems_Profit " + lngQuote_ID;

            csGlobal oGlobal = new csGlobal();
            csData oData = new csData();

            oData.ConnVistaDB = oGlobal.Conn;
            oData.SQL = strSQL;
            oData.FillDataTableVistaDB();

            // An empty error string from the data layer is the only success test.
            if (oData.ErrorReturn == "")
            {
                dtDataOut = oData.DataOut;
                // With no rows, Dataout still holds the empty table, but the figures stay as they
                // were (0 on a new object).
                if (dtDataOut.Rows.Count != 0)
                {
                    DataRow row = dtDataOut.Rows[0];
                    // A DBNull column turns into "" through ToString, so that figure is skipped
                    // rather than reset to 0. Convert.ToDecimal parses the text in the current
                    // culture.
                    if (row["Retail"].ToString() != "")
                    {
                        Retail = Convert.ToDecimal(row["Retail"].ToString());
                    }
                    if (row["Cost"].ToString() != "")
                    {
                        Cost = Convert.ToDecimal(row["Cost"].ToString());
                    }
                    if (row["Profit"].ToString() != "")
                    {
                        Profit = Convert.ToDecimal(row["Profit"].ToString());
                    }
                }
            }
            else
            {
                ErrorReturn = oData.ErrorReturn;
            }
            oData = null;
        }
        

        // Variable Declarations
        private DataTable dtDataOut;
        private long lngQuote_ID;
        private decimal decRetail;
        private decimal decCost;
        private decimal decProfit;

        // Error return string
        private string sErrorReturn = "";

    }
}
