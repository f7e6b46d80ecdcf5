/*
 * Reads, inserts, updates and deletes one received-item record of a purchase order, using the
 * class's properties as both the input and the output of each call. Each method builds its own
 * csData object, gives it the connection from a new csGlobal, and runs a stored procedure or SQL
 * text. It then copies the results into DataOut and the properties, or copies the data layer's
 * message into ErrorReturn. A caller sets PO_Receive_Item_ID or PO_ID first, calls a method, and
 * checks ErrorReturn afterwards.
 */
using System;
using System.Data;


namespace PurchaseOrder
{
	/// <summary>
	/// Class library to add, edit, delete items received in purchaseorders
	/// </summary>
	public class csPOReceived
	{
		/// <summary>
		/// Empty means no error. Methods write it only on failure and never clear it, so a message
		/// from an earlier call stays until the caller resets it.
		/// </summary>
		private string sErrorReturn = "";
		private DataTable dtDataOut;
		private long lngPO_Receive_Item_ID;
		private long lngPO_ID;
		private long lngProduct_ID;
		private string strProduct_Number = "";
		private string strVendor_Code = "";
		private decimal decQuantity;
		/// <summary>
		/// Defaults to today's date at midnight, so an insert without an explicit date records the
		/// current day.
		/// </summary>
		private DateTime dtDate_Received = System.DateTime.Today;
		private bool blItem_Received;
		private string strPOItemsReceived = "";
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
		public long PO_Receive_Item_ID
		{
			get { return lngPO_Receive_Item_ID; }
			set { lngPO_Receive_Item_ID = value; }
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
		public string Vendor_Code
		{
			get { return strVendor_Code; }
			set { strVendor_Code = value; }
		}
		public decimal Quantity
		{
			get { return decQuantity; }
			set { decQuantity = value; }
		}
		public DateTime Date_Received
		{
			get { return dtDate_Received; }
			set { dtDate_Received = value; }
		}
		public bool Item_Received
		{
			get { return blItem_Received; }
			set { blItem_Received = value; }
		}
		public string POItemsReceived
		{
			get { return strPOItemsReceived; }
			set { strPOItemsReceived = value; }
		}
		public void SelectPOItemsReceived()
		{
			// The key is appended as text to the procedure call; for example, an ID of 42 gives
			// "sp_POItemsReceived_Select 42".
			string sSQl = "sp_POItemsReceived_Select " + lngPO_Receive_Item_ID;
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
				// Only the first row is read. When the key matches nothing, DataOut holds an empty
				// table and every property keeps its earlier value.
				if (dtDataOut.Rows.Count > 0)
				{
					dr = dtDataOut.Rows[0];
					// A null column gives an empty string from ToString, so each field is copied
					// only when it has a value; otherwise the property keeps what it held before.
					if (dr["PO_Receive_Item_ID"].ToString() != "")
						PO_Receive_Item_ID = System.Convert.ToInt64(dr["PO_Receive_Item_ID"].ToString());
					if (dr["PO_ID"].ToString() != "")
						PO_ID = System.Convert.ToInt64(dr["PO_ID"].ToString());
					if (dr["Product_ID"].ToString() != "")
						Product_ID = System.Convert.ToInt64(dr["Product_ID"].ToString());
					if (dr["Product_Number"].ToString() != "")
						Product_Number = dr["Product_Number"].ToString();
					if (dr["Vendor_Code"].ToString() != "")
						Vendor_Code = dr["Vendor_Code"].ToString();
					if (dr["Quantity"].ToString() != "")
						Quantity = System.Convert.ToDecimal(dr["Quantity"].ToString());
					if (dr["Date_Received"].ToString() != "")
						Date_Received = System.Convert.ToDateTime(dr["Date_Received"].ToString());
					// Convert.ToBoolean on a string accepts only "True" or "False" in any case,
					// which is the text a DataRow gives for a boolean value.
					if (dr["Item_Received"].ToString() != "")
						Item_Received = System.Convert.ToBoolean(dr["Item_Received"].ToString());
				}
			}
			else
			{
				// Capture Error Native OleDb Error Message.
				ErrorReturn = oData.ErrorReturn;
			}
			oData = null;
		}

		public void SelectPOItemsReceivedAll()
		{
			// Fetches every received item. Unlike the single-row select, it only fills DataOut and
			// leaves the properties untouched.
			string sSQl = "sp_POItemsReceived_Select_All";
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

		public void SelectPOItemsReceivedAllPO()
		{
			// Lists the received items of the order in PO_ID; for example, PO_ID 7 runs
			// "sp_POItemsReceived_Select_All_PO 7".
			string sSQl = "sp_POItemsReceived_Select_All_PO " + lngPO_ID;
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

		public void UpdatePOItemsReceived()
		{
			// Set Conn Object
			GarnoNex.csGlobal oGlobal = new GarnoNex.csGlobal();
			PCData.csData oData = new PCData.csData();
			oData.ConnVistaDB = oGlobal.Conn;
			// Every property is sent, so the stored row is overwritten with the object's whole
			// current state; load it with SelectPOItemsReceived first when only one field should
			// change.
			oData.SetCommandUpdate("sp_POItemsReceived_Update");
			// Convert.ToInt32 throws OverflowException for IDs outside the int range, before the
			// command is executed.
			oData.SetParameterInt("@PO_Receive_Item_ID", System.Convert.ToInt32(lngPO_Receive_Item_ID));
			oData.SetParameterInt("@PO_ID", System.Convert.ToInt32(lngPO_ID));
			oData.SetParameterInt("@Product_ID", System.Convert.ToInt32(lngProduct_ID));
			oData.SetParameterVarChar("@Product_Number", strProduct_Number);
			oData.SetParameterVarChar("@Vendor_Code", strVendor_Code);
			oData.SetParameterDecimal("@Quantity", decQuantity);
			oData.SetParameterDateTime("@Date_Received", dtDate_Received);
			oData.SetParameterBit("@Item_Received", blItem_Received);
			oData.ExecuteUpdateSQL();
			if (oData.ErrorReturn != "")
			{
				ErrorReturn = oData.ErrorReturn;
			}
			oData = null;
		}
		public void InsertPOItemsReceived()
		{
			// Set Conn Object
			GarnoNex.csGlobal oGlobal = new GarnoNex.csGlobal();
			PCData.csData oData = new PCData.csData();
			oData.ConnVistaDB = oGlobal.Conn;
			// Sends the same parameters as the update, including the current PO_Receive_Item_ID.
			oData.SetCommandInsert("sp_POItemsReceived_Insert");
			oData.SetParameterInt("@PO_Receive_Item_ID", System.Convert.ToInt32(lngPO_Receive_Item_ID));
			oData.SetParameterInt("@PO_ID", System.Convert.ToInt32(lngPO_ID));
			oData.SetParameterInt("@Product_ID", System.Convert.ToInt32(lngProduct_ID));
			oData.SetParameterVarChar("@Product_Number", strProduct_Number);
			oData.SetParameterVarChar("@Vendor_Code", strVendor_Code);
			oData.SetParameterDecimal("@Quantity", decQuantity);
			oData.SetParameterDateTime("@Date_Received", dtDate_Received);
			oData.SetParameterBit("@Item_Received", blItem_Received);
			oData.ExecuteInsertSQL();
			// The new key is read back into PO_Receive_Item_ID before the error check, so it is
			// replaced even when the insert reported an error.
			lngPO_Receive_Item_ID = oData.InsertID;
			if (oData.ErrorReturn != "")
			{
				ErrorReturn = oData.ErrorReturn;
			}
			oData = null;
		}
		public void DeletePOItemReceived()
		{
			// Deletes by the current PO_Receive_Item_ID using plain SQL text rather than a stored
			// procedure. An ID left at its default of 0 deletes only a row whose key is 0.
			string sSQl = "Delete From tblPOItemsReceived Where [PO_Receive_Item_ID] = " + lngPO_Receive_Item_ID;
			// Set Conn Object
			GarnoNex.csGlobal oGlobal = new GarnoNex.csGlobal();
			PCData.csData oData = new PCData.csData();
			oData.ConnVistaDB = oGlobal.Conn;
			oData.SQL = sSQl;
			// DataOut and the properties are not changed by the delete.
			oData.UpdateDataVistaDB();
			if (oData.ErrorReturn != "")
			{
				// Capture Error Native OleDb Error Message.
				ErrorReturn = oData.ErrorReturn;
			}
		}
	}
}
