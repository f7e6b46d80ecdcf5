/*
 * Builds a product search query from settable criteria, runs it through csData on the connection
 * from csGlobal, and exposes the rows through PoductSearch, with any failure text in ErrorReturn.
 * Callers set the criteria properties, call SearchProducts, then read PoductSearch or ErrorReturn.
 * ProductDrop fills the same table from a drop-down procedure instead, unless the settings disable
 * it, so whichever of the two last succeeded decides what PoductSearch returns. The criteria
 * fields keep their values between calls, so one instance can run several searches with changes in
 * between.
 */
using System;
using System.Data;


using GarnoNex;
using PCData;

namespace Products
{
    public class csProductSearch
    {
        #region Private Variables
            private string sErrorReturn = "";

            /// <summary>
            /// Text placed straight after "Select Top"; the value "All" is swapped for 1000000000
            /// when the query is built.
            /// </summary>
            private string sRecords = "25";
            /// <summary>
            /// sSearchBy and sSearchOrderBy are written into the query as given, after WHERE and
            /// after ORDER BY, so they must hold valid column expressions.
            /// </summary>
            private string sSearchBy = "Product_Name";
            /// <summary>
            /// Template in which &lt;value&gt; is replaced by the search text; the default yields a
            /// contains match such as Like '%abc%'.
            /// </summary>
            private string sSearchOperator = " Like '%<value>%'";
            private string sSearchText = "";
            private string sSearchOrderBy = "Product_Name";

            /// <summary>
            /// Only changes column aliases in the query: Part Number and Part Name instead of
            /// Product Number and Product Name.
            /// </summary>
            private bool bIsRSDirector = false;
            /// <summary>
            /// When true, the status and service filters are left off, so the query filters only on
            /// the search condition.
            /// </summary>
            private bool bBarCode = false;
            private bool bActive = false;
            private bool bService = false;
            private bool bProduct = false;
        #endregion

        #region Public Settings

            public bool IsRSDirector
            {
                set { bIsRSDirector = value; }
            }

            public bool BarCode
            {
                set { bBarCode = value; }
            }

            public bool Active
            {
                set { bActive = value; }
            }

            public bool Service
            {
                set { bService = value; }
            }

            public bool Product
            {
                set { bProduct = value; }
            }

            public string Records
            {
                set { sRecords = value; }
            }

            public string SearchBy
            {
                set { sSearchBy = value; }
            }

            public string SearchOperator
            {
                set { sSearchOperator = value; }
            }

            public string SearchText
            {
                set { sSearchText = value; }
            }

            public string SearchOrderBy
            {
                set { sSearchOrderBy = value; }
            }


        #endregion

        #region Return DataTables
            /// <summary>
            /// Holds the last successful result of SearchProducts or ProductDrop; null until one
            /// succeeds.
            /// </summary>
            DataTable dtProductSearch;

            public DataTable PoductSearch
            {
                get { return dtProductSearch; }
            }
        #endregion

        #region Errors
            public string ErrorReturn
            {
                get { return sErrorReturn; }
            }
        #endregion

        #region Custom Methods

            private string ReturnProductSearch
            {
                get
                {
                    // Goes through the Records setter, so sRecords itself becomes 1000000000 and
                    // stays so for later searches on this instance.
                    if (sRecords == "All")
                        Records = "1000000000";

                    string sProductSearch = "";

                    if (!bIsRSDirector)
                    {
                        // With the defaults this builds Select Top 25 Product_ID, False as
                        // [Selected], ... WHERE Product_Name Like '%abc%'; the constant False
                        // column gives every row a Selected value.
                        sProductSearch += "Select Top " + sRecords;
                        sProductSearch += "    Product_ID ";
                        sProductSearch += "    , False as [Selected] "; 
                        sProductSearch += "    , Product_Number as [Product Number] ";
                        sProductSearch += "    , SKU ";
                        sProductSearch += "    , Product_Name as [Product Name] ";
                        sProductSearch += "    , Description ";
                        sProductSearch += "    , Category_Name as [Category] ";
                        sProductSearch += "    , Stock ";
                        sProductSearch += "    , Price as [Normal Price]";
                        sProductSearch += "    , PriceB ";
                        sProductSearch += "    , PriceC ";
                        sProductSearch += "    , PriceD ";
                        sProductSearch += "    , Bin_Location as [Location] ";
                        sProductSearch += "From tblProducts ";
                        sProductSearch += "Left Outer Join tblProductCategories On tblProductCategories.Category_ID = tblProducts.Category_ID ";
                        // Null search text counts as empty, and single quotes in it are doubled so
                        // they stay inside the SQL string literal; with the default operator,
                        // empty text gives Like '%%'.
                        sProductSearch += "WHERE " + sSearchBy.ToString() + sSearchOperator.Replace("<value>", (sSearchText ?? "").Replace("'", "''"));
                    }
                    else
                    {
                        // Same query as the other branch; only the aliases for number and name
                        // differ.
                        sProductSearch += "Select Top " + sRecords;
                        sProductSearch += "    Product_ID "; 
                        sProductSearch += "    , False as [Selected] ";
                        sProductSearch += "    , Product_Number as [Part Number] ";
                        sProductSearch += "    , SKU ";
                        sProductSearch += "    , Product_Name as [Part Name] ";
                        sProductSearch += "    , Description ";
                        sProductSearch += "    , Category_Name as [Category] ";
                        sProductSearch += "    , Stock ";
                        sProductSearch += "    , Price as [Normal Price]";
                        sProductSearch += "    , PriceB ";
                        sProductSearch += "    , PriceC ";
                        sProductSearch += "    , PriceD ";
                        sProductSearch += "    , Bin_Location as [Location] ";
                        sProductSearch += "From tblProducts ";
                        sProductSearch += "Left Outer Join tblProductCategories On tblProductCategories.Category_ID = tblProducts.Category_ID ";
                        sProductSearch += "WHERE " + sSearchBy.ToString() + sSearchOperator.Replace("<value>", (sSearchText ?? "").Replace("'", "''"));

                    }

                    if (!bBarCode)
                    {
                        // True adds Status = 'Active' and false adds Status = 'InActive', so no
                        // setting returns both statuses at once.
                        if (bActive)
                        {
                            sProductSearch += " And Status = 'Active'";
                        }
                        else
                        {
                            sProductSearch += " And Status = 'InActive'";
                        }

                        // Service alone adds Service = True, no Service adds Service = False, and
                        // Service together with Product adds no service condition, so both kinds
                        // come back.
                        if (bService && !bProduct)
                        {
                            sProductSearch += " And Service = True ";
                        }

                        if (!bService)
                        {
                            sProductSearch += " And Service = False";
                        }
                    }

                    // The order clause is appended last, after any filters.
                    sProductSearch += " ORDER BY " + sSearchOrderBy;
                    return sProductSearch;
                }
            }

            public void SearchProducts()
            {
                string strSelect = "";

                // Building the query here is where the "All" rewrite of Records takes effect.
                strSelect = ReturnProductSearch;

                csGlobal cGlobal = new csGlobal();
                csData cData = new csData();

                cData.ConnVistaDB = cGlobal.Conn;
                cData.SQL = strSelect;
                cData.FillDataTableVistaDB();

                // On failure the query text is appended to the message and dtProductSearch keeps
                // its earlier value; on success ErrorReturn is not reset, so text from an earlier
                // failed call stays readable.
                if (cData.ErrorReturn == "")
                {
                    dtProductSearch = cData.DataOut;
                }
                else
                {
                    sErrorReturn = cData.ErrorReturn + " " + strSelect;
                }
                cData = null;
            }

            public void ProductDrop()
            {
                
                // Settings are read fresh on each call, so a change to Disable_Product_Combo takes
                // effect at the next call.
                Settings.csSettings cSettings = new Settings.csSettings();
                cSettings.SelectSettings();

                // When the combo is disabled nothing is queried, and both the table and the error
                // text keep their earlier values.
                if (!cSettings.Disable_Product_Combo)
                {
                    // The procedure name alone is passed as the SQL text, with no parameters.
                    string strSelect = "sp_Products_Select_DropDown";

                    csGlobal cGlobal = new csGlobal();
                    csData cData = new csData();

                    cData.ConnVistaDB = cGlobal.Conn;
                    cData.SQL = strSelect;
                    cData.FillDataTableVistaDB();

                    if (cData.ErrorReturn == "")
                    {
                        dtProductSearch = cData.DataOut;
                    }
                    else
                    {
                        sErrorReturn = cData.ErrorReturn + " " + strSelect;
                    }
                    cData = null;
                }

                cSettings = null;
            }
        #endregion
    }
}
