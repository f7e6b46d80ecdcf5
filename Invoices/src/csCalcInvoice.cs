/*
 * Works out an invoice's tax, subtotal, total and balance due from sums held in the database.
 * Setting Invoice_ID drives the whole calculation. It reloads the settings and runs one stored
 * procedure for the item sums and one for the payment total. It then computes tax, subtotal, total
 * and balance in that order, each step reading fields the earlier ones wrote. Shipping, Tax_Rate
 * and Tax_Rate2 are not loaded here, so they must be set before Invoice_ID, or their current
 * values (zero by default) are used.
 */
using System;
using System.Data;
using GarnoNex;
using PCData;
using Settings;

namespace Invoices
{
    public class csCalcInvoice
    {
        #region "Structures and Variables"

        /// <summary>
        /// Created afresh and loaded by each Invoice_ID set; CalcTax reads its three flags, so this
        /// must be in place before any calculation step runs.
        /// </summary>
        private csSettings cSettings;

        private DataTable dtItems;
        private DataTable dtItemsSubTotals;
        private DataTable dtPaymentTotals;

        private long lngInvoice_ID;

        private decimal decPayments;
        private decimal decSubTotal;
        /// <summary>
        /// An input only: nothing in this class loads it, yet CalcTax may add it to the tax bases
        /// and CalcTotal adds it to the total.
        /// </summary>
        private decimal decShipping;
        private decimal decTax;
        private decimal decTax2;
        /// <summary>
        /// Total minus payments, negative when payments exceed the total; e.g. a total of 124.24
        /// with 130 paid gives -5.76.
        /// </summary>
        private decimal decBalanceDue;
        private decimal decTotal;

        /// <summary>
        /// Percentages, not fractions: CalcTax divides by 100, so 8 means 8 percent.
        /// </summary>
        private double dblTax_Rate;
        private double dblTax_Rate2;

        /// <summary>
        /// Item sums are cleared on each successful load and only set when the query returns a
        /// non-empty value.
        /// </summary>
        private decimal decItemsTotal;
        private decimal decItemsTaxSum;
        private decimal decItemsTaxSum2;

        private string sErrorReturn = "";

        #endregion

        #region "Properties"

        public DataTable Items
        {
            get { return dtItems; }
            set { dtItems = value; }
        }

        public string ErrorReturn
        {
            get { return sErrorReturn; }
            set { sErrorReturn = value; }
        }

        public long Invoice_ID
        {
            get
            {
                return lngInvoice_ID;
            }
            set
            {
                lngInvoice_ID = value;

                cSettings = new csSettings();

                cSettings.SelectSettings();

                this.SelectInvoiceItemsSubTotals();
                this.SelectInvoicePaymentTotals();

                // CalcTax must run before CalcTotal, which adds the rounded taxes; CalcSubTotals
                // only copies the items total and could run anywhere after the item load.
                this.CalcTax();
                this.CalcSubTotals();
                this.CalcTotal();

                // If either query failed, ErrorReturn is set but the figures are still computed
                // from whatever sums the fields held before.
                decBalanceDue = decTotal - decPayments;
            }
        }
        public decimal Payments
        {
            get { return decPayments; }
            set { decPayments = value; }
        }
        public decimal SubTotal
        {
            get { return decSubTotal; }
            set { decSubTotal = value; }
        }
        public decimal Shipping
        {
            get { return decShipping; }
            set { decShipping = value; }
        }
        public decimal Tax
        {
            get { return decTax; }
            set { decTax = value; }
        }
        public decimal Tax2
        {
            get { return decTax2; }
            set { decTax2 = value; }
        }
        public decimal BalanceDue
        {
            get { return decBalanceDue; }
            set { decBalanceDue = value; }
        }
        public decimal Total
        {
            get { return decTotal; }
            set { decTotal = value; }
        }

        public double Tax_Rate
        {
            get { return dblTax_Rate; }
            set { dblTax_Rate = value; }
        }
        public double Tax_Rate2
        {
            get { return dblTax_Rate2; }
            set { dblTax_Rate2 = value; }
        }

        #endregion

        #region "Methods"

        private void SelectInvoiceItemsSubTotals()
        {
            // The numeric id is appended as the procedure's single argument, e.g.
            // "sp_Invoice_InvoiceItems_Totals 42".
            string strSql = "sp_Invoice_InvoiceItems_Totals " + this.Invoice_ID;

            //Initialize the globals class
            csGlobal cGlobal = new csGlobal();

            //Initialize the data class
            csData cData = new csData();

            //Declare datarow
            DataRow drItem = null;

            //Initialize the class
            cData.ConnVistaDB = cGlobal.Conn;
            cData.SQL = strSql;

            //Load values
            cData.FillDataTableVistaDB();

            // csData signals success with an empty ErrorReturn; on failure the item sums keep
            // their previous values.
            if (cData.ErrorReturn == "")
            {
                //Load return datatable
                dtItemsSubTotals = cData.DataOut;

                decItemsTotal = 0;
                decItemsTaxSum = 0;
                decItemsTaxSum2 = 0;

                if (dtItemsSubTotals.Rows.Count != 0)
                {
                    //Set datarow
                    drItem = dtItemsSubTotals.Rows[0];

                    // A NULL column gives an empty string, e.g. an invoice with no items, and the
                    // field then stays zero.
                    if (drItem["ItemsTotal"].ToString() != "")
                    {
                        decItemsTotal = Convert.ToDecimal(drItem["ItemsTotal"].ToString());
                    }
                    if (drItem["ItemsTotalTax1"].ToString() != "")
                    {
                        decItemsTaxSum = Convert.ToDecimal(drItem["ItemsTotalTax1"].ToString());
                    }
                    if (drItem["ItemsTotalTax2"].ToString() != "")
                    {
                        decItemsTaxSum2 = Convert.ToDecimal(drItem["ItemsTotalTax2"].ToString());
                    }
                }
            }
            else
            {
                // ErrorReturn is only written on failure and never cleared here, so a message from
                // an earlier load persists.
                ErrorReturn = cData.ErrorReturn;
            }

            cData = null;
        }

        private void SelectInvoicePaymentTotals()
        {
            string strSql = "sp_Invoice_Payments_Total " + this.Invoice_ID;

            //Initialize the globals class
            csGlobal cGlobal = new csGlobal();

            //Initialize the data class
            csData cData = new csData();

            //Declare datarow
            DataRow drItem = null;

            //Initialize the class
            cData.ConnVistaDB = cGlobal.Conn;
            cData.SQL = strSql;

            //Load values
            cData.FillDataTableVistaDB();

            if (cData.ErrorReturn == "")
            {
                //Load return datatable
                dtPaymentTotals = cData.DataOut;

                // Reset first so that a NULL sum, which reads as empty text when an invoice has no
                // payments, leaves zero rather than a previous invoice's payments.
                decPayments = 0;

                if (dtPaymentTotals.Rows.Count != 0)
                {
                    //Set datarow
                    drItem = dtPaymentTotals.Rows[0];

                    if (drItem["PaymentTotal"].ToString() != "")
                    {
                        decPayments = Convert.ToDecimal(drItem["PaymentTotal"].ToString());
                    }
                }
                else
                {
                    decPayments = 0;
                }
            }
            else
            {
                ErrorReturn = cData.ErrorReturn;
            }

            cData = null;
        }

        private void CalcTax()
        {
            //Tax (1)
            if (cSettings.Tax_shipping == true)
            {
                // Example: tax sum 100, shipping 10 and rate 8 give (100 + 10) * 0.08 = 8.80; with
                // shipping untaxed it would be 8.00.
                decTax = (decItemsTaxSum + decShipping) * Convert.ToDecimal((dblTax_Rate / 100));
            }
            else
            {
                decTax = decItemsTaxSum * Convert.ToDecimal(dblTax_Rate / 100);
            }

            //Tax (2)
            if (cSettings.Tax_Shipping_Tax2 == true)
            {
                decTax2 = (decItemsTaxSum2 + decShipping) * Convert.ToDecimal(dblTax_Rate2 / 100);
            }
            else
            {
                decTax2 = decItemsTaxSum2 * Convert.ToDecimal(dblTax_Rate2 / 100);
            }
           
            //Tax (2) when applied after tax (1)
            if (cSettings.Apply_Tax2_Tax1 == true)
            {
                // When compounding is on, this replaces the result above. The tax 2 base becomes
                // its item sum plus the unrounded tax 1, and shipping is left out even if
                // Tax_Shipping_Tax2 is set; e.g. (100 + 8.80) * 0.05 = 5.44.
                decTax2 = (decItemsTaxSum2 + decTax) * Convert.ToDecimal(dblTax_Rate2 / 100);
            }

            //Format, rounding
            decTax = Convert.ToDecimal(string.Format("{0:0.00}", decTax));
            // Formatting with "0.00" and parsing back rounds each tax to two decimal places before
            // CalcTotal adds them.
            decTax2 = Convert.ToDecimal(string.Format("{0:0.00}", decTax2));
        }

        private void CalcSubTotals()
        {
            // The subtotal is the full ItemsTotal, while the taxes use the separate ItemsTotalTax1
            // and ItemsTotalTax2 sums as their bases.
            decSubTotal = decItemsTotal;
        }

        private void CalcTotal()
        {
            // Example: subtotal 100, shipping 10, tax 8.80 and tax 2 of 5.44 give 124.24.
            decTotal = decSubTotal + decShipping + decTax + decTax2;
        }

        #endregion
    }
}
