/*
 * Asks the database whether an invoice number is acceptable for a given invoice id, and advances
 * the invoice number counter. Set Invoice_ID and Invoice_Number, then read InvoiceOK, which runs
 * the check query on every read and exposes its raw result through DataOut. IncrementInvoiceNumber
 * runs a separate procedure whose result is discarded, so only ErrorReturn shows whether it
 * worked.
 */
using System;
using System.Data;
using GarnoNex;
using PCData;

namespace Invoices
{
    public class csCheckInvNumber
    {
        #region "Structures And Variables"

        private System.Data.DataTable dtDataOut;

        private string sErrorReturn = "";

        private long lngInvoice_ID;

        private string strInvoice_Number = "";

        private bool bInvoiceOk;

        #endregion

        #region "Properties"

        public System.Data.DataTable DataOut
        {
            get { return dtDataOut; }
            set { dtDataOut = value; }
        }

        public string ErrorReturn
        {
            get { return sErrorReturn; }
            set { sErrorReturn = value; }
        }

        public long Invoice_ID
        {
            get { return lngInvoice_ID; }
            set { lngInvoice_ID = value; }
        }

        public string Invoice_Number
        {
            get { return strInvoice_Number; }
            set { strInvoice_Number = value; }
        }

        public bool InvoiceOK
        {
            get
            {
                // Each read re-queries the database, so read it once and keep the value.
                this.CheckInvoiceNumber();

                return bInvoiceOk;
            }
        }
        #endregion

        #region "Methods"

        private void CheckInvoiceNumber()
        {
            //if return value is 0, it is ok, if not ok return 1
            string strSql = "sp_Invoice_Check_Number " + lngInvoice_ID + ", '" + (strInvoice_Number ?? "").Replace("'", "''") + "'";

            //Initialize the globals class
            csGlobal cGlobal = new csGlobal();

            //Initialize the data class
            csData cData = new csData();

            //Declare datarow
            DataRow drItem = null;

            // Starting false means a failed query, an empty result or any other value reads as not
            // OK.
            bInvoiceOk = false;

            //Initialize the class
            cData.ConnVistaDB = cGlobal.Conn;
            cData.SQL = strSql;

            //Load values
            cData.FillDataTableVistaDB();

            if (cData.ErrorReturn == "")
            {
                //Load return datatable
                dtDataOut = cData.DataOut;

                if (dtDataOut.Rows.Count != 0)
                {
                    //Set datarow
                    drItem = dtDataOut.Rows[0];

                    // The comparison is on text, so only a first-row value that prints exactly as
                    // "0" passes; NULL prints as empty and fails.
                    if (drItem["Column_1"].ToString() == "0")
                    {
                        bInvoiceOk = true;
                    }
                }
            }
            else
            {
                // ErrorReturn is only written on failure and never cleared, so it can hold a
                // message from an earlier call.
                ErrorReturn = cData.ErrorReturn;
            }

            cData = null;
        }

        public void IncrementInvoiceNumber()
        {
            string strSql = "sp_Invoice_Number_Increment";

            //Initialize the globals class
            csGlobal cGlobal = new csGlobal();

            //Initialize the data class
            csData cData = new csData();

            //Initialize the class
            cData.ConnVistaDB = cGlobal.Conn;
            cData.SQL = strSql;

            //Load values
            cData.FillDataTableVistaDB();

            if (cData.ErrorReturn != "")
            {
                ErrorReturn = cData.ErrorReturn;
            }

            cData = null;
        }

        #endregion
    }
}
