using System;
using System.Data;

using PCData;
using GarnoNex; 

namespace PurchaseOrder
{
	/// <summary>
	/// Summary description for csPOOrdered.
	/// </summary>
	public class csPOOrdered
	{
		#region Properties
		public DataTable DataOut
		{
			set
			{
				dtDataOut = value;
			}
			get
			{
				return dtDataOut;
			}
		}  

		public string ErrorReturn
		{
			set
			{
				sErrorReturn = value;
			}
			get
			{
				return sErrorReturn;
			}
		}  

		public long PO_Order_Item_ID
		{
			set
			{
				lngPO_Order_Item_ID = value;
			}
			get
			{
				return lngPO_Order_Item_ID;
			}
		}  

		public long PO_ID
		{
			set
			{
				lngPO_ID = value;
			}
			get
			{
				return lngPO_ID;
			}
		}  
		
		public long Product_ID
		{
			set
			{
				lngProduct_ID=value;
			}
			get
			{
				return lngProduct_ID;
			}
		}

		public string Product_Number
		{
			set
			{
				strProduct_Number = value;
			}
			get
			{
				return strProduct_Number;
			}
		}
		
		public string Vendor_Code
		{
			set
			{
				strVendor_Code = value;
			}
			get
			{
				return strVendor_Code;
			}
		}

		public decimal Quantity
		{
			set
			{
				decQuantity=value;
			}
			get
			{
				return decQuantity;
			}
		}
		
		public decimal Discount
		{
			set
			{
				decDiscount=value;
			}
			get
			{
				return decDiscount;
			}
		}
		
		public decimal Unit_Price
		{
			set
			{
				decUnit_Price=value;
			}
			get
			{
				return decUnit_Price;
			}
		}

		public decimal SubTotal
		{
			set
			{
				decSubTotal=value;
			}
			get
			{
				return decSubTotal;
			}
		}
		
		
		public bool DiscPercent
		{
			set
			{
				blDiscPercent=value;
			}
			get
			{
				return blDiscPercent;
			}
		}

		//For deleting items
		public string POItemsOrdered
		{
			set
			{
				strPOItemsOrdered=value;
			}
			get
			{
				return strPOItemsOrdered;
			}
		}
		#endregion

		#region Fields
		private string sErrorReturn="";
		private DataTable dtDataOut;
		private long lngPO_Order_Item_ID;
		private long lngPO_ID;
		private long lngProduct_ID;
		private string strProduct_Number="";
		private string strVendor_Code="";
		private decimal decQuantity;
		private decimal decDiscount;
		private decimal decUnit_Price;
		private decimal decSubTotal;
		private bool blDiscPercent;
		private string strPOItemsOrdered="";
		#endregion

		#region Methods

		public void SelectPOItemsOrdered()
		{
			string sSQL;

			//create the global object 
			csGlobal objGlobal = new csGlobal();
			//declare the data object
			csData objData = new csData();

			DataRow drDataOut=null;
                
			//create the SQL select statement
			sSQL = "sp_POItemsOrdered_Select " + PO_Order_Item_ID;
			
			//assign the connection string to the data object
			objData.ConnVistaDB = objGlobal.Conn;
			// assign the SELECT SQL statement to the data object
			objData.SQL = sSQL;
			// and fill the data table
			objData.FillDataTableVistaDB();

			if (objData.ErrorReturn == "")
			{
				dtDataOut = objData.DataOut;
                if (dtDataOut.Rows.Count!=0)
                {
                    drDataOut = dtDataOut.Rows[0];
                    //assign the outputs from the stored procedures to the class properties
                    if(drDataOut["PO_Order_Item_ID"].ToString() != "") PO_Order_Item_ID = Convert.ToInt64(drDataOut["PO_Order_Item_ID"].ToString());
                    if(drDataOut["PO_ID"].ToString() != "") PO_ID = Convert.ToInt64(drDataOut["PO_ID"].ToString());
                    if(drDataOut["Product_ID"].ToString()!="") Product_ID=Convert.ToInt64(drDataOut["Product_ID"].ToString());
                    if(drDataOut["Product_Number"].ToString()!="") Product_Number = drDataOut["Product_Number"].ToString();
                    if(drDataOut["Vendor_Code"].ToString()!="") Vendor_Code = drDataOut["Vendor_Code"].ToString();
                    if(drDataOut["Quantity"].ToString()!="") Quantity=Convert.ToDecimal(drDataOut["Quantity"].ToString());
                    if(drDataOut["Discount"].ToString()!="") Discount=Convert.ToDecimal(drDataOut["Discount"].ToString());
                    if(drDataOut["Unit_Price"].ToString()!="") Unit_Price=Convert.ToDecimal(drDataOut["Unit_Price"].ToString());
                    if(drDataOut["SubTotal"].ToString()!="") SubTotal=Convert.ToDecimal(drDataOut["SubTotal"].ToString());
                    if(drDataOut["DiscPercent"].ToString()!="") DiscPercent=Convert.ToBoolean(drDataOut["DiscPercent"].ToString());
                }
			}
			else
			{
				ErrorReturn = objData.ErrorReturn;
			}
			objData=null;
		}
		
		public void SelectPOItemsOrderedAll()
		{
			string sSQL;
			//create the global object 
			csGlobal objGlobal = new csGlobal();
			//declare the data object
			csData objData = new csData();
                
			//create the SQL select statement
			sSQL = "sp_POItemsOrdered_Select_All";
			
			//assign the connection string to the data object
			objData.ConnVistaDB = objGlobal.Conn;
			// assign the SELECT SQL statement to the data object
			objData.SQL = sSQL;
			// and fill the data table
			objData.FillDataTableVistaDB();

			if (objData.ErrorReturn == "")
			{
				dtDataOut = objData.DataOut;
			}
			else
			{
				ErrorReturn = objData.ErrorReturn;
			}
			objData=null;
		}

		public void SelectPOItemsOrderedAllPO()
		{
			string sSQL;
			//create the global object 
			csGlobal objGlobal = new csGlobal();
			//declare the data object
			csData objData = new csData();
                
			//create the SQL select statement
			sSQL = "sp_POItemsOrdered_Select_All_PO " + PO_ID;
			
			//assign the connection string to the data object
			objData.ConnVistaDB = objGlobal.Conn;
			// assign the SELECT SQL statement to the data object
			objData.SQL = sSQL;
			// and fill the data table
			objData.FillDataTableVistaDB();

			if (objData.ErrorReturn == "")
			{
				dtDataOut = objData.DataOut;
			}
			else
			{
				ErrorReturn = objData.ErrorReturn;
			}
			objData=null;
		}

		public void UpdatePOItemsOrdered()
		{
			csGlobal objGlobal = new csGlobal();
			//declare the data object
			csData objData = new csData();
			//assign the connection string to the data object
			objData.ConnVistaDB = objGlobal.Conn; 

			objData.SetCommandUpdate("sp_POItemsOrdered_Update");

			objData.SetParameterInt("@PO_Order_Item_ID",Convert.ToInt32(lngPO_Order_Item_ID));
			objData.SetParameterInt("@PO_ID",Convert.ToInt32(lngPO_ID));
			objData.SetParameterInt("@Product_ID",Convert.ToInt32(lngProduct_ID));
			objData.SetParameterVarChar("@Product_Number",strProduct_Number);
			objData.SetParameterVarChar("@Vendor_Code",strVendor_Code);
			objData.SetParameterDecimal("@Quantity",decQuantity);
			objData.SetParameterDecimal("@Discount",decDiscount);
			objData.SetParameterDecimal("@Unit_Price",decUnit_Price);
			objData.SetParameterDecimal("@SubTotal",decSubTotal);
			objData.SetParameterBit("@DiscPercent",blDiscPercent);
			
			objData.ExecuteUpdateSQL();

			if (objData.ErrorReturn != "")
			{
				ErrorReturn = objData.ErrorReturn;
			}
			objData=null;
		}
		
		public void InsertPOItemsOrdered()
		{
			csGlobal objGlobal = new csGlobal();
			//declare the data object
			csData objData = new csData();
			//assign the connection string to the data object
			objData.ConnVistaDB = objGlobal.Conn; 

			objData.SetCommandInsert("sp_POItemsOrdered_Insert");

			objData.SetParameterInt("@PO_Order_Item_ID",Convert.ToInt32(lngPO_Order_Item_ID));
			objData.SetParameterInt("@PO_ID",Convert.ToInt32(lngPO_ID));			
			objData.SetParameterInt("@Product_ID",Convert.ToInt32(lngProduct_ID));
			objData.SetParameterVarChar("@Product_Number",strProduct_Number);
			objData.SetParameterVarChar("@Vendor_Code",strVendor_Code);
			objData.SetParameterDecimal("@Quantity",decQuantity);
			objData.SetParameterDecimal("@Discount",decDiscount);
			objData.SetParameterDecimal("@Unit_Price",decUnit_Price);
			objData.SetParameterDecimal("@SubTotal",decSubTotal);
			objData.SetParameterBit("@DiscPercent",blDiscPercent);

			objData.ExecuteInsertSQL();
			lngPO_Order_Item_ID = objData.InsertID;

			if (objData.ErrorReturn != "")
			{
				ErrorReturn = objData.ErrorReturn;
			}
			objData=null;
		}	

		public void DeletePOItemOrdered()
		{
			string sSQL;

			//keep only numeric IDs from the list
			string sIDs="";
			foreach(string sID in (strPOItemsOrdered ?? "").Split(','))
			{
				long lngID;
				if(long.TryParse(sID.Trim(), out lngID)) sIDs += (sIDs=="" ? "" : ",") + lngID;
			}

			sSQL="Delete From tblPOItemsOrdered Where " + (sIDs=="" ? "" : "[PO_Order_Item_ID] Not In (" + sIDs + ") and ") + "PO_ID = " + lngPO_ID;

			//create the global object 
			csGlobal objGlobal = new csGlobal();
			//declare the data object
			csData objData = new csData();
			// assign the connection string to the data object
			objData.ConnVistaDB = objGlobal.Conn;
			objData.SQL = sSQL;
			objData.UpdateDataVistaDB();

			if (objData.ErrorReturn != "")
			{
				ErrorReturn = objData.ErrorReturn;
			}
		}
		#endregion
	}
}
