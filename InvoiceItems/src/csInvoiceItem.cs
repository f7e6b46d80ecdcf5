/*
 * Holds one invoice line item in fields and moves it between those fields and the sp_InvoiceItems
 * procedures through csData. Each database call uses a new csData whose connection string comes
 * from csGlobal.Conn. Insert, update and delete also adjust the linked product's stock by the
 * difference between Quantity and QuantityHold. QuantityHold is the quantity last read from or
 * written to the database. Database errors are left in ErrorReturn rather than thrown, and this
 * class never clears it, so a caller can still see an old error after a later success.
 */
using System;

namespace InvoiceItems
{
    public class csInvoiceItem
    {
        #region Class Level Declarations

        private string sErrorReturn = "";
        private System.Data.DataTable dtDataOut;

        private long lngItem_ID;
        private long lngInvoice_ID;
        private long lngProduct_ID;

        private string strProduct_Number = "";
        private string strProduct_Name = "";
        private string strSKU = "";
        private string strDescription = "";

        private decimal decQuantity;
        /// <summary>
        /// Quantity as of the last load or save. UpdateStockLevel charges stock only for the change
        /// since then.
        /// </summary>
        private decimal decQuantityHold;
        private decimal decPrice;
        private decimal decCost;

        private bool blTaxable;
        private bool blTaxable2;

        private long lngItem_Order;
        private bool blMemo_Item;

        private string strBin_Location = "";
        private long lngEmployeeID;

        private string strDefault_Pricing = "";

        #endregion

        #region Instance Variables

        // DataOut
        public System.Data.DataTable Dataout
        {
            // The whole table from the last successful SelectInvoiceItems, not only the first row
            // copied into the fields.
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
        // Item_ID
        //
        public long Item_ID
        {
            set { lngItem_ID = value; }
            get { return lngItem_ID; }
        }

        //
        // Invoice_ID
        //
        public long Invoice_ID
        {
            set { lngInvoice_ID = value; }
            get { return lngInvoice_ID; }
        }

        //
        // Product_ID
        //
        public long Product_ID
        {
            set { lngProduct_ID = value; }
            get { return lngProduct_ID; }
        }

        //
        // Product_Number
        //
        public string Product_Number
        {
            set { strProduct_Number = value; }
            get { return strProduct_Number; }
        }

        //
        // Product_Name
        //
        public string Product_Name
        {
            set { strProduct_Name = value; }
            get { return strProduct_Name; }
        }

        //
        // SKU
        //
        public string SKU
        {
            set { strSKU = value; }
            get { return strSKU; }
        }

        //
        // Description
        //
        public string Description
        {
            set { strDescription = value; }
            get { return strDescription; }
        }

        //
        // Quantity
        //
        public decimal Quantity
        {
            set { decQuantity = value; }
            get { return decQuantity; }
        }

        public decimal QuantityHold
        {
            // Its setter is public, so setting it by hand changes what the next insert, update or
            // delete does to stock.
            set { decQuantityHold = value; }
            get { return decQuantityHold; }
        }

        //
        // Price
        //
        public decimal Price
        {
            set { decPrice = value; }
            get { return decPrice; }
        }

        //
        // Cost
        //
        public decimal Cost
        {
            set { decCost = value; }
            get { return decCost; }
        }

        //
        // Taxable
        //
        public bool Taxable
        {
            set { blTaxable = value; }
            get { return blTaxable; }
        }

        //
        // Taxable2
        //
        public bool Taxable2
        {
            set { blTaxable2 = value; }
            get { return blTaxable2; }
        }

        //
        // Item_Order
        //
        public long Item_Order
        {
            set { lngItem_Order = value; }
            get { return lngItem_Order; }
        }

        //
        // Memo_Item
        //
        public bool Memo_Item
        {
            set { blMemo_Item = value; }
            get { return blMemo_Item; }
        }


        //
        // Bin_Location
        //
        public string Bin_Location
        {
            set { strBin_Location = value; }
            get { return strBin_Location; }
        }

        //
        // EmployeeID
        //
        public long EmployeeID
        {
            set { lngEmployeeID = value; }
            get { return lngEmployeeID; }
        }

        //
        // Default_Pricing
        //
        public string Default_Pricing
        {
            set { strDefault_Pricing = value; }
            get { return strDefault_Pricing; }
        }

        #endregion


        #region Command

        //
        //  Select Command
        //
        public void SelectInvoiceItems()
        {
            // Item_ID is the only input, so it must be set before this call.
            string strSQL = "sp_InvoiceItems_Select " + lngItem_ID;


            GarnoNex.csGlobal clsGlobal = new GarnoNex.csGlobal();
            PCData.csData clsData = new PCData.csData();
            System.Data.DataRow myRow = null;

            clsData.ConnVistaDB = clsGlobal.Conn;
            clsData.SQL = strSQL;
            clsData.FillDataTableVistaDB();

            if (clsData.ErrorReturn == "")
            {
                dtDataOut = clsData.DataOut;
                // With no matching row, the fields keep their previous values and no error is set.
                if (dtDataOut.Rows.Count != 0)
                {
                    myRow = dtDataOut.Rows[0];

                    // A null column gives "" through ToString. The field is then left as it was,
                    // so a null value does not reset a value from an earlier load.
                    if (myRow["Item_ID"].ToString() != "") { this.Item_ID = Convert.ToInt64(myRow["Item_ID"].ToString()); }
                    if (myRow["Invoice_ID"].ToString() != "") { this.Invoice_ID = Convert.ToInt64(myRow["Invoice_ID"].ToString()); }
                    if (myRow["Product_ID"].ToString() != "") { this.Product_ID = Convert.ToInt64(myRow["Product_ID"].ToString()); }
                    if (myRow["Product_Number"].ToString() != "") { this.Product_Number = myRow["Product_Number"].ToString(); }
                    if (myRow["Product_Name"].ToString() != "") { this.Product_Name = myRow["Product_Name"].ToString(); }
                    if (myRow["SKU"].ToString() != "") { this.SKU = myRow["SKU"].ToString(); }
                    if (myRow["Description"].ToString() != "") { this.Description = myRow["Description"].ToString(); }
                    // Quantity and QuantityHold are set together, so right after a load the
                    // pending stock change is zero.
                    if (myRow["Quantity"].ToString() != "") { this.Quantity = Convert.ToDecimal(myRow["Quantity"].ToString()); this.QuantityHold = Convert.ToDecimal(myRow["Quantity"].ToString()); }
                    if (myRow["Price"].ToString() != "") { this.Price = Convert.ToDecimal(myRow["Price"].ToString()); }
                    if (myRow["Cost"].ToString() != "") { this.Cost = Convert.ToDecimal(myRow["Cost"].ToString()); }
                    // Convert.ToBoolean accepts "True" or "False", which a boolean column's
                    // ToString gives. Any other text throws FormatException.
                    if (myRow["Taxable"].ToString() != "") { this.Taxable = Convert.ToBoolean(myRow["Taxable"].ToString()); }
                    if (myRow["Taxable2"].ToString() != "") { this.Taxable2 = Convert.ToBoolean(myRow["Taxable2"].ToString()); }
                    if (myRow["Item_Order"].ToString() != "") { this.Item_Order = Convert.ToInt64(myRow["Item_Order"].ToString()); }
                    if (myRow["Memo_Item"].ToString() != "") { this.Memo_Item = Convert.ToBoolean(myRow["Memo_Item"].ToString()); }
                    if (myRow["Bin_Location"].ToString() != "") { this.Bin_Location = myRow["Bin_Location"].ToString(); }
                    if (myRow["EmployeeID"].ToString() != "") { this.EmployeeID = Convert.ToInt64(myRow["EmployeeID"].ToString()); }
                    if (myRow["Default_Pricing"].ToString() != "") { this.Default_Pricing = myRow["Default_Pricing"].ToString(); }

                }
            }
            else
            {
                this.ErrorReturn = clsData.ErrorReturn;
            }
            clsData = null;
        }
        //
        // Update Command
        //
        public void UpdateInvoiceItems()
        {
            GarnoNex.csGlobal clsGlobal = new GarnoNex.csGlobal();
            PCData.csData clsData = new PCData.csData();


            clsData.ConnVistaDB = clsGlobal.Conn;
            clsData.SetCommandUpdate("sp_InvoiceItems_Update");
            // Ids are narrowed to int. Convert.ToInt32 throws OverflowException for a value beyond
            // int's range, and then the procedure never runs.
            clsData.SetParameterInt("@Item_ID", Convert.ToInt32(lngItem_ID));
            clsData.SetParameterInt("@Invoice_ID", Convert.ToInt32(lngInvoice_ID));
            clsData.SetParameterInt("@Product_ID", Convert.ToInt32(lngProduct_ID));
            clsData.SetParameterVarChar("@Product_Number", strProduct_Number);
            clsData.SetParameterVarChar("@Product_Name", strProduct_Name);
            clsData.SetParameterVarChar("@SKU", strSKU);
            clsData.SetParameterVarChar("@Description", strDescription);
            clsData.SetParameterDecimal("@Quantity", decQuantity);
            clsData.SetParameterDecimal("@Price", decPrice);
            clsData.SetParameterDecimal("@Cost", decCost);
            clsData.SetParameterBit("@Taxable", blTaxable);
            clsData.SetParameterBit("@Taxable2", blTaxable2);
            clsData.SetParameterInt("@Item_Order", Convert.ToInt32(lngItem_Order));
            clsData.SetParameterBit("@Memo_Item", blMemo_Item);
            clsData.SetParameterVarChar("@Bin_Location", strBin_Location);
            clsData.SetParameterInt("@EmployeeID", Convert.ToInt32(lngEmployeeID));
            clsData.SetParameterVarChar("@Default_Pricing", strDefault_Pricing);
            // Runs the procedure and closes the connection that SetCommandUpdate opened.
            clsData.ExecuteUpdateSQL();

            // Stock is adjusted before ErrorReturn is checked, so it changes whether or not the
            // update succeeded. For example, a line loaded at 5 and changed to 8 lowers stock by
            // 3, and QuantityHold becomes 8. A second save without changes then moves stock by 0.
            UpdateStockLevel();
            this.QuantityHold = this.Quantity;

            if (clsData.ErrorReturn != "")
            {
                this.ErrorReturn = clsData.ErrorReturn;
            }
            clsData = null;
        }

        //
        //  Delete Command
        //
        public void DeleteInvoiceItems()
        {
            // Reloads the row so that Product_ID and QuantityHold match the stored item. Setting
            // Quantity to 0 then returns the whole stored amount: a stored 5 gives 0 - 5 = -5, and
            // stock rises by 5. This happens before the delete runs, so stock stays restored even
            // if the delete fails.
            SelectInvoiceItems();
            this.Quantity = 0;
            UpdateStockLevel();

            GarnoNex.csGlobal clsGlobal = new GarnoNex.csGlobal();
            PCData.csData clsData = new PCData.csData();

            clsData.ConnVistaDB = clsGlobal.Conn;
            clsData.SetCommandUpdate("sp_InvoiceItems_Delete");
            clsData.SetParameterInt("@Item_ID", Convert.ToInt32(lngItem_ID));
            clsData.ExecuteUpdateSQL();
            if (clsData.ErrorReturn != "") { this.ErrorReturn = clsData.ErrorReturn; }
            clsData = null;
        }

        //
        //  Insert Command
        //
        public void InsertInvoiceItems()
        {
            GarnoNex.csGlobal clsGlobal = new GarnoNex.csGlobal();
            PCData.csData clsData = new PCData.csData();


            clsData.ConnVistaDB = clsGlobal.Conn;
            // SetCommandInsert adds the return-value parameter that ExecuteInsertSQL turns into
            // InsertID.
            clsData.SetCommandInsert("sp_InvoiceItems_Insert");
            // @Item_ID is sent even for a new item. The id returned by the procedure then replaces
            // the field.
            clsData.SetParameterInt("@Item_ID", Convert.ToInt32(lngItem_ID));
            clsData.SetParameterInt("@Invoice_ID", Convert.ToInt32(lngInvoice_ID));
            clsData.SetParameterInt("@Product_ID", Convert.ToInt32(lngProduct_ID));
            clsData.SetParameterVarChar("@Product_Number", strProduct_Number);
            clsData.SetParameterVarChar("@Product_Name", strProduct_Name);
            clsData.SetParameterVarChar("@SKU", strSKU);
            clsData.SetParameterVarChar("@Description", strDescription);
            clsData.SetParameterDecimal("@Quantity", decQuantity);
            clsData.SetParameterDecimal("@Price", decPrice);
            clsData.SetParameterDecimal("@Cost", decCost);
            clsData.SetParameterBit("@Taxable", blTaxable);
            clsData.SetParameterBit("@Taxable2", blTaxable2);
            clsData.SetParameterInt("@Item_Order", Convert.ToInt32(lngItem_Order));
            clsData.SetParameterBit("@Memo_Item", blMemo_Item);
            clsData.SetParameterVarChar("@Bin_Location", strBin_Location);
            clsData.SetParameterInt("@EmployeeID", Convert.ToInt32(lngEmployeeID));
            clsData.SetParameterVarChar("@Default_Pricing", strDefault_Pricing);
            clsData.ExecuteInsertSQL();
            // If ExecuteInsertSQL failed, InsertID is still 0 on this new csData, so Item_ID
            // becomes 0.
            this.Item_ID = clsData.InsertID;

            // A fresh object has QuantityHold 0, so stock falls by the full Quantity. If the
            // object was loaded earlier, QuantityHold still holds that quantity. For example,
            // inserting a copy of a loaded line of 5 changes stock by 0.
            UpdateStockLevel();
            this.QuantityHold = this.Quantity;

            if (clsData.ErrorReturn != "")
            {
                this.ErrorReturn = clsData.ErrorReturn;
            }
            clsData = null;        
        }

        #endregion

        //
        // Update Product Stock Level
        //
        private void UpdateStockLevel()
        {
            // With Product_ID 0, no product is read or changed.
            if (this.Product_ID != 0)
            {
                // A positive change means more was sold since the last save, so stock falls. A
                // negative change returns stock: hold 8 and quantity 6 give -2, and stock rises by
                // 2.
                decimal decUpdate = this.Quantity - this.QuantityHold;

                Products.csProducts clsProduct = new Products.csProducts();
                clsProduct.Product_ID = this.Product_ID;
                clsProduct.SelectProducts();
                // A product whose Service flag is set keeps its stock untouched.
                if (clsProduct.Service == false)
                {
                    // Convert.ToInt32 rounds a fractional change to the nearest whole number, with
                    // halves going to the even number, so 2.5 becomes 2 and 3.5 becomes 4.
                    clsProduct.Stock = clsProduct.Stock - Convert.ToInt32(decUpdate);
                    clsProduct.UpdateProducts();
                }
                clsProduct = null;
            }
        }

        //
        // Restore Product Stock Level
        //
        public void RestoreStockLevel()
        {
            if (this.Product_ID != 0)
            {
                // Adds QuantityHold back without changing Quantity or QuantityHold, so each call
                // adds the same amount again.
                decimal decUpdate = this.QuantityHold;

                Products.csProducts clsProduct = new Products.csProducts();
                clsProduct.Product_ID = this.Product_ID;
                clsProduct.SelectProducts();
                if (clsProduct.Service == false)
                {
                    // Uses the same rounding as UpdateStockLevel, but adds where that method
                    // subtracts.
                    clsProduct.Stock = clsProduct.Stock + Convert.ToInt32(decUpdate);
                    clsProduct.UpdateProducts();
                }
                clsProduct = null;
            }
        }
    }
}
