/*
 * Holds one product-vendor cost link (line number, product, vendor and three cost amounts) and
 * moves it between these fields and the tblProductVendors data through the PCData.csData helper.
 * Each method builds a new csData, points it at the connection from a new GarnoNex.csGlobal, and
 * runs either a procedure call or an SQL text. On failure each method copies csData.ErrorReturn
 * into ErrorReturn. The single-row selects copy the first returned row into the fields, while
 * insert and update send the fields as parameters, so callers set the key fields before calling.
 * The list selects fill ProductsVendor or VendorsProduct, and the two deletes remove a product's
 * or vendor's rows except the line numbers listed in VendorItems.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Data;
using PCData;
using GarnoNex;

namespace Vendors
{
    public class csVendorProducts
    {
        /// <summary>
        /// Empty means no failure was recorded; methods here only ever set it from
        /// csData.ErrorReturn and none clears it, so a message stays until a caller assigns the
        /// property.
        /// </summary>
        private string sErrorReturn = "";
        /// <summary>
        /// Result of the last single-row select; both SelectProductVendors and
        /// SelectProductVendorsAndProduct write here, even when no row came back.
        /// </summary>
        private DataTable dtProductVendor;
        /// <summary>
        /// Rows returned by SelectProductsVendor for the vendor in Vendor_ID.
        /// </summary>
        private DataTable dtProductsVendor;
        /// <summary>
        /// Rows returned by SelectVendorsProducts for the product in Product_ID.
        /// </summary>
        private DataTable dtVendorsProduct;

        public csVendorProducts()
        {
        }

        /// <summary>
        /// Comma-separated line numbers that the two delete methods keep; NumericList filters it
        /// before it is placed in the SQL text.
        /// </summary>
        private string strVendorItems = "";

        /// <summary>
        /// Line key of the link row; InsertProductVendors overwrites it with the new ID.
        /// </summary>
        private Int64 lngLineNo;

        private Int64 lngProduct_ID;

        private Int64 lngVendor_ID;

        private Decimal decCost;

        private Decimal decLast_Cost;

        private Decimal decAve_Cost;

        public DataTable ProductsVendor
        {
            get { return dtProductsVendor; }
            set { dtProductsVendor = value; }
        }

        public DataTable VendorsProduct
        {
            get { return dtVendorsProduct; }
            set { dtVendorsProduct = value; }
        }

        public DataTable ProductVendor
        {
            get { return dtProductVendor; }
            set { dtProductVendor = value; }
        }

        public string ErrorReturn
        {
            get { return sErrorReturn; }
            set { sErrorReturn = value; }
        }

        public Int64 LineNo
        {
            get { return lngLineNo; }
            set { lngLineNo = value; }
        }

        public Int64 Product_ID
        {
            get { return lngProduct_ID; }
            set { lngProduct_ID = value; }
        }

        public Int64 Vendor_ID
        {
            get { return lngVendor_ID; }
            set { lngVendor_ID = value; }
        }

        public Decimal Cost
        {
            get { return decCost; }
            set { decCost = value; }
        }

        public Decimal Last_Cost
        {
            get { return decLast_Cost; }
            set { decLast_Cost = value; }
        }

        public Decimal Ave_Cost
        {
            get { return decAve_Cost; }
            set { decAve_Cost = value; }
        }

        public string VendorItems
        {
            get { return strVendorItems; }
            set { strVendorItems = value; }
        }

        /// <summary>
        /// Rebuilds a comma list, keeping only entries that parse as Int64, so only numbers reach
        /// the delete statements. Example: " 3, x,12" gives "3, 12". Null, empty or all-invalid
        /// input gives an empty string, because "".Split yields one empty token that fails to
        /// parse.
        /// </summary>
        private static string NumericList(string sItems)
        {
            List<string> lstItems = new List<string>();
            if (sItems != null)
            {
                foreach (string sItem in sItems.Split(','))
                {
                    Int64 lngItem;
                    if (Int64.TryParse(sItem.Trim(), out lngItem))
                        lstItems.Add(lngItem.ToString());
                }
            }
            return String.Join(", ", lstItems.ToArray());
        }


        /// <summary>
        /// Loads the link whose line number is LineNo by appending the value to the procedure name,
        /// e.g. LineNo 5 runs "sp_ProductVendors_Select 5". Only the first row is read, and an
        /// empty result leaves every field unchanged while ProductVendor becomes the empty table.
        /// </summary>
        public void SelectProductVendors()
        {
            String sSPName = "sp_ProductVendors_Select " + lngLineNo;

            GarnoNex.csGlobal cg = new GarnoNex.csGlobal();
            PCData.csData CoData = new PCData.csData();
            System.Data.DataRow dr = null;

            try
            {
                CoData.ConnVistaDB = cg.Conn;
                CoData.SQL = sSPName;
                CoData.FillDataTableVistaDB();
                if (CoData.ErrorReturn == "")
                {
                    dtProductVendor = CoData.DataOut;
                    if (dtProductVendor.Rows.Count != 0)
                    {
                        dr = dtProductVendor.Rows[0];
                        // ToString of a DBNull value is empty, so this test skips nulls as well as
                        // blank text and the field keeps its prior value; non-numeric text makes
                        // Convert throw.
                        if (dr["LineNo"].ToString() != "")
                            LineNo = Convert.ToInt64(dr["LineNo"].ToString());
                        if (dr["Product_ID"].ToString() != "")
                            Product_ID = Convert.ToInt64(dr["Product_ID"].ToString());
                        if (dr["Vendor_ID"].ToString() != "")
                            Vendor_ID = Convert.ToInt64(dr["Vendor_ID"].ToString());
                        if (dr["Cost"].ToString() != "")
                            Cost = Convert.ToDecimal(dr["Cost"].ToString());
                        if (dr["Last_Cost"].ToString() != "")
                            Last_Cost = Convert.ToDecimal(dr["Last_Cost"].ToString());
                        if (dr["Ave_Cost"].ToString() != "")
                            Ave_Cost = Convert.ToDecimal(dr["Ave_Cost"].ToString());
                    }
                }
                else
                    ErrorReturn = CoData.ErrorReturn;
            }
            finally
            {
                CoData = null;
            }
        }
        /// <summary>
        /// Same load as SelectProductVendors but keyed on the pair Product_ID and Vendor_ID, e.g.
        /// product 10 and vendor 3 run "sp_ProductVendors_Select_By_Vendor_and_Product 10, 3";
        /// LineNo is replaced only when a row comes back.
        /// </summary>
        public void SelectProductVendorsAndProduct()
        {
            String sSPName = "sp_ProductVendors_Select_By_Vendor_and_Product " + lngProduct_ID + ", " + lngVendor_ID;

            GarnoNex.csGlobal cg = new GarnoNex.csGlobal();
            PCData.csData CoData = new PCData.csData();
            System.Data.DataRow dr = null;

            try
            {
                CoData.ConnVistaDB = cg.Conn;
                CoData.SQL = sSPName;
                CoData.FillDataTableVistaDB();
                if (CoData.ErrorReturn == "")
                {
                    dtProductVendor = CoData.DataOut;
                    if (dtProductVendor.Rows.Count != 0)
                    {
                        dr = dtProductVendor.Rows[0];
                        if (dr["LineNo"].ToString() != "")
                            LineNo = Convert.ToInt64(dr["LineNo"].ToString());
                        if (dr["Product_ID"].ToString() != "")
                            Product_ID = Convert.ToInt64(dr["Product_ID"].ToString());
                        if (dr["Vendor_ID"].ToString() != "")
                            Vendor_ID = Convert.ToInt64(dr["Vendor_ID"].ToString());
                        if (dr["Cost"].ToString() != "")
                            Cost = Convert.ToDecimal(dr["Cost"].ToString());
                        if (dr["Last_Cost"].ToString() != "")
                            Last_Cost = Convert.ToDecimal(dr["Last_Cost"].ToString());
                        if (dr["Ave_Cost"].ToString() != "")
                            Ave_Cost = Convert.ToDecimal(dr["Ave_Cost"].ToString());
                    }
                }
                else
                    ErrorReturn = CoData.ErrorReturn;
            }
            finally
            {
                CoData = null;
            }
        }
        /// <summary>
        /// Sends all six fields as typed parameters to sp_ProductVendors_Update.
        /// </summary>
        public void UpdateProductVendors()
        {
            GarnoNex.csGlobal cg = new GarnoNex.csGlobal();
            PCData.csData CoData = new PCData.csData();

            try
            {
                CoData.ConnVistaDB = cg.Conn;
                CoData.SetCommandUpdate("sp_ProductVendors_Update");
                // Convert.ToInt32 throws OverflowException when an Int64 key lies outside the
                // Int32 range, so the update never executes in that case.
                CoData.SetParameterInt("@LineNo", Convert.ToInt32(lngLineNo));
                CoData.SetParameterInt("@Product_ID", Convert.ToInt32(lngProduct_ID));
                CoData.SetParameterInt("@Vendor_ID", Convert.ToInt32(lngVendor_ID));
                CoData.SetParameterDecimal("@Cost", decCost);
                CoData.SetParameterDecimal("@Last_Cost", decLast_Cost);
                CoData.SetParameterDecimal("@Ave_Cost", decAve_Cost);
                CoData.ExecuteUpdateSQL();
                if (CoData.ErrorReturn != "")
                    ErrorReturn = CoData.ErrorReturn;
            }
            finally
            {
                CoData = null;
            }
        }

        /// <summary>
        /// Sends the same six parameters to sp_ProductVendors_Insert, then reads the new key back.
        /// </summary>
        public void InsertProductVendors()
        {
            GarnoNex.csGlobal cg = new GarnoNex.csGlobal();
            PCData.csData CoData = new PCData.csData();
            try
            {
                CoData.ConnVistaDB = cg.Conn;
                CoData.SetCommandInsert("sp_ProductVendors_Insert");
                CoData.SetParameterInt("@LineNo", Convert.ToInt32(lngLineNo));
                CoData.SetParameterInt("@Product_ID", Convert.ToInt32(lngProduct_ID));
                CoData.SetParameterInt("@Vendor_ID", Convert.ToInt32(lngVendor_ID));
                CoData.SetParameterDecimal("@Cost", decCost);
                CoData.SetParameterDecimal("@Last_Cost", decLast_Cost);
                CoData.SetParameterDecimal("@Ave_Cost", decAve_Cost);
                CoData.ExecuteInsertSQL();
                // Assigned before the error check, so LineNo takes InsertID even when ErrorReturn
                // reports a failure.
                LineNo = CoData.InsertID;
                if (CoData.ErrorReturn != "")
                    ErrorReturn = CoData.ErrorReturn;
            }
            finally
            {
                CoData = null;
            }
        }
        /// <summary>
        /// Fills ProductsVendor with every row sp_Vendor_Products_Select_All returns for Vendor_ID;
        /// on failure the previous table stays.
        /// </summary>
        public void SelectProductsVendor()
        {
            String sSPName = "sp_Vendor_Products_Select_All " + lngVendor_ID;

            GarnoNex.csGlobal cg = new GarnoNex.csGlobal();
            PCData.csData CoData = new PCData.csData();

            try
            {
                CoData.ConnVistaDB = cg.Conn;
                CoData.SQL = sSPName;
                CoData.FillDataTableVistaDB();
                if (CoData.ErrorReturn == "")
                {
                    dtProductsVendor = CoData.DataOut;
                }
                else
                    ErrorReturn = CoData.ErrorReturn;
            }
            finally
            {
                CoData = null;
            }
        }
        /// <summary>
        /// Fills VendorsProduct from sp_Products_Vendors_Select for Product_ID; on failure the
        /// previous table stays.
        /// </summary>
        public void SelectVendorsProducts()
        {
            String sSPName = "sp_Products_Vendors_Select " + lngProduct_ID;

            GarnoNex.csGlobal cg = new GarnoNex.csGlobal();
            PCData.csData CoData = new PCData.csData();

            try
            {
                CoData.ConnVistaDB = cg.Conn;
                CoData.SQL = sSPName;
                CoData.FillDataTableVistaDB();
                if (CoData.ErrorReturn == "")
                {
                    dtVendorsProduct = CoData.DataOut;
                }
                else
                    ErrorReturn = CoData.ErrorReturn;
            }
            finally
            {
                CoData = null;
            }
        }

        /// <summary>
        /// Deletes the product's link rows whose line numbers are not in VendorItems. Example:
        /// VendorItems "4,7" and product 10 give "Delete From tblProductVendors Where [LineNo] Not
        /// In (4, 7) and Product_ID = 10".
        /// </summary>
        public void DeleteVendorsProduct()
        {
            String sItems = NumericList(strVendorItems);
            // When the filtered list is empty the Not In clause is dropped, so every row for the
            // product is deleted.
            String sSPName = "Delete From tblProductVendors Where " + (sItems == "" ? "" : "[LineNo] Not In (" + sItems + ") and ") + "Product_ID = " + lngProduct_ID;

            GarnoNex.csGlobal cg = new GarnoNex.csGlobal();
            PCData.csData CoData = new PCData.csData();

            try
            {
                CoData.ConnVistaDB = cg.Conn;
                CoData.SQL = sSPName;
                // The statement is plain SQL text run through UpdateDataVistaDB rather than a
                // parameterized procedure call.
                CoData.UpdateDataVistaDB();
                if (CoData.ErrorReturn != "")
                {
                    ErrorReturn = CoData.ErrorReturn;
                }
            }
            finally
            {

            }
        }

        /// <summary>
        /// Same as DeleteVendorsProduct but scoped by Vendor_ID, with VendorItems again supplying
        /// the line numbers to keep.
        /// </summary>
        public void DeleteProductsVendors()
        {
            String sItems = NumericList(strVendorItems);
            // An empty filtered list removes every row for the vendor.
            String sSPName = "Delete From tblProductVendors Where " + (sItems == "" ? "" : "[LineNo] Not In (" + sItems + ") and ") + "Vendor_ID = " + lngVendor_ID;

            GarnoNex.csGlobal cg = new GarnoNex.csGlobal();
            PCData.csData CoData = new PCData.csData();

            try
            {
                CoData.ConnVistaDB = cg.Conn;
                CoData.SQL = sSPName;
                CoData.UpdateDataVistaDB();
                if (CoData.ErrorReturn != "")
                {
                    ErrorReturn = CoData.ErrorReturn;
                }
            }
            finally
            {

            }
        }

    }
}
