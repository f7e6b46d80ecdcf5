/*
 * Computes the totals of one recurring invoice. Assigning Rec_Invoice_ID loads the settings, reads
 * the item sums from a stored procedure, then derives both taxes, the subtotal and the grand total
 * into fields that the properties read back. Shipping, Tax_Rate and Tax_Rate2 are inputs to that
 * calculation, so they must be set before the ID. Setting them afterwards changes nothing until
 * the ID is assigned again.
 */
using System;
using System.Data;

using PCData;
using GarnoNex;
using Settings;

namespace RecurringInvoices
{
    public class csCalcRecInvoice
    {
        private csSettings cSettings;

        private DataTable dtItems;
        public DataTable Items
        {
            get { return dtItems; }
            set { dtItems = value; }
        }

        private DataTable dtItemsSubTotals;

        private long lngRec_Invoice_ID;


        private String sErrorReturn = "";
        public string ErrorReturn
        {
            get { return sErrorReturn; }
            set { sErrorReturn = value; }
        }
        public long Rec_Invoice_ID
        {
            get { return lngRec_Invoice_ID; }
            set 
            { 
                // Each assignment reloads the settings and reruns the whole chain. CalcTotal reads
                // the tax and subtotal fields, so it has to run last.
                lngRec_Invoice_ID = value;
                cSettings = new csSettings();
                cSettings.SelectSettings();
                SelectRecInvoiceItemsSubTotals();
                CalcTax();
                CalcSubTotals();
                CalcTotal();
            }
        }
        private decimal decSubTotal;
        public decimal SubTotal
        {
            get { return decSubTotal; }
            set { decSubTotal = value; }
        }
        private decimal decShipping;
        public decimal Shipping
        {
            get { return decShipping; }
            set { decShipping = value; }
        }
        private decimal decTax;
        public decimal Tax
        {
            get { return decTax; }
            set { decTax = value; }
        }
        private decimal decTax2;
        public decimal Tax2
        {
            get { return decTax2; }
            set { decTax2 = value; }
        }
        private decimal decTotal;
        public decimal Total
        {
            get { return decTotal; }
            set { decTotal = value; }
        }
        private double dblTax_Rate;
        public double Tax_Rate
        {
            get { return dblTax_Rate; }
            set { dblTax_Rate = value; }
        }
        private double dblTax_Rate2;
        public double Tax_Rate2
        {
            get { return dblTax_Rate2; }
            set { dblTax_Rate2 = value; }
        }

        /// <summary>
        /// The item sums come from the first row of the totals procedure: the total of all items,
        /// and the taxable bases for the first and second tax.
        /// </summary>
        private decimal decItemsTotal;
        private decimal decItemsTaxSum;
        private decimal decItemsTaxSum2;


 
        private void SelectRecInvoiceItemsSubTotals() 
        {
            String strSql = "sp_RecurringInvoice_InvoiceItems_Totals " + this.Rec_Invoice_ID;
            csGlobal cGlobal = new csGlobal();
            csData cData = new csData();
            DataRow dr = null;

            cData.ConnVistaDB = cGlobal.Conn;
            cData.SQL = strSql;
            cData.FillDataTableVistaDB();

            // If the query fails, the item sums keep their previous values and the later steps
            // still compute with them.
            if (cData.ErrorReturn == "")
            {
                dtItemsSubTotals = cData.DataOut;
                // With no row or an empty column, the item sums stay at zero.
                decItemsTotal = 0;
                decItemsTaxSum = 0;
                decItemsTaxSum2 = 0;
                if (dtItemsSubTotals.Rows.Count != 0)
                {
                    dr = dtItemsSubTotals.Rows[0];

                    // DBNull gives an empty string from ToString, so this test also skips null
                    // columns. Any other non-numeric text makes Convert.ToDecimal throw.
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
                ErrorReturn = cData.ErrorReturn;
            }
            cData = null;
        }

        private void CalcTax()
        {
            // Without Use_Taxable_Total, both taxes skip calculation and keep their current values
            // (zero on a new object) before rounding.
            if (cSettings.Use_Taxable_Total)
            {
                if (cSettings.Tax_shipping == true)
                {
                    decTax = (decItemsTaxSum + decShipping) * Convert.ToDecimal(dblTax_Rate / 100);
                }
                else
                {
                    decTax = (decItemsTaxSum) * Convert.ToDecimal(dblTax_Rate / 100);
                }

                if (cSettings.Tax_Shipping_Tax2)
                {
                    decTax2 = (decItemsTaxSum2 + decShipping) * Convert.ToDecimal(dblTax_Rate2 / 100);
                }
                else
                {
                    decTax2 = (decItemsTaxSum2) * Convert.ToDecimal(dblTax_Rate2 / 100);
                }

                // This replaces the Tax2 just computed, so Tax_Shipping_Tax2 has no effect when
                // both flags are on. The base is the first taxable sum plus the unrounded first
                // tax. Example: taxable 100, taxed shipping 10, rates 8 and 5 give Tax = 110 ×
                // 0.08 = 8.80 and Tax2 = (100 + 8.80) × 0.05 = 5.44.
                if (cSettings.Apply_Tax2_Tax1)
                {
                    decTax2 = (decItemsTaxSum + decTax) * Convert.ToDecimal(dblTax_Rate2 / 100);
                }
            }

            // Both taxes are rounded to two decimals by formatting and parsing back in the current
            // culture, before they enter the total.
            decTax = Convert.ToDecimal(String.Format("{0:0.00}", decTax));
            decTax2 = Convert.ToDecimal(String.Format("{0:0.00}", decTax2));
        }

        private void CalcSubTotals()
        {
            decSubTotal =  decItemsTotal;
        }
        private void CalcTotal()
        {
            // Example: subtotal 150, shipping 10 and taxes 8.80 and 5.44 give 174.24.
            decTotal = decSubTotal + decShipping + decTax + decTax2;
        }
    }
}
