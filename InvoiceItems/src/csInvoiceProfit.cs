/*
 * Reads an invoice's retail, cost and profit totals from sp_InvoiceItems_Profit into three decimal
 * properties, keyed by Invoice_ID, and leaves database errors in ErrorReturn.
 */
using System;

namespace InvoiceItems
{
    public class csInvoiceProfit
    {
        #region Class Level Declarations

        private string sErrorReturn = "";
        private System.Data.DataTable dtDataOut;
        private long lngInvoice_ID;

        #endregion

        #region Instance Variables
        
        // DataOut
        public System.Data.DataTable Dataout
        {
            set { dtDataOut = value; }
            get { return dtDataOut; }
        }

        //
        // ErrorReturn
        //
        public string ErrorReturn
        {
            set { sErrorReturn = value; }
            get { return sErrorReturn; }
        }

        //
        // Invoice_ID
        //
        public long Invoice_ID
        {
            set { lngInvoice_ID = value; }
            get { return lngInvoice_ID; }
        }

        // Retail
        private decimal decRetail;
        public decimal Retail
        {
            set { decRetail = value; }
            get { return decRetail; }
        }

        // Profit
        private decimal decProfit;
        public decimal Profit
        {
            set { decProfit = value; }
            get { return decProfit; }
        }

        // Cost
        private decimal decCost;
        public decimal Cost
        {
            set { decCost = value; }
            get { return decCost; }
        }


        #endregion


        #region Command

        //
        //  Select Command
        //
        public void SelectInvoiceProfit()
        {
            // Invoice_ID is appended as plain text and is the only input, so it must be set before
            // the call.
            string strSQL = "sp_InvoiceItems_Profit " + lngInvoice_ID;


            GarnoNex.csGlobal clsGlobal = new GarnoNex.csGlobal();
            PCData.csData clsData = new PCData.csData();
            System.Data.DataRow myRow = null;

            clsData.ConnVistaDB = clsGlobal.Conn;
            clsData.SQL = strSQL;
            clsData.FillDataTableVistaDB();

            if (clsData.ErrorReturn == "")
            {
                dtDataOut = clsData.DataOut;
                // Only the first row is read. With no rows, the totals keep whatever values they
                // had, which is 0 on a new object.
                if (dtDataOut.Rows.Count != 0)
                {
                    myRow = dtDataOut.Rows[0];

                    // A null column gives an empty string, which leaves that total unchanged
                    // rather than setting it to 0. The three values are read independently of each
                    // other, and none is derived from the others.
                    if (myRow["Retail"].ToString() != "") { this.Retail = Convert.ToDecimal(myRow["Retail"].ToString()); }
                    if (myRow["Cost"].ToString() != "") { this.Cost = Convert.ToDecimal(myRow["Cost"].ToString()); }
                    if (myRow["Profit"].ToString() != "") { this.Profit = Convert.ToDecimal(myRow["Profit"].ToString()); }
                }
            }
            else
            {
                // ErrorReturn is never cleared in this class. On failure, Dataout keeps any table
                // from an earlier call.
                this.ErrorReturn = clsData.ErrorReturn;
            }
            clsData = null;
        }
 
        #endregion
    }

}
