/*
 * Checks whether a quote number is free for a given quote, and advances the stored quote counter,
 * both through stored procedures. Quote_ID and Quote_Number must be set before QuoteOK is read,
 * because each read runs the check again. Query failures are reported through ErrorReturn.
 */
using System;
using System.Data;
using GarnoNex;
using PCData;

namespace Quotes
{
    public class csCheckQuoteNumber
    {
        #region   --- Class Globals ---
            DataTable dtDataOut;
            private string sErrorReturn = "";

            private long lngQuote_ID = 0;
            private string strQuote_Number = "";
            /// <summary>
            /// Starts false and is only ever set to true, so once a check passes, later reads of
            /// QuoteOK on the same instance return true.
            /// </summary>
            private bool bQuoteOk = false;
        #endregion

        #region   === Public handles ===
        public DataTable DataOut
        {
            get {return dtDataOut ; }
            set {dtDataOut = value ; }
        }

        public string ErrorReturn
        {
            get {return sErrorReturn ; }
            set {sErrorReturn = value; }
        }

        public Int64 Quote_ID
        {
            get {return lngQuote_ID ; }
            set {lngQuote_ID = value; }
        }

        public string Quote_Number
        {
            get {return strQuote_Number ; }
            set {strQuote_Number = value; }
        }

        public bool QuoteOK
        {
            get 
            {
                //Check and see if Quote Exists
                CheckQuoteNumber();
                //Return result
                return bQuoteOk;
            }
        }
        #endregion

        private void CheckQuoteNumber() 
        {
            //Check if Quote number already exists, returns 0 if it doesn't
            string strSQL = "sp_Quote_Check_Number " + Quote_ID + ", '" + (Quote_Number ?? "").Replace("'", "''") + "'";

            csGlobal oGlobal = new csGlobal();
            csData oData = new csData();
            DataRow dr = null;

            oData.ConnVistaDB = oGlobal.Conn;
            oData.SQL = strSQL;
            oData.FillDataTableVistaDB();
            
            if (oData.ErrorReturn == "")
            {
                dtDataOut = oData.DataOut;
                if (dtDataOut.Rows.Count > 0)
                {
                    dr = dtDataOut.Rows[0] ;
                    // The procedure returns 0 in its first column when the number is not already
                    // taken. Any other value, no row, or a failed query leaves bQuoteOk as it was.
                    if (dr["Column_1"].ToString() == "0")
                    {
                        bQuoteOk = true;
                    }
                }
            }
            else
            {
                ErrorReturn = oData.ErrorReturn;
            }

            oData = null;
            return;
        }

        public void IncrementQuoteNumber() 
        {
            //Increment Quote # by 1
            string strSQL = "sp_Quote_Number_Increment";

            csGlobal oGlobal = new csGlobal();
            csData oData = new csData();

            oData.ConnVistaDB = oGlobal.Conn;
            oData.SQL = strSQL;
            // The procedure's result rows are not read; only an error message is kept.
            oData.FillDataTableVistaDB();
            
            if (oData.ErrorReturn != "")
            {
                ErrorReturn = oData.ErrorReturn;
            }

            oData = null;
            return;
        }
    }
}
