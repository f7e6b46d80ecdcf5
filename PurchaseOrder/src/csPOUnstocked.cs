/*
 * Reads, inserts and updates one unstocked-item record of a purchase order. Each method creates
 * its own csData object on the connection from a new csGlobal and runs a stored procedure. It then
 * fills DataOut and the properties, or copies the data layer's message into ErrorReturn. A caller
 * sets PO_Unstock_Item_ID or PO_ID, calls a method, and checks ErrorReturn; update and insert send
 * every property, so the object's current state becomes the stored row.
 */
using System;
using System.Data;


namespace PurchaseOrder
{
	/// <summary>
	/// Class library to add, edit items unstocked from purchaseorders
	/// </summary>
	public class csPOUnstocked
	{
		/// <summary>
		/// Empty means no error. Methods set it only on failure and never clear it, so an earlier
		/// message stays until the caller resets it.
		/// </summary>
		private string sErrorReturn = "";
		private DataTable dtDataOut;
		private long lngPO_Unstock_Item_ID;
		private long lngPO_ID;
		private long lngProduct_ID;
		private string strProduct_Number = "";
		private decimal decQuantity;
		/// <summary>
		/// Defaults to today's date at midnight, so an insert without an explicit date records the
		/// current day.
		/// </summary>
		private DateTime dtDate_Unstocked = System.DateTime.Today;
		private bool blItem_Unstocked;
		// The datatable that is returned.
		public DataTable DataOut
		{
			get { return dtDataOut; }
			set { dtDataOut = value; }
		}

		// The error message returned buy the class
		public string ErrorReturn
		{
			get { return sErrorReturn; }
			set { sErrorReturn = value; }
		}
		public long PO_Unstock_Item_ID
		{
			get { return lngPO_Unstock_Item_ID; }
			set { lngPO_Unstock_Item_ID = value; }
		}
		public long PO_ID
		{
			get { return lngPO_ID; }
			set { lngPO_ID = value; }
		}
		public long Product_ID
		{
			get { return lngProduct_ID; }
			set { lngProduct_ID = value; }
		}
		public string Product_Number
		{
			get { return strProduct_Number; }
			set { strProduct_Number = value; }
		}
		public decimal Quantity
		{
			get { return decQuantity; }
			set { decQuantity = value; }
		}
		public DateTime Date_Unstocked
		{
			get { return dtDate_Unstocked; }
			set { dtDate_Unstocked = value; }
		}
		public bool Item_Unstocked
		{
			get { return blItem_Unstocked; }
			set { blItem_Unstocked = value; }
		}
		public void SelectPOItemsUnstock()
		{
			// The key is appended as text; for example, an ID of 9 runs "sp_POItemsUnstock_Select
			// 9".
			string sSQl = "sp_POItemsUnstock_Select " + lngPO_Unstock_Item_ID;
			// Set Conn Object
			GarnoNex.csGlobal oGlobal = new GarnoNex.csGlobal();
			PCData.csData oData = new PCData.csData();
			System.Data.DataRow dr = null;
			oData.ConnVistaDB = oGlobal.Conn;
			oData.SQL = sSQl;
			oData.FillDataTableVistaDB();

			if (oData.ErrorReturn == "")
			{
				dtDataOut = oData.DataOut;
				// Only the first row is read. When nothing matches, DataOut is an empty table and
				// the properties keep their earlier values.
				if (dtDataOut.Rows.Count > 0)
				{
					dr = dtDataOut.Rows[0];
					// A null column turns into an empty string through ToString, so that field is
					// skipped and its property keeps its previous value.
					if (dr["PO_Unstock_Item_ID"].ToString() != "")
						PO_Unstock_Item_ID = System.Convert.ToInt64(dr["PO_Unstock_Item_ID"].ToString());
					if (dr["PO_ID"].ToString() != "")
						PO_ID = System.Convert.ToInt64(dr["PO_ID"].ToString());
					if (dr["Product_ID"].ToString() != "")
						Product_ID = System.Convert.ToInt64(dr["Product_ID"].ToString());
					if (dr["Product_Number"].ToString() != "")
						Product_Number = dr["Product_Number"].ToString();
					if (dr["Quantity"].ToString() != "")
						Quantity = System.Convert.ToDecimal(dr["Quantity"].ToString());
					if (dr["Date_Unstocked"].ToString() != "")
						Date_Unstocked = System.Convert.ToDateTime(dr["Date_Unstocked"].ToString());
					// Convert.ToBoolean on a string accepts only "True" or "False" in any case,
					// the text a DataRow gives for a boolean value.
					if (dr["Item_Unstocked"].ToString() != "")
						Item_Unstocked = System.Convert.ToBoolean(dr["Item_Unstocked"].ToString());
				}
			}
			else
			{
				// Capture Error Native OleDb Error Message.
				ErrorReturn = oData.ErrorReturn;
			}
			oData = null;
		}

		/// <summary>
		/// Only DataOut is filled; the properties are left as they were.
		/// </summary>
		public void SelectPOItemsUnstockAll()
		{
			string sSQl = "sp_POItemsUnstock_Select_All";
			// Set Conn Object
			GarnoNex.csGlobal oGlobal = new GarnoNex.csGlobal();
			PCData.csData oData = new PCData.csData();
			oData.ConnVistaDB = oGlobal.Conn;
			oData.SQL = sSQl;
			oData.FillDataTableVistaDB();
			if (oData.ErrorReturn == "")
			{
				dtDataOut = oData.DataOut;
			}
			else
			{
				// Capture Error Native OleDb Error Message.
				ErrorReturn = oData.ErrorReturn;
			}
			oData = null;
		}

		public void SelectPOItemsUnstockAllPO()
		{
			// Lists the unstocked items of the order in PO_ID; for example, PO_ID 7 runs
			// "sp_POItemsUnstock_Select_All_PO 7".
			string sSQl = "sp_POItemsUnstock_Select_All_PO " + lngPO_ID;
			// Set Conn Object
			GarnoNex.csGlobal oGlobal = new GarnoNex.csGlobal();
			PCData.csData oData = new PCData.csData();
			oData.ConnVistaDB = oGlobal.Conn;
			oData.SQL = sSQl;
			oData.FillDataTableVistaDB();
			if (oData.ErrorReturn == "")
			{
				dtDataOut = oData.DataOut;
			}
			else
			{
				// Capture Error Native OleDb Error Message.
				ErrorReturn = oData.ErrorReturn;
			}
			oData = null;
		}

		public void UpdatePOItemsUnstock()
		{
			// Set Conn Object
			GarnoNex.csGlobal oGlobal = new GarnoNex.csGlobal();
			PCData.csData oData = new PCData.csData();
			oData.ConnVistaDB = oGlobal.Conn;
			oData.SetCommandUpdate("sp_POItemsUnstock_Update");
			// Convert.ToInt32 throws OverflowException for IDs outside the int range, before the
			// command is executed.
			oData.SetParameterInt("@PO_Unstock_Item_ID", System.Convert.ToInt32(lngPO_Unstock_Item_ID));
			oData.SetParameterInt("@PO_ID", System.Convert.ToInt32(lngPO_ID));
			oData.SetParameterInt("@Product_ID", System.Convert.ToInt32(lngProduct_ID));
			oData.SetParameterVarChar("@Product_Number", strProduct_Number);
			oData.SetParameterDecimal("@Quantity", decQuantity);
			oData.SetParameterDateTime("@Date_Unstocked", dtDate_Unstocked);
			oData.SetParameterBit("@Item_Unstocked", blItem_Unstocked);
			oData.ExecuteUpdateSQL();
			if (oData.ErrorReturn != "")
			{
				ErrorReturn = oData.ErrorReturn;
			}
			oData = null;
		}
		public void InsertPOItemsUnstock()
		{
			// Set Conn Object
			GarnoNex.csGlobal oGlobal = new GarnoNex.csGlobal();
			PCData.csData oData = new PCData.csData();
			oData.ConnVistaDB = oGlobal.Conn;
			// Sends the same parameters as the update, including the current PO_Unstock_Item_ID.
			oData.SetCommandInsert("sp_POItemsUnstock_Insert");
			oData.SetParameterInt("@PO_Unstock_Item_ID", System.Convert.ToInt32(lngPO_Unstock_Item_ID));
			oData.SetParameterInt("@PO_ID", System.Convert.ToInt32(lngPO_ID));
			oData.SetParameterInt("@Product_ID", System.Convert.ToInt32(lngProduct_ID));
			oData.SetParameterVarChar("@Product_Number", strProduct_Number);
			oData.SetParameterDecimal("@Quantity", decQuantity);
			oData.SetParameterDateTime("@Date_Unstocked", dtDate_Unstocked);
			oData.SetParameterBit("@Item_Unstocked", blItem_Unstocked);
			oData.ExecuteInsertSQL();
			// The new key is copied into PO_Unstock_Item_ID before the error check, so it is
			// replaced even when the insert reported an error.
			lngPO_Unstock_Item_ID = oData.InsertID;
			if (oData.ErrorReturn != "")
			{
				ErrorReturn = oData.ErrorReturn;
			}
			oData = null;
		}
	}
}
