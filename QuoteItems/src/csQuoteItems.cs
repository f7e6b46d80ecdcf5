/*
 * Holds one quote item's fields and moves them to and from the database through csData, calling
 * stored procedures named sp_QuoteItems_*. SelectQuoteItems reads one row by Item_ID into the
 * properties, and SelectQuoteItemsAll loads every row for a Quote_ID into the QuoteItems table.
 * Insert, update and delete send the current field values as parameters. Each method makes a new
 * csData bound to the connection from csGlobal, so calls share no connection state. Failures are
 * not thrown; the methods copy csData's message into ErrorReturn and never reset it themselves, so
 * a reused instance keeps an earlier message until the caller clears it.
 */
using System;
using System.Data;
using GarnoNex;
using PCData;

namespace QuoteItems
{
    public class csQuoteItems
    {
        /// <summary>
        /// Holds the table from the last successful select of either kind; a failed select leaves
        /// the previous table in place.
        /// </summary>
        public DataTable QuoteItems
        {
            get { return dtDataOut; }
            set { dtDataOut = value; }
        }

        public string ErrorReturn
        {
            get { return sErrorReturn; }
            set { sErrorReturn = value; }
        }

        /// <summary>
        /// Key used by select, update and delete; InsertQuoteItems fills it from the new row's id.
        /// </summary>
        public long Item_ID
        {
            get { return lngItem_ID;  }
            set { lngItem_ID = value; }
        }

        public long Quote_ID
        {
            get { return lngQuote_ID; }
            set { lngQuote_ID = value; }
        }

        public long Product_ID
        {
            get { return lngProduct_ID;  }
            set { lngProduct_ID = value;  }
        }

        public string Product_Number
        {
            get { return strProduct_Number;  }
            set { strProduct_Number = value;  }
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

        public decimal Quantity
        {
            get { return decQuantity;  }
            set { decQuantity = value;  }
        }

        public decimal Price
        {
            get { return decPrice; }
            set { decPrice = value;  }
        }

        public decimal Cost
        {
            get { return decCost;  }
            set { decCost = value;  }
        }

        public bool Taxable
        {
            get { return blTaxable; }
            set { blTaxable = value;  }
        }

        public bool Taxable2
        { 
            get { return blTaxable2;  }
            set { blTaxable2 = value;  }
        }

        public long Item_Order
        {
            get { return lngItem_Order;  }
            set { lngItem_Order = value; }
        }

        public bool Memo_Item
        {
            get { return blMemo_Item;  }
            set { blMemo_Item = value; }
        }

        public string Bin_Location
        {
            get { return strBin_Location; }
            set { strBin_Location = value;  }
        }

        public long EmployeeID
        {
            get { return lngEmployeeID; }
            set { lngEmployeeID = value; }
        }

        public string Default_Pricing
        {
            get { return strDefault_Pricing; }
            set { strDefault_Pricing = value; }
        }

        // Methods
        public void SelectQuoteItems()
        {
            // The id is appended as text to the procedure call, so Item_ID 42 gives
            // "sp_QuoteItems_Select 42"; a long prints only digits and a sign.
            string strSQL = "sp_QuoteItems_Select " + Item_ID.ToString();

            csGlobal oGlobal = new csGlobal();
            csData oData = new csData();

            oData.ConnVistaDB = oGlobal.Conn;
            oData.SQL = strSQL;
            oData.FillDataTableVistaDB();

            if (oData.ErrorReturn == "")
            {
                dtDataOut = oData.DataOut;
                // With no matching row every property keeps its current value, so a missing item
                // is not reported as an error.
                if (dtDataOut.Rows.Count != 0)
                {
                    DataRow row = dtDataOut.Rows[0];

                    // A column is copied only when its text is non-empty; a database null gives ""
                    // from ToString, so a null column leaves the property at its earlier value
                    // instead of resetting it. The bit columns also pass through text, where
                    // Convert.ToBoolean accepts only "True" or "False", which is what a bool's
                    // ToString yields.
                    if (row["Item_ID"].ToString() != "") { Item_ID = Convert.ToInt64(row["Item_ID"].ToString()); }
                    if (row["Quote_ID"].ToString() != "") { Quote_ID = Convert.ToInt64(row["Quote_ID"].ToString()); }
                    if (row["Product_ID"].ToString() != "") { Product_ID = Convert.ToInt64(row["Product_ID"].ToString()); }
                    if (row["Product_Number"].ToString() != "") { Product_Number = row["Product_Number"].ToString(); }
                    if (row["Product_Name"].ToString() != "") { Product_Name = row["Product_Name"].ToString(); }
                    if (row["SKU"].ToString() != "") { SKU = row["SKU"].ToString(); }
                    if (row["Description"].ToString() != "") { Description = row["Description"].ToString(); }
                    if (row["Quantity"].ToString() != "") { Quantity = Convert.ToDecimal(row["Quantity"].ToString()); }
                    if (row["Price"].ToString() != "") { Price = Convert.ToDecimal(row["Price"].ToString()); }
                    if (row["Cost"].ToString() != "") { Cost = Convert.ToDecimal(row["Cost"].ToString()); }
                    if (row["Taxable"].ToString() != "") { Taxable = Convert.ToBoolean(row["Taxable"].ToString()); }
                    if (row["Taxable2"].ToString() != "") { Taxable2 = Convert.ToBoolean(row["Taxable2"].ToString()); }
                    if (row["Item_Order"].ToString() != "") { Item_Order = Convert.ToInt64(row["Item_Order"].ToString()); }
                    if (row["Memo_Item"].ToString() != "") { Memo_Item = Convert.ToBoolean(row["Memo_Item"].ToString()); }
                    if (row["Bin_Location"].ToString() != "") { Bin_Location = row["Bin_Location"].ToString(); }
                    if (row["EmployeeID"].ToString() != "") { EmployeeID = Convert.ToInt64(row["EmployeeID"].ToString()); }
                    if (row["Default_Pricing"].ToString() != "") { Default_Pricing = row["Default_Pricing"].ToString(); }
                }
            }
            else
            {
                // On failure the properties and the table are left as they were.
                ErrorReturn = oData.ErrorReturn;
            }
            oData = null;
        }

        // Methods
        public void SelectQuoteItemsAll()
        {
            // Reads every item of the quote; unlike the single select it does not touch the item
            // properties, only the QuoteItems table.
            string strSQL = "sp_QuoteItems_Select_All " + Quote_ID.ToString();

            csGlobal oGlobal = new csGlobal();
            csData oData = new csData();

            oData.ConnVistaDB = oGlobal.Conn;
            oData.SQL = strSQL;
            oData.FillDataTableVistaDB();

            if (oData.ErrorReturn == "")
            {
                dtDataOut = oData.DataOut;
            }
            else
            {
                ErrorReturn = oData.ErrorReturn;
            }
            oData = null;
        }

        /// <summary>
        /// Every field is sent, so the properties must all hold current values, for example by
        /// calling SelectQuoteItems first; any field never set is written as 0, false or an empty
        /// string.
        /// </summary>
        public void UpdateQuoteItems()
        {
            csGlobal oGlobal = new csGlobal();
            csData oData = new csData();

            //  Connect to the data
            oData.ConnVistaDB = oGlobal.Conn;

            //  Build the update command
            oData.SetCommandUpdate("sp_QuoteItems_Update");

            //  Set the parameters
            oData.SetParameterInt("@Item_ID", Convert.ToInt32(lngItem_ID));
            // Convert.ToInt32 throws OverflowException for a long above 2,147,483,647, so an id of
            // 3,000,000,000 fails here before the command runs, and the exception is not turned
            // into ErrorReturn.
            oData.SetParameterInt("@Quote_ID", Convert.ToInt32(lngQuote_ID));
            oData.SetParameterInt("@Product_ID", Convert.ToInt32(lngProduct_ID));
            oData.SetParameterVarChar("@Product_Number", strProduct_Number);
            oData.SetParameterVarChar("@Product_Name", strProduct_Name);
            oData.SetParameterVarChar("@SKU", strSKU);
            oData.SetParameterVarChar("@Description", strDescription);
            oData.SetParameterDecimal("@Quantity", decQuantity);
            oData.SetParameterDecimal("@Price", decPrice);
            oData.SetParameterDecimal("@Cost", decCost);
            oData.SetParameterBit("@Taxable", blTaxable);
            oData.SetParameterBit("@Taxable2", blTaxable2);
            oData.SetParameterInt("@Item_Order", Convert.ToInt32(lngItem_Order));
            oData.SetParameterBit("@Memo_Item", blMemo_Item);
            oData.SetParameterVarChar("@Bin_Location", strBin_Location);
            oData.SetParameterInt("@EmployeeID", Convert.ToInt32(lngEmployeeID));
            oData.SetParameterVarChar("@Default_Pricing", strDefault_Pricing);

            //  Put the updates in
            oData.ExecuteUpdateSQL();

            //  Error Return
            if (oData.ErrorReturn != "")
            {
                ErrorReturn = oData.ErrorReturn;
            }
            oData = null;
        }

        public void InsertQuoteItems()
        {
            csGlobal oGlobal = new csGlobal();
            csData oData = new csData();

            oData.ConnVistaDB = oGlobal.Conn;

            //  Build the insert command
            oData.SetCommandInsert("sp_QuoteItems_Insert");

            //  Set the parameters
            oData.SetParameterInt("@Quote_ID", Convert.ToInt32(lngQuote_ID));
            oData.SetParameterInt("@Product_ID", Convert.ToInt32(lngProduct_ID));
            oData.SetParameterVarChar("@Product_Number", strProduct_Number);
            oData.SetParameterVarChar("@Product_Name", strProduct_Name);
            oData.SetParameterVarChar("@SKU", strSKU);
            oData.SetParameterVarChar("@Description", strDescription);
            oData.SetParameterDecimal("@Quantity", decQuantity);
            oData.SetParameterDecimal("@Price", decPrice);
            oData.SetParameterDecimal("@Cost", decCost);
            oData.SetParameterBit("@Taxable", blTaxable);
            oData.SetParameterBit("@Taxable2", blTaxable2);
            oData.SetParameterInt("@Item_Order", Convert.ToInt32(lngItem_Order));
            oData.SetParameterBit("@Memo_Item", blMemo_Item);
            oData.SetParameterVarChar("@Bin_Location", strBin_Location);
            oData.SetParameterInt("@EmployeeID", Convert.ToInt32(lngEmployeeID));
            oData.SetParameterVarChar("@Default_Pricing", strDefault_Pricing);

            //  Put the insert in
            oData.ExecuteInsertSQL();
            // Item_ID is assigned before the error check, so after a failed insert it holds
            // whatever InsertID reports.
            Item_ID = oData.InsertID;

            //  Error Return
            if (oData.ErrorReturn != "")
            {
                ErrorReturn = oData.ErrorReturn;
            }

            oData = null;
        }

        /// <summary>
        /// The delete runs through the update command path of csData and needs only Item_ID; the
        /// other properties are ignored.
        /// </summary>
        public void DeleteQuoteItems()
        {
            csGlobal oGlobal = new csGlobal();
            csData oData = new csData();

            oData.ConnVistaDB = oGlobal.Conn;

            //  Build the delete command
            oData.SetCommandUpdate("sp_QuoteItems_Delete");

            //  Set the parameters
            oData.SetParameterInt("@Item_ID", Convert.ToInt32(lngItem_ID));

            //  Run the delete
            oData.ExecuteUpdateSQL();

            //  Error Return
            if (oData.ErrorReturn != "")
            {
                ErrorReturn = oData.ErrorReturn;
            }

            oData = null;
        }

        // Variable Declarations
        private DataTable dtDataOut;
        /// <summary>
        /// Numeric and bool fields start at 0 and false, the defaults an insert sends when the
        /// caller sets nothing.
        /// </summary>
        private long lngItem_ID;
        private long lngQuote_ID;
        private long lngProduct_ID;
        private decimal decQuantity;
        private decimal decPrice;
        private decimal decCost;
        private bool blTaxable;
        private bool blTaxable2;
        private long lngItem_Order;
        private bool blMemo_Item;
        private long lngEmployeeID;

        // Error return string
        private string sErrorReturn = "";

        /// <summary>
        /// Text fields start as empty strings, so a new item with untouched text properties sends
        /// empty text rather than null.
        /// </summary>
        private string strProduct_Number = "";
        private string strProduct_Name = "";
        private string strSKU = "";
        private string strDescription = "";
        private string strBin_Location = "";
        private string strDefault_Pricing = "";
    }
}
