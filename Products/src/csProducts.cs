/*
 * Holds one product's fields in memory and moves them to and from the database through stored
 * procedures run by csData on the connection from csGlobal. SelectProducts loads a row by
 * Product_ID into the fields, UpdateProducts and InsertProducts send every field as a parameter,
 * DeleteProducts sends only the ID, SelectProductsExport fills the Products table with the export
 * list, and GetProductID looks the ID up by Product_Number. Each method sets cData and cConn to
 * null when done and creates new ones when it finds them null, so one instance can run several of
 * these calls in a row. A failure reported by csData is copied into ErrorReturn, which these
 * methods never clear.
 */
using System;
using System.Data;
using System.Linq;

using GarnoNex;
using PCData;

namespace Products
{
    public class csProducts
    {
        #region Class Objects
            /// <summary>
            /// Created with the instance and set to null at the end of each method; the methods
            /// build new ones when they find cData null.
            /// </summary>
            private csGlobal cConn = new csGlobal();
            private csData cData = new csData();
        #endregion

        #region Class Variables

            private string sErrorReturn = "";

            /// <summary>
            /// Result table of the last select; SelectProducts, SelectProductsExport and
            /// GetProductID each replace it.
            /// </summary>
            DataTable dtProducts;

            /// <summary>
            /// Key read by select, update and delete; InsertProducts and GetProductID write it.
            /// </summary>
            long lngProduct_ID;
            long lngCategory_ID;
            /// <summary>
            /// Default status for a new record; SelectProducts keeps it when the stored value is
            /// empty.
            /// </summary>
            string strStatus = "Active";
            string strProduct_Number = "";
            string strProduct_Name = "";
            string strSKU = "";
            string strDescription = "";
            /// <summary>
            /// Stock, Low_Limit and both IDs are held as long but sent to the database through
            /// Convert.ToInt32, which throws OverflowException outside the int range.
            /// </summary>
            long lngStock;
            long lngLow_Limit;
            decimal decPrice = 0;
            decimal decCost = 0;
            decimal decShipping = 0;
            bool blTaxable = false;
            bool blTaxable2 = false;
            bool blService = false;
            string strPrivate_Notes = "";
            string strBin_Location = "";
            decimal decPriceB = 0;
            decimal decPriceC = 0;
            decimal decPriceD = 0;

            //Product_Image binary image data
            byte[] bProduct_Image = null;

        #endregion

        #region Gets and Sets

            public DataTable Products
            {
                get { return dtProducts; }
                set { dtProducts = value; }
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

            public long Category_ID
            {
                get { return lngCategory_ID; }
                set { lngCategory_ID = value; }
            }

            public string Status
            {
                get { return strStatus; }
                set { strStatus = value; }
            }

            public string Product_Number
            {
                get { return strProduct_Number; }
                set { strProduct_Number = value; }
            }

            public string Product_Name
            {
                get { return strProduct_Name; }
                set { strProduct_Name = value; }
            }

            public string SKU
            {
                get { return strSKU; }
                set { strSKU = value; }
            }

            public string Description
            {
                get { return strDescription; }
                set { strDescription = value; }
            }

            public long Stock
            {
                get { return lngStock; }
                set { lngStock = value; }
            }

            public long Low_Limit
            {
                get { return lngLow_Limit; }
                set { lngLow_Limit = value; }
            }

            public decimal Price
            {
                get { return decPrice; }
                set { decPrice = value; }
            }

            public decimal PriceB
            {
                get { return decPriceB; }
                set { decPriceB = value; }
            }

            public decimal PriceC
            {
                get { return decPriceC; }
                set { decPriceC = value; }
            }

            public decimal PriceD
            {
                get { return decPriceD; }
                set { decPriceD = value; }
            }

            public decimal Cost
            {
                get { return decCost; }
                set { decCost = value; }
            }

            public decimal Shipping
            {
                get { return decShipping; }
                set { decShipping = value; }
            }

            public bool Taxable
            {
                get { return blTaxable; }
                set { blTaxable = value; }
            }

            public bool Taxable2
            {
                get { return blTaxable2; }
                set { blTaxable2 = value; }
            }

            public bool Service
            {
                get { return blService; }
                set { blService = value; }
            }

            public string Private_Notes
            {
                get { return strPrivate_Notes; }
                set { strPrivate_Notes = value; }
            }

            public string Bin_Location
            {
                get { return strBin_Location; }
                set { strBin_Location = value; }
            }

            /// <summary>
            /// Raw image bytes, passed by reference to SetParameterImage on insert and update; null
            /// unless loaded by SelectProducts or set here.
            /// </summary>
            public byte[] Product_Image
            {
                get { return bProduct_Image; }
                set { bProduct_Image = value; }
            }
        #endregion

        #region User Methods

            /// <summary>
            /// Selects Data from tblProducts
            /// </summary>
            public void SelectProducts()
            {
                string strSelect = "";

                // The ID is appended as text after the procedure name, giving for example
                // sp_Products_Select 42.
                strSelect = "sp_Products_Select " + Product_ID;

                DataRow dr = null;

                // cData is null after any earlier method call on this instance, since each one
                // sets it to null, so both helpers are rebuilt here.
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
                    // Only the first row is read; with no rows the fields keep their current
                    // values while dtProducts holds the empty table.
                    if (dtProducts.Rows.Count > 0)
                    {
                        dr = dtProducts.Rows[0];

                        // A column whose text is empty, as a DBNull value gives, is skipped so the
                        // field keeps its earlier or default value; text that does not parse makes
                        // the Convert call throw.
                        if (dr["Category_ID"].ToString() != "")
                            Category_ID = Convert.ToInt64(dr["Category_ID"].ToString());
                        if (dr["Status"].ToString() != "")
                            Status = dr["Status"].ToString();
                        if (dr["Product_Number"].ToString() != "")
                            Product_Number = dr["Product_Number"].ToString();
                        if (dr["Product_Name"].ToString() != "")
                            Product_Name = dr["Product_Name"].ToString();
                        if (dr["SKU"].ToString() != "")
                            SKU = dr["SKU"].ToString();
                        if (dr["Description"].ToString() != "")
                            Description = dr["Description"].ToString();
                        if (dr["Stock"].ToString() != "")
                            Stock = Convert.ToInt64(dr["Stock"].ToString());
                        if (dr["Low_Limit"].ToString() != "")
                            Low_Limit = Convert.ToInt64(dr["Low_Limit"].ToString());
                        if (dr["Price"].ToString() != "")
                            Price = Convert.ToDecimal(dr["Price"].ToString());
                        if (dr["Cost"].ToString() != "")
                            Cost = Convert.ToDecimal(dr["Cost"].ToString());
                        if (dr["Shipping"].ToString() != "")
                            Shipping = Convert.ToDecimal(dr["Shipping"].ToString());
                        // Convert.ToBoolean accepts the "True" or "False" text that a boolean
                        // column gives.
                        if (dr["Taxable"].ToString() != "")
                            Taxable = Convert.ToBoolean(dr["Taxable"].ToString());
                        if (dr["Taxable2"].ToString() != "")
                            Taxable2 = Convert.ToBoolean(dr["Taxable2"].ToString());
                        if (dr["Service"].ToString() != "")
                            Service = Convert.ToBoolean(dr["Service"].ToString());
                        if (dr["Private_Notes"].ToString() != "")
                            Private_Notes = dr["Private_Notes"].ToString();
                        if (dr["Bin_Location"].ToString() != "")
                            Bin_Location = dr["Bin_Location"].ToString();
                        if (dr["PriceB"].ToString() != "")
                            PriceB = Convert.ToDecimal(dr["PriceB"].ToString());
                        if (dr["PriceC"].ToString() != "")
                            PriceC = Convert.ToDecimal(dr["PriceC"].ToString());
                        if (dr["PriceD"].ToString() != "")
                            PriceD = Convert.ToDecimal(dr["PriceD"].ToString());
                        // A byte array value gives non-empty text, so any stored image is cast
                        // straight to byte[]; a DBNull leaves the current image in place.
                        if (dr["Product_Image"].ToString() != "")
                            Product_Image = (byte[])dr["Product_Image"];

                    }
                }
                else
                {
                    ErrorReturn = cData.ErrorReturn;
                }
                // Dropping both helpers means the next method call builds new ones.
                cData = null;
                cConn = null;
            }

            /// <summary>
            /// Updates Data in tblProducts
            /// </summary>
            public void UpdateProducts()
            {
                // Both helpers are rebuilt only when cData is null; while cData still exists, the
                // cConn created with the instance is reused.
                if (cData == null)
                {
                    cConn = new csGlobal();
                    cData = new csData();
                }

                cData.ConnVistaDB = cConn.Conn;
                // Every field is sent, so the stored row is overwritten with whatever the instance
                // holds, including defaults for fields never loaded or set.
                cData.SetCommandUpdate("sp_Products_Update");

                cData.SetParameterInt("@Product_ID", Convert.ToInt32(lngProduct_ID));
                cData.SetParameterInt("@Category_ID", Convert.ToInt32(lngCategory_ID));
                cData.SetParameterVarChar("@Status", strStatus);
                cData.SetParameterVarChar("@Product_Number", strProduct_Number);
                cData.SetParameterVarChar("@Product_Name", strProduct_Name);
                cData.SetParameterVarChar("@SKU", strSKU);
                cData.SetParameterVarChar("@Description", strDescription);
                cData.SetParameterInt("@Stock", Convert.ToInt32(lngStock));
                cData.SetParameterInt("@Low_Limit", Convert.ToInt32(lngLow_Limit));
                cData.SetParameterDecimal("@Price", decPrice);
                cData.SetParameterDecimal("@PriceB", decPriceB);
                cData.SetParameterDecimal("@PriceC", decPriceC);
                cData.SetParameterDecimal("@PriceD", decPriceD);
                cData.SetParameterDecimal("@Cost", decCost);
                cData.SetParameterDecimal("@Shipping", decShipping);
                cData.SetParameterBit("@Taxable", blTaxable);
                cData.SetParameterBit("@Taxable2", blTaxable2);
                cData.SetParameterBit("@Service", blService);
                cData.SetParameterVarChar("@Private_Notes", strPrivate_Notes);
                cData.SetParameterVarChar("@Bin_Location", strBin_Location);
                cData.SetParameterImage("@Product_Image", ref bProduct_Image);

                // Only a non-empty error from csData is copied; success leaves ErrorReturn as it
                // was.
                cData.ExecuteUpdateSQL();

                if (cData.ErrorReturn != "")
                {
                    ErrorReturn = cData.ErrorReturn;
                }
                cData = null;
                cConn = null;
            }

            /// <summary>
            /// Inserts Data into tblProducts
            /// </summary>
            public void InsertProducts()
            {
                // Unlike the other methods, each helper is checked and rebuilt on its own.
                if (cData == null)
                    cData = new csData();

                if (cConn == null)
                    cConn = new csGlobal();

                cData.ConnVistaDB = cConn.Conn;
                cData.SetCommandInsert("sp_Products_Insert");

                // The current Product_ID is sent as a parameter even on insert.
                cData.SetParameterInt("@Product_ID", Convert.ToInt32(lngProduct_ID));
                cData.SetParameterInt("@Category_ID", Convert.ToInt32(lngCategory_ID));
                cData.SetParameterVarChar("@Status", strStatus);
                cData.SetParameterVarChar("@Product_Number", strProduct_Number);
                cData.SetParameterVarChar("@Product_Name", strProduct_Name);
                cData.SetParameterVarChar("@SKU", strSKU);
                cData.SetParameterVarChar("@Description", strDescription);
                cData.SetParameterInt("@Stock", Convert.ToInt32(lngStock));
                cData.SetParameterInt("@Low_Limit", Convert.ToInt32(lngLow_Limit));
                cData.SetParameterDecimal("@Price", decPrice);
                cData.SetParameterDecimal("@PriceB", decPriceB);
                cData.SetParameterDecimal("@PriceC", decPriceC);
                cData.SetParameterDecimal("@PriceD", decPriceD);
                cData.SetParameterDecimal("@Cost", decCost);
                cData.SetParameterDecimal("@Shipping", decShipping);
                cData.SetParameterBit("@Taxable", blTaxable);
                cData.SetParameterBit("@Taxable2", blTaxable2);
                cData.SetParameterBit("@Service", blService);
                cData.SetParameterVarChar("@Private_Notes", strPrivate_Notes);
                cData.SetParameterVarChar("@Bin_Location", strBin_Location);
                cData.SetParameterImage("@Product_Image", ref bProduct_Image);

                cData.ExecuteInsertSQL();

                // Product_ID takes cData.InsertID right after the insert and before the error
                // check, so it is overwritten even when the insert reported an error.
                Product_ID = cData.InsertID;

                if (cData.ErrorReturn != "")
                {
                    ErrorReturn = cData.ErrorReturn;
                }
                cData = null;
                cConn = null;
            }

            /// <summary>
            /// Deletes Data from tblProducts
            /// </summary>
            public void DeleteProducts()
            {
                if (cData == null)
                {
                    cConn = new csGlobal();
                    cData = new csData();
                }

                cData.ConnVistaDB = cConn.Conn;
                // The delete procedure runs through the update command path, with only the product
                // ID as a parameter.
                cData.SetCommandUpdate("sp_Products_Delete");

                cData.SetParameterInt("@Product_ID", Convert.ToInt32(lngProduct_ID));
                cData.ExecuteUpdateSQL();

                if (cData.ErrorReturn != "")
                {
                    ErrorReturn = cData.ErrorReturn;
                }
                cData = null;
                cConn = null;
            }

             /// <summary>
             /// Selects Data from tblProducts
             /// </summary>
            public void SelectProductsExport()
            {
                string strSelect = "";

                // No parameters; the whole export set lands in dtProducts for the caller to read
                // through Products.
                strSelect = "sp_Products_Select_All_Export";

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
                }
                else
                {
                    ErrorReturn = cData.ErrorReturn;
                }
                cData = null;
                cConn = null;
            }

            public void GetProductID()
            {
                // Null counts as empty and quotes are doubled to keep the number inside the string
                // literal, so AB'12 becomes 'AB''12'.
                string strSelect = "Select Top 1 Product_ID From tblProducts Where Product_Number = '" + (Product_Number ?? "").Replace("'", "''") + "'";

                DataRow dr = null;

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
                    // The one-column lookup result replaces dtProducts, so Products no longer
                    // holds any earlier select.
                    dtProducts = cData.DataOut;
                    if (dtProducts.Rows.Count > 0)
                    {
                        dr = dtProducts.Rows[0];

                        if (dr["Product_ID"].ToString() != "")
                            Product_ID = Convert.ToInt64(dr["Product_ID"].ToString());
                    }
                    else
                    {
                        // No match sets Product_ID to 0, while a matching row with an empty ID
                        // leaves Product_ID as it was.
                        Product_ID = 0;
                    }
                }
                else
                {
                    // On failure Product_ID is left unchanged.
                    ErrorReturn = cData.ErrorReturn;
                }
                cData = null;
                cConn = null;
            }
        #endregion
    }
}
