/*
 * Works with recurring invoice numbering through the shared database connection. It checks whether
 * a procedure reports zero for a given ID and number, reads the next number from
 * tblRecurringNumber, and increments it with a stored procedure. Each call creates a fresh csData,
 * runs one statement and copies any failure message into ErrorReturn. ErrorReturn is never cleared
 * here, so a caller must reset it to tell new errors from old ones.
 */
using System;

using System.Data;
using PCData;
using GarnoNex;

namespace RecurringInvoices
{
    public class csCheckRecNumber
    {
        private String sErrorReturn = "";

        private DataTable dtDataOut;

        private long lngNextRecNumber;
        private long lngRecInvoice_ID;

        private String strRecInvoice_Number = "";

        private Boolean bRecInvoiceOk;

        public DataTable DataOut
        {
            get { return dtDataOut; }
            set { dtDataOut = value; }
        }
        public String ErrorReturn
        {
            get { return sErrorReturn; }
            set { sErrorReturn = value; }
        }
        public long Next_Recurring_Number
        {
            get { return lngNextRecNumber; }
            set { lngNextRecNumber= value; }
        }
        public long Rec_Invoice_ID
        {
            get { return lngRecInvoice_ID; }
            set { lngRecInvoice_ID = value; }
        }
        public string Rec_Invoice_Number
        {
            get { return strRecInvoice_Number; }
            set { strRecInvoice_Number = value; }
        }
        public Boolean RecInvoiceOK
        {
            // Each read runs the check query again, so Rec_Invoice_ID and Rec_Invoice_Number must
            // be set first.
            get { CheckRecInvoiceNumber();  return bRecInvoiceOk; }
        }
        private void CheckRecInvoiceNumber()
        {
            // Doubling single quotes keeps any quote in the number inside the SQL string literal.
            // A null number is sent as an empty string.
            String strNumber = strRecInvoice_Number == null ? "" : strRecInvoice_Number.Replace("'", "''");
            String strSql = "sp_RecurringInvoice_Check_Number " +
                                lngRecInvoice_ID + ", '" + strNumber + "'";

            csGlobal cGlobal = new csGlobal();
            csData cData = new csData();
            DataRow dr = null;

            // This is reset first, so an error, an empty result or any first-row value other than
            // "0" all leave the answer false.
            bRecInvoiceOk = false;

            cData.ConnVistaDB = cGlobal.Conn;
            cData.SQL = strSql;
            cData.FillDataTableVistaDB();

            if (cData.ErrorReturn == "")
            {
                dtDataOut = cData.DataOut;
                if (dtDataOut.Rows.Count != 0)
                {
                    dr = dtDataOut.Rows[0];
                    if (dr["Column_1"].ToString() == "0")
                    {
                        bRecInvoiceOk = true;
                    }
                }
            }
            else
            {
                ErrorReturn = cData.ErrorReturn;
            }
            cData = null;
        }
        public void IncrementRecInvoiceNumber()
        {
                // The procedure's output is not read; only a failure message is kept.
                String strSql = "sp_RecurringInvoice_Number_Increment";

                csGlobal cGlobal = new csGlobal();
                csData cData = new csData();

                cData.ConnVistaDB = cGlobal.Conn;
                cData.SQL = strSql;
                cData.FillDataTableVistaDB();

                if (cData.ErrorReturn != "")
                {
                    ErrorReturn = cData.ErrorReturn;
                }
                cData = null;
        }
        public void GetNextRecurringNumber()
        {
            String strSql = "Select Top 1 * From tblRecurringNumber";

            csGlobal cGlobal = new csGlobal();
            csData cData = new csData();
            DataRow dr = null;

            cData.ConnVistaDB = cGlobal.Conn;
            cData.SQL = strSql;
            cData.FillDataTableVistaDB();

            if (cData.ErrorReturn == "")
            {
                dtDataOut = cData.DataOut;
                // With no row, the previous Next_Recurring_Number stays. An empty or non-numeric
                // first column makes Convert.ToInt64 throw.
                if (dtDataOut.Rows.Count != 0)
                {
                    dr = dtDataOut.Rows[0];
                    lngNextRecNumber = Convert.ToInt64(dr[0].ToString());
                }
            }
            else
            {
                ErrorReturn = cData.ErrorReturn;
            }
            cData = null;
        }
    }
}
