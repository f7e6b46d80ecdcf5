/*
 * Loads the sales and purchase history for one product by Product_ID, plus its sales totals,
 * through csData on the csGlobal connection. SelectProductSalesHistory fills Products and, only
 * when that succeeds, calls SelectProfitProfit. SelectProfitProfit runs the totals procedure on
 * its own csData and csGlobal, puts the totals table in Dataout and copies its first row into
 * Retail, Cost and Profit. SelectProductPuchaseHistory fills the same Products table, so the last
 * successful history call decides what Products holds. Unlike csProducts, these methods keep cData
 * and cConn after use.
 */
using System;
using System.Data;

using GarnoNex;
using PCData;

namespace Products
{
    public class csProductsHistory
    {
        #region Class Objects
            private csGlobal cConn = new csGlobal();
            private csData cData = new csData();
        #endregion

        #region Class Variables

            private string sErrorReturn = "";

            /// <summary>
            /// Shared by both history methods; each successful call replaces it.
            /// </summary>
            DataTable dtProducts;
            DataTable dtDataOut;

            decimal decRetail;
            decimal decCost;
            decimal decProfit;
            
            long lngProduct_ID;

        #endregion

        #region Gets and Sets

            public DataTable Products
            {
                get { return dtProducts; }
                set { dtProducts = value; }
            }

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

            public long Product_ID
            {
                get { return lngProduct_ID; }
                set { lngProduct_ID = value; }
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
      
        #endregion

        #region User Methods

            public void SelectProductSalesHistory()
            {
                string strSelect = "";

                // The ID is appended as text after the procedure name, giving for example
                // sp_Product_Sales_History 42.
                strSelect = "sp_Product_Sales_History " + Product_ID;

                if (cData == null)
                {
                    cConn = new csGlobal();
                    cData = new csData();
                }

                cData.ConnVistaDB = cConn.Conn;
                cData.SQL = strSelect;
                cData.FillDataTableVistaDB();

                if (cData.ErrorReturn == "")
                {
                    dtProducts = cData.DataOut;
                    // Totals are loaded only after a successful history load; a failed load leaves
                    // Retail, Cost and Profit as they were.
                    SelectProfitProfit();
                }
                else
                {
                    ErrorReturn = cData.ErrorReturn;
                }
            }

            public void SelectProfitProfit()
            {
                string strSelect = "";

                strSelect = "sp_Product_Sales_History_Total " + Product_ID;

                // Uses its own helpers, so cData and whatever it holds from the history query stay
                // untouched.
                csGlobal cConn2 = new csGlobal();
                csData cData2 = new csData();
                DataRow dr = null;

                cData2.ConnVistaDB = cConn2.Conn;
                cData2.SQL = strSelect;
                cData2.FillDataTableVistaDB();

                if (cData2.ErrorReturn == "")
                {
                    dtDataOut = cData2.DataOut;
                    // Only the first row counts, and its Total column feeds Retail; empty values,
                    // as DBNull gives, leave the matching property unchanged.
                    if (dtDataOut.Rows.Count > 0)
                    {
                        dr = dtDataOut.Rows[0];

                        if (dr["Total"].ToString() != "")
                            Retail = Convert.ToDecimal(dr["Total"].ToString());
                        if (dr["Cost"].ToString() != "")
                            Cost = Convert.ToDecimal(dr["Cost"].ToString());
                        if (dr["Profit"].ToString() != "")
                            Profit = Convert.ToDecimal(dr["Profit"].ToString());
                    }
                }
                else
                {
                    // The totals error replaces any earlier text in ErrorReturn.
                    ErrorReturn = cData2.ErrorReturn;
                }
                cData2 = null;
            }

            public void SelectProductPuchaseHistory()
            {
                string strSelect = "";

                strSelect = "sp_Product_Purchase_History " + Product_ID;

                if (cData == null)
                {
                    cConn = new csGlobal();
                    cData = new csData();
                }

                cData.ConnVistaDB = cConn.Conn;
                cData.SQL = strSelect;
                cData.FillDataTableVistaDB();

                if (cData.ErrorReturn == "")
                {
                    // Overwrites any sales history table loaded before.
                    dtProducts = cData.DataOut;
                }
                else
                {
                    ErrorReturn = cData.ErrorReturn;
                }
            }

        #endregion
    }
}
