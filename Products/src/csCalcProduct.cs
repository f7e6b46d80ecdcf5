/*
 * Turns a product's cost or price into retail figures using the markup and discount values read
 * from csSettings. GetSettings must run before any Calc getter, because every getter reads the
 * cSettings field and that field stays null until then. Cost and Price are write-only inputs.
 * CalcRetail uses only Cost, while the B, C and D getters use Cost or Price depending on the
 * ProductDiscCalcFrom setting. Every getter rounds its result to two decimal places by formatting
 * it with "####0.00" and parsing it back.
 */
using Settings;

namespace Products
{
    public class csCalcProduct
    {
        #region Public Variables

        /// <summary>
        /// Loaded by GetSettings and null until then.
        /// </summary>
        private Settings.csSettings cSettings;
        private decimal decCost;
        private decimal decPrice;

        public decimal Cost
        {
            set { decCost = value; }
        }

        public decimal Price
        {
            set { decPrice = value; }
        }

        public decimal CalcRetail
        {
            get
            {
                // Stays 0 when the cost falls in none of the five bands, so the getter then
                // returns 0.00. Each band's bounds are inclusive. Bands are tested from 1 to 5 and
                // each match overwrites dec, so a cost in overlapping bands, or on a shared
                // boundary, gets the highest-numbered matching band.
                decimal dec = 0;

                //MarkUp 1
                if (decCost >= cSettings.ProductMarkUp1Low && decCost <= cSettings.ProductMarkUp1High)
                {
                    // Example: cost 10 with ProductMarkUp1Percent 50 gives 10 + 10 * (50 / 100) =
                    // 15.
                    dec = decCost + (decCost * (cSettings.ProductMarkUp1Percent / 100));
                }
                //MarkUp 2
                if (decCost >= cSettings.ProductMarkUp2Low && decCost <= cSettings.ProductMarkUp2High)
                {
                    dec = decCost + (decCost * (cSettings.ProductMarkUp2Percent / 100));
                }
                //MarkUp 3
                if (decCost >= cSettings.ProductMarkUp3Low && decCost <= cSettings.ProductMarkUp3High)
                {
                    dec = decCost + (decCost * (cSettings.ProductMarkUp3Percent / 100));
                }
                //MarkUp 4
                if (decCost >= cSettings.ProductMarkUp4Low && decCost <= cSettings.ProductMarkUp4High)
                {
                    dec = decCost + (decCost * (cSettings.ProductMarkUp4Percent / 100));
                }
                //MarkUp 5
                if (decCost >= cSettings.ProductMarkUp5Low && decCost <= cSettings.ProductMarkUp5High)
                {
                    dec = decCost + (decCost * (cSettings.ProductMarkUp5Percent / 100));
                }

                // Formatting with two decimals rounds the value, so 15.4567 becomes "15.46", and
                // parsing turns that text back into a decimal; both steps use the current culture,
                // so the text parses back to the same number.
                return decimal.Parse(dec.ToString("####0.00"));
            }
        }

        public decimal CalcRetailB
        {
            get
            {
                decimal dec = 0;

                // Any value other than exactly "Mark Up" takes the subtracting branch, and any
                // ProductDiscCalcFrom other than exactly "Cost" bases the figure on Price.
                // Example: Price 20, ProductDiscB 10, neither "Mark Up" nor "Cost" gives 20 - 20 *
                // 0.10 = 18.00.
                if (cSettings.ProductDiscUpDown == "Mark Up")
                {
                    if (cSettings.ProductDiscCalcFrom == "Cost")
                        dec = decCost + (decCost * (cSettings.ProductDiscB / 100));
                    else
                        dec = decPrice + (decPrice * (cSettings.ProductDiscB / 100));
                }
                else
                {
                    if (cSettings.ProductDiscCalcFrom == "Cost")
                        dec = decCost - (decCost * (cSettings.ProductDiscB / 100));
                    else
                        dec = decPrice - (decPrice * (cSettings.ProductDiscB / 100));
                }

                return decimal.Parse(dec.ToString("####0.00"));
            }
        }

        public decimal CalcRetailC
        {
            get
            {
                decimal dec = 0;

                // Same rules as CalcRetailB, using the ProductDiscC percentage.
                if (cSettings.ProductDiscUpDown == "Mark Up")
                {
                    if (cSettings.ProductDiscCalcFrom == "Cost")
                        dec = decCost + (decCost * (cSettings.ProductDiscC / 100));
                    else
                        dec = decPrice + (decPrice * (cSettings.ProductDiscC / 100));
                }
                else
                {
                    if (cSettings.ProductDiscCalcFrom == "Cost")
                        dec = decCost - (decCost * (cSettings.ProductDiscC / 100));
                    else
                        dec = decPrice - (decPrice * (cSettings.ProductDiscC / 100));
                }

                return decimal.Parse(dec.ToString("####0.00"));
            }
        }

        public decimal CalcRetailD
        {
            get
            {
                decimal dec = 0;

                // Same rules as CalcRetailB, using the ProductDiscD percentage.
                if (cSettings.ProductDiscUpDown == "Mark Up")
                {
                    if (cSettings.ProductDiscCalcFrom == "Cost")
                        dec = decCost + (decCost * (cSettings.ProductDiscD / 100));
                    else
                        dec = decPrice + (decPrice * (cSettings.ProductDiscD / 100));
                }
                else
                {
                    if (cSettings.ProductDiscCalcFrom == "Cost")
                        dec = decCost - (decCost * (cSettings.ProductDiscD / 100));
                    else
                        dec = decPrice - (decPrice * (cSettings.ProductDiscD / 100));
                }

                return decimal.Parse(dec.ToString("####0.00"));
            }
        }

        #endregion

        /// <summary>
        /// Creates a fresh csSettings and loads it; calling it again replaces the values every Calc
        /// getter reads.
        /// </summary>
        public void GetSettings()
        {
            cSettings = new Settings.csSettings();
            cSettings.SelectSettings();
        }
    }
}
