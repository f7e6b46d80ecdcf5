/*
 * Computes a quote's money totals from item sums in the database and from settings. Setting
 * Quote_ID loads the settings and reads the items sum and the two tax bases through a stored
 * procedure. It then works out both taxes, the subtotal and the total, and copies the total into
 * BalanceDue. Shipping, Tax_Rate and Tax_Rate2 are read during that setter, so they must be set
 * first. Changing them later recalculates nothing, and read failures leave a message in
 * ErrorReturn.
 */
using System;
using System.Data;
using GarnoNex;
using PCData;
using Settings;

namespace Quotes
{
    public class csCalcQuote
    {
        #region   --- Class Globals ---   
        private csSettings cSettings;
        private DataTable dtItems = null;
        private DataTable dtItemsSubTotals = null;
        private string sErrorReturn = "";

        private long lngQuote_ID = 0;
        private decimal decSubTotal = 0;
        private decimal decShipping = 0;
        private decimal decTax = 0;
        private decimal decTax2 = 0;
        private decimal decBalanceDue = 0;
        private decimal decTotal = 0;
        /// <summary>
        /// Rates are percentages, so 7 means 7%; CalcTax divides them by 100.
        /// </summary>
        private double dblTax_Rate = 0;
        private double dblTax_Rate2 = 0;
        /// <summary>
        /// Sums read from the first result row: decItemsTotal becomes the subtotal, while
        /// decItemsTaxSum and decItemsTaxSum2 are the bases that Tax_Rate and Tax_Rate2 are applied
        /// to.
        /// </summary>
        private decimal decItemsTotal = 0;
        private decimal decItemsTaxSum = 0;
        private decimal decItemsTaxSum2 = 0;
        #endregion

        #region   === Public handles ===
        public DataTable Items
        {
            get {return dtItems; }
            set {dtItems = value; }
        }

        public string ErrorReturn
        {
            get {return sErrorReturn ; }
            set {sErrorReturn = value; }
        }

        public Int64 Quote_ID
        {
            get {return lngQuote_ID ; }
            set {lngQuote_ID = value;
                // Settings are reloaded on every assignment so CalcTax sees the current
                // shipping-tax flags; cSettings is only created here, and CalcTax depends on it.
                cSettings = new csSettings();
                cSettings.SelectSettings();
                //************************************
                //Get items subtotal, Tax and Tax2
                SelectQuoteItemsSubTotals();
                //Calculate the Tax and Tax2
                CalcTax();
                //Calculate the Quote's SubTotal
                CalcSubTotals();
                //Calculate the Quote's total
                CalcTotal();
                // The balance starts equal to the total; nothing in this class deducts from it.
                decBalanceDue = decTotal;
            }
        }

        public decimal SubTotal
        {
            get {return decSubTotal ; }
            set {decSubTotal = value; }
        }

        public decimal Shipping
        {
            get {return decShipping ; }
            set {decShipping = value; }
        }

        public decimal Tax
        {
            get {return decTax ; }
            set {decTax = value; }
        }

        public decimal Tax2
        {
            get {return decTax2 ; }
            set {decTax2 = value; }
        }

        public decimal BalanceDue
        {
            get {return decBalanceDue ; }
            set {decBalanceDue = value; }
        }

        public decimal Total
        {
            get {return decTotal ; }
            set {decTotal = value; }
        }

        public double Tax_Rate
        {
            get {return dblTax_Rate ; }
            set {dblTax_Rate = value; }
        }

        public double Tax_Rate2
        {
            get {return dblTax_Rate2 ; }
            set {dblTax_Rate2 = value; }
        }
        #endregion

        private void SelectQuoteItemsSubTotals()
        {

            //Get items subtotal, Tax and Tax2
            string strSQL;

            // Quote_ID is a number, so appending it adds only digits and a sign to the procedure
            // call.
            strSQL = "sp_Quote_QuoteItems_Totals " + Quote_ID;

            csGlobal oGlobal = new csGlobal();
            csData oData = new csData();
            DataRow dr = null;

            oData.ConnVistaDB = oGlobal.Conn;
            oData.SQL = strSQL;
            oData.FillDataTableVistaDB();

            if (oData.ErrorReturn == "")
            {
                dtItemsSubTotals = oData.DataOut;
                // The sums are reset only on a successful read; after a failed read the previous
                // sums stay and the later calculations run on them.
                decItemsTotal = 0;
                decItemsTaxSum = 0;
                decItemsTaxSum2 = 0;
                // With no rows all three sums stay zero, so the subtotal is zero.
                if (dtItemsSubTotals.Rows.Count > 0)
                {
                    dr = dtItemsSubTotals.Rows[0] ;
                    // A blank value means no items were summed, and that sum then stays at
                    // zero.
                    if (dr["ItemsTotal"].ToString() != "")
                    {
                        decItemsTotal = Convert.ToDecimal(dr["ItemsTotal"].ToString());  
                    }
                    if (dr["ItemsTotalTax1"].ToString() != "")
                    {
                        decItemsTaxSum = Convert.ToDecimal(dr["ItemsTotalTax1"].ToString());
                    }
                    if (dr["ItemsTotalTax2"].ToString() != "")
                    {
                        decItemsTaxSum2 = Convert.ToDecimal(dr["ItemsTotalTax2"].ToString());
                    }

                }
            }
            else
            {
                // ErrorReturn keeps the data layer's message; nothing in this class clears it on a
                // later success.
                ErrorReturn = oData.ErrorReturn;
            }

            oData = null;
        }

        private void CalcTax()
        {
            //************************************
            //Calc Tax
            if (cSettings.Tax_shipping == true)
            {
                // Example: tax base 123.45, shipping 10, rate 7 and the flag on gives 133.45 *
                // 0.07 = 9.3415, rounded below to 9.34; with the flag off it is 123.45 * 0.07 =
                // 8.6415, so 8.64.
                decTax = (decItemsTaxSum + decShipping) * Convert.ToDecimal(dblTax_Rate / 100);
            }
            else
            {
                decTax = decItemsTaxSum * Convert.ToDecimal(dblTax_Rate / 100);
            }
            //************************************

            //************************************
            //Calc Tax2
            if (cSettings.Tax_Shipping_Tax2 == true)
            {
                decTax2 = (decItemsTaxSum2 + decShipping) * Convert.ToDecimal(dblTax_Rate2 / 100);
            }
            else
            {
                decTax2 = (decItemsTaxSum2) * Convert.ToDecimal(dblTax_Rate2 / 100);
            }
            //************************************

            
            //Format Tax and Tax2 to two decimal places
            decTax = Convert.ToDecimal(String.Format("{0:0.00}", decTax));
            // Both taxes are rounded to two places through a formatted string before CalcTotal
            // uses them, so the total adds already-rounded amounts.
            decTax2 = Convert.ToDecimal(String.Format("{0:0.00}", decTax2));
        }

        private void CalcSubTotals()
        {
            // The subtotal is the raw items sum; shipping and the taxes are added only in
            // CalcTotal.
            decSubTotal = decItemsTotal;
        } 

        private void CalcTotal()
        {
            // Example: subtotal 150, shipping 10, Tax 8.64 and Tax2 0 give a total of 168.64.
            decTotal = decSubTotal + decShipping + decTax + decTax2;
        }

    }
}
