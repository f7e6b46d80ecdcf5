/*
 * Reads, inserts and updates one returned-item record of a purchase order, with price, discount
 * and subtotal values kept alongside the quantity. Each method creates its own csData object on
 * the connection from a new csGlobal, runs a stored procedure, and either moves the results into
 * DataOut and the properties or copies the data layer's message into ErrorReturn. The properties
 * carry state between calls: a select fills them, and an update or insert sends all of them back.
 * Discount, Unit_Price, SubTotal and DiscPercent are stored and returned as given, and nothing
 * here computes SubTotal from the other values.
 */
using System;
using System.Data;


namespace PurchaseOrder
{
	/// <summary>
	/// Class library to add, edit items returned in purchaseorders
	/// </summary>
	public class csPOReturned
	{
		/// <summary>
		/// Empty means no error. It is written only on failure and never cleared, so a message from
		/// an earlier call remains until the caller resets it.
		/// </summary>
		private string sErrorReturn = "";
		private DataTable dtDataOut;
		private long lngPO_Return_Item_ID;
		private long lngPO_ID;
		private long lngProduct_ID;
		private string strProduct_Number = "";
		private string strVendor_Code = "";
		private decimal decQuantity;
		/// <summary>
		/// Passed through unchanged; no method here combines it with Unit_Price, Quantity or
		/// DiscPercent.
		/// </summary>
		private decimal decDiscount;
		private decimal decUnit_Price;
		/// <summary>
		/// Not derived here; it is whatever the caller set or the last select loaded.
		/// </summary>
		private decimal decSubTotal;
		private bool blDiscPercent;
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
		public long PO_Return_Item_ID
		{
			get { return lngPO_Return_Item_ID; }
			set { lngPO_Return_Item_ID = value; }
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
		public decimal Discount
		{
			get { return decDiscount; }
			set { decDiscount = value; }
		}
		public decimal Unit_Price
		{
			get { return decUnit_Price; }
			set { decUnit_Price = value; }
		}
		public decimal SubTotal
		{
			get { return decSubTotal; }
			set { decSubTotal = value; }
		}
		public bool DiscPercent
		{
			get { return blDiscPercent; }
			set { blDiscPercent = value; }
		}
		public void SelectPOItemsReturned()
		{
			// The key is appended as text; for example, an ID of 15 runs
			// "sp_POItemsReturned_Select 15".
			string sSQl = "sp_POItemsReturned_Select " + lngPO_Return_Item_ID;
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
				// Only the first row is read. An empty result leaves DataOut as an empty table and
				// every property at its earlier value.
				if (dtDataOut.Rows.Count > 0)
				{
					dr = dtDataOut.Rows[0];
					// A null column turns into an empty string through ToString, so that field is
					// skipped and its property keeps the value it had before the call.
					if (dr["PO_Return_Item_ID"].ToString() != "")
						PO_Return_Item_ID = System.Convert.ToInt64(dr["PO_Return_Item_ID"].ToString());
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
					if (dr["Discount"].ToString() != "")
						Discount = System.Convert.ToDecimal(dr["Discount"].ToString());
					if (dr["Unit_Price"].ToString() != "")
						Unit_Price = System.Convert.ToDecimal(dr["Unit_Price"].ToString());
					if (dr["SubTotal"].ToString() != "")
						SubTotal = System.Convert.ToDecimal(dr["SubTotal"].ToString());
					// Convert.ToBoolean on a string accepts only "True" or "False" in any case,
					// the text a DataRow gives for a boolean value.
					if (dr["DiscPercent"].ToString() != "")
						DiscPercent = System.Convert.ToBoolean(dr["DiscPercent"].ToString());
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
		/// Fills DataOut with every returned item and also copies the first row into the
		/// properties. After the call, the properties describe whichever row the procedure lists
		/// first, not the one in PO_Return_Item_ID.
		/// </summary>
		public void SelectPOItemsReturnedAll()
		{
			string sSQl = "sp_POItemsReturned_Select_All";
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
				// On an empty table, the properties keep their earlier values.
				if (dtDataOut.Rows.Count > 0)
				{
					dr = dtDataOut.Rows[0];
					if (dr["PO_Return_Item_ID"].ToString() != "")
						PO_Return_Item_ID = System.Convert.ToInt64(dr["PO_Return_Item_ID"].ToString());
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
					if (dr["Discount"].ToString() != "")
						Discount = System.Convert.ToDecimal(dr["Discount"].ToString());
					if (dr["Unit_Price"].ToString() != "")
						Unit_Price = System.Convert.ToDecimal(dr["Unit_Price"].ToString());
					if (dr["SubTotal"].ToString() != "")
						SubTotal = System.Convert.ToDecimal(dr["SubTotal"].ToString());
					if (dr["DiscPercent"].ToString() != "")
						DiscPercent = System.Convert.ToBoolean(dr["DiscPercent"].ToString());
				}
			}
			else
			{
				// Capture Error Native OleDb Error Message.
				ErrorReturn = oData.ErrorReturn;
			}
			oData = null;
		}

		public void SelectPOItemsReturnedAllPO()
		{
			// Lists the returned items of the order in PO_ID; for example, PO_ID 7 runs
			// "sp_POItemsReturned_Select_All_PO 7". Only DataOut is filled here.
			string sSQl = "sp_POItemsReturned_Select_All_PO " + lngPO_ID;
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

		public void UpdatePOItemsReturned()
		{
			// Set Conn Object
			GarnoNex.csGlobal oGlobal = new GarnoNex.csGlobal();
			PCData.csData oData = new PCData.csData();
			oData.ConnVistaDB = oGlobal.Conn;
			// Every property is sent, price fields included, so the stored row becomes the
			// object's full current state; load it first when only one field should change.
			oData.SetCommandUpdate("sp_POItemsReturned_Update");
			// Convert.ToInt32 throws OverflowException for IDs outside the int range, before the
			// command is executed.
			oData.SetParameterInt("@PO_Return_Item_ID", System.Convert.ToInt32(lngPO_Return_Item_ID));
			oData.SetParameterInt("@PO_ID", System.Convert.ToInt32(lngPO_ID));
			oData.SetParameterInt("@Product_ID", System.Convert.ToInt32(lngProduct_ID));
			oData.SetParameterVarChar("@Product_Number", strProduct_Number);
			oData.SetParameterVarChar("@Vendor_Code", strVendor_Code);
			oData.SetParameterDecimal("@Quantity", decQuantity);
			oData.SetParameterDecimal("@Discount", decDiscount);
			oData.SetParameterDecimal("@Unit_Price", decUnit_Price);
			oData.SetParameterDecimal("@SubTotal", decSubTotal);
			oData.SetParameterBit("@DiscPercent", blDiscPercent);
			oData.ExecuteUpdateSQL();
			if (oData.ErrorReturn != "")
			{
				ErrorReturn = oData.ErrorReturn;
			}
			oData = null;
		}
		public void InsertPOItemsReturned()
		{
			// Set Conn Object
			GarnoNex.csGlobal oGlobal = new GarnoNex.csGlobal();
			PCData.csData oData = new PCData.csData();
			oData.ConnVistaDB = oGlobal.Conn;
			// Sends the same parameters as the update, including the current PO_Return_Item_ID.
			oData.SetCommandInsert("sp_POItemsReturned_Insert");
			oData.SetParameterInt("@PO_Return_Item_ID", System.Convert.ToInt32(lngPO_Return_Item_ID));
			oData.SetParameterInt("@PO_ID", System.Convert.ToInt32(lngPO_ID));
			oData.SetParameterInt("@Product_ID", System.Convert.ToInt32(lngProduct_ID));
			oData.SetParameterVarChar("@Product_Number", strProduct_Number);
			oData.SetParameterVarChar("@Vendor_Code", strVendor_Code);
			oData.SetParameterDecimal("@Quantity", decQuantity);
			oData.SetParameterDecimal("@Discount", decDiscount);
			oData.SetParameterDecimal("@Unit_Price", decUnit_Price);
			oData.SetParameterDecimal("@SubTotal", decSubTotal);
			oData.SetParameterBit("@DiscPercent", blDiscPercent);
			oData.ExecuteInsertSQL();
			// The new key is copied into PO_Return_Item_ID before the error check, so it is
			// replaced even when the insert reported an error.
			lngPO_Return_Item_ID = oData.InsertID;
			if (oData.ErrorReturn != "")
			{
				ErrorReturn = oData.ErrorReturn;
			}
			oData = null;
		}
	}
}
