/*
 * Maps one purchase-order record between the database and a flat set of properties, making a new
 * data gateway on each call. A caller sets PO_ID and calls SelectPO to load one row into the
 * properties, or fills the properties and calls InsertPO or UpdatePO to write them through stored
 * procedures. DeletePO needs only PO_ID. SelectPOAll and CreatePrintData return tables rather than
 * filling properties, and CreatePrintData also saves its table as an XML file. Each method reports
 * gateway failures by copying the gateway's ErrorReturn text, so callers check ErrorReturn after
 * each call.
 */
using System;
using System.Data;

namespace PurchaseOrder {

	public class csPO {

		#region Class Data Items
		
		#region DataItem for the Data Retrieval Process
		
		/// <summary>
		/// Result table of the most recent successful SelectPO or SelectPOAll; a failed call leaves
		/// the earlier table in place.
		/// </summary>
		private DataTable dtDataOut;
		
		public DataTable DataOut
		{
			set { dtDataOut = value; }
			get { return dtDataOut; }
		}

		/// <summary>
		/// Table filled by CreatePrintData, the same rows that method writes to disk as XML.
		/// </summary>
		private DataTable dtReportOut;
		
		public DataTable ReportOut
		{
			set { dtReportOut = value; }
			get { return dtReportOut; }
		}
		
		#endregion
		#region DataItems for PurchaseOrder
		
		/// <summary>
		/// Empty means no error has been recorded. The methods write it only when the gateway
		/// reports an error and never reset it, so an earlier failure's text survives later
		/// successful calls unless the caller clears it first.
		/// </summary>
		private string sErrorReturn = "";

		/// <summary>
		/// Key of the record: SelectPO, UpdatePO, DeletePO and CreatePrintData read it, and
		/// InsertPO replaces it with the gateway's InsertID. It is held as long but sent as Int32.
		/// </summary>
		private long lngPO_ID = 0;

		private long lngVendor_ID = 0;

		private long lngInvoice_ID = 0;

		private long lngEmployeeID = 0;

		private string strPO_Number = "";

		private string strInvoice_Number = "";

		/// <summary>
		/// DateTime.Today is taken when the object is built, so a date that is never set or loaded
		/// is saved as the construction day at midnight; the other DateTime fields behave the same
		/// way.
		/// </summary>
		private DateTime dtPO_Date_Created = DateTime.Today;

		private DateTime dtPO_Date_Updated = DateTime.Today;

		private string strPO_Status = "";

		private string strVendor_Email = "";

		private string strVendor_Name = "";

		private string strVendor_Phone = "";

		private string strBill_Street1 = "";

		private string strBill_City = "";

		private string strBill_Street2 = "";

		private string strBill_State = "";

		private string strBill_State_Other = "";

		private string strBill_Country = "";

		private string strBill_Zip = "";

		private string strShip_Name = "";

		private string strShip_Street1 = "";

		private string strShip_City = "";

		private string strShip_Street2 = "";

		private string strShip_State = "";

		private string strShip_State_Other = "";

		private string strShip_Country = "";

		private string strShip_Zip = "";

		private string strPO_Notes = "";

		private decimal decPO_SubTotal = 0;

		private decimal decPO_Shipping = 0;

		private decimal decPO_Tax = 0;

		private decimal decPO_Tax2 = 0;

		private decimal decPO_BalanceDue = 0;

		private decimal decPO_Total = 0;

		private double dblShip_Option = 0;

		private string strTerms = "";

		private DateTime dtPO_Date = DateTime.Today;

		private DateTime dtPO_Pay_By = DateTime.Today;

		private string strShip_Other = "";

		private DateTime dtPO_Printed_On = DateTime.Today;

		/// <summary>
		/// Sent as a Bit parameter; it stays false unless a caller sets it or SelectPO reads a
		/// non-empty value.
		/// </summary>
		private bool blShip_Address_Same = false;

		/// <summary>
		/// Rates are doubles while the amounts are decimals, and nothing in this class computes tax
		/// from them, so the caller must keep PO_Tax consistent with PO_Tax_Rate and PO_SubTotal.
		/// </summary>
		private double dblPO_Tax_Rate = 0;

		private double dblPO_Tax_Rate2 = 0;

		private string strTemplate = "";

		private string strBillTo_Text = "";

		private string strShipTo_Text = "";

		private string strBill_Name = "";

		
		#endregion

		#region Property Items
		
		public string ErrorReturn
		{
			set { sErrorReturn = value; }
			get { return sErrorReturn; }
		}

		public long PO_ID
		{
			set { lngPO_ID = value; }
			get { return lngPO_ID; }
		}

		public long Vendor_ID
		{
			set { lngVendor_ID = value; }
			get { return lngVendor_ID; }
		}

		public long Invoice_ID
		{
			set { lngInvoice_ID = value; }
			get { return lngInvoice_ID; }
		}

		public long EmployeeID
		{
			set { lngEmployeeID = value; }
			get { return lngEmployeeID; }
		}

		public string PO_Number
		{
			set { strPO_Number = value; }
			get { return strPO_Number; }
		}

		public string Invoice_Number
		{
			set { strInvoice_Number = value; }
			get { return strInvoice_Number; }
		}

		public DateTime PO_Date_Created
		{
			set { dtPO_Date_Created = value; }
			get { return dtPO_Date_Created; }
		}

		public DateTime PO_Date_Updated
		{
			set { dtPO_Date_Updated = value; }
			get { return dtPO_Date_Updated; }
		}

		public string PO_Status
		{
			set { strPO_Status = value; }
			get { return strPO_Status; }
		}

		public string Vendor_Email
		{
			set { strVendor_Email = value; }
			get { return strVendor_Email; }
		}

		public string Vendor_Name
		{
			set { strVendor_Name = value; }
			get { return strVendor_Name; }
		}

		public string Vendor_Phone
		{
			set { strVendor_Phone = value; }
			get { return strVendor_Phone; }
		}

		public string Bill_Street1
		{
			set { strBill_Street1 = value; }
			get { return strBill_Street1; }
		}

		public string Bill_City
		{
			set { strBill_City = value; }
			get { return strBill_City; }
		}

		public string Bill_Street2
		{
			set { strBill_Street2 = value; }
			get { return strBill_Street2; }
		}

		public string Bill_State
		{
			set { strBill_State = value; }
			get { return strBill_State; }
		}

		public string Bill_State_Other
		{
			set { strBill_State_Other = value; }
			get { return strBill_State_Other; }
		}

		public string Bill_Country
		{
			set { strBill_Country = value; }
			get { return strBill_Country; }
		}

		public string Bill_Zip
		{
			set { strBill_Zip = value; }
			get { return strBill_Zip; }
		}

		public string Ship_Name
		{
			set { strShip_Name = value; }
			get { return strShip_Name; }
		}

		public string Ship_Street1
		{
			set { strShip_Street1 = value; }
			get { return strShip_Street1; }
		}

		public string Ship_City
		{
			set { strShip_City = value; }
			get { return strShip_City; }
		}

		public string Ship_Street2
		{
			set { strShip_Street2 = value; }
			get { return strShip_Street2; }
		}

		public string Ship_State
		{
			set { strShip_State = value; }
			get { return strShip_State; }
		}

		public string Ship_State_Other
		{
			set { strShip_State_Other = value; }
			get { return strShip_State_Other; }
		}

		public string Ship_Country
		{
			set { strShip_Country = value; }
			get { return strShip_Country; }
		}

		public string Ship_Zip
		{
			set { strShip_Zip = value; }
			get { return strShip_Zip; }
		}

		public string PO_Notes
		{
			set { strPO_Notes = value; }
			get { return strPO_Notes; }
		}

		public decimal PO_SubTotal
		{
			set { decPO_SubTotal = value; }
			get { return decPO_SubTotal; }
		}

		public decimal PO_Shipping
		{
			set { decPO_Shipping = value; }
			get { return decPO_Shipping; }
		}

		public decimal PO_Tax
		{
			set { decPO_Tax = value; }
			get { return decPO_Tax; }
		}

		public decimal PO_Tax2
		{
			set { decPO_Tax2 = value; }
			get { return decPO_Tax2; }
		}

		public decimal PO_BalanceDue
		{
			set { decPO_BalanceDue = value; }
			get { return decPO_BalanceDue; }
		}

		public decimal PO_Total
		{
			set { decPO_Total = value; }
			get { return decPO_Total; }
		}

		public double Ship_Option
		{
			set { dblShip_Option = value; }
			get { return dblShip_Option; }
		}

		public string Terms
		{
			set { strTerms = value; }
			get { return strTerms; }
		}

		public DateTime PO_Date
		{
			set { dtPO_Date = value; }
			get { return dtPO_Date; }
		}

		public DateTime PO_Pay_By
		{
			set { dtPO_Pay_By = value; }
			get { return dtPO_Pay_By; }
		}

		public string Ship_Other
		{
			set { strShip_Other = value; }
			get { return strShip_Other; }
		}

		public DateTime PO_Printed_On
		{
			set { dtPO_Printed_On = value; }
			get { return dtPO_Printed_On; }
		}

		public bool Ship_Address_Same
		{
			set { blShip_Address_Same = value; }
			get { return blShip_Address_Same; }
		}

		public double PO_Tax_Rate
		{
			set { dblPO_Tax_Rate = value; }
			get { return dblPO_Tax_Rate; }
		}

		public double PO_Tax_Rate2
		{
			set { dblPO_Tax_Rate2 = value; }
			get { return dblPO_Tax_Rate2; }
		}

		public string Template
		{
			set { strTemplate = value; }
			get { return strTemplate; }
		}

		public string BillTo_Text
		{
			set { strBillTo_Text = value; }
			get { return strBillTo_Text; }
		}

		public string ShipTo_Text
		{
			set { strShipTo_Text = value; }
			get { return strShipTo_Text; }
		}

		public string Bill_Name
		{
			set { strBill_Name = value; }
			get { return strBill_Name; }
		}

		#endregion 
		#endregion
		#region Methods
		/// <summary>
		/// Loads the rows for the current PO_ID into DataOut and copies the first row into the
		/// properties. With zero rows, DataOut is replaced by the empty table and no property
		/// changes.
		/// </summary>
		public void SelectPO() {
			const string spName = "sp_PO_Select";

			string strSQL = "";

			// The ID goes into the command text, not into a parameter: PO_ID 42 gives the text
			// sp_PO_Select 42.
			strSQL = 
				spName
				+ " "
				+ PO_ID

					;
			
			// The connection comes from a new global object on each call; no gateway or connection
			// object is kept in a field between calls.
			GarnoNex.csGlobal go = new GarnoNex.csGlobal();

			PCData.csData datGateway = new PCData.csData();
			
				datGateway.ConnVistaDB = go.Conn;
				datGateway.SQL = strSQL;
				datGateway.FillDataTableVistaDB();

			// The gateway signals success with an empty ErrorReturn, not by throwing.
			if (datGateway.ErrorReturn == "")
			{

				this.DataOut = datGateway.DataOut;

				if (this.DataOut.Rows.Count > 0) {
					DataRow dr;
					// Only the first row is read; any further rows remain available only through
					// DataOut.
					dr = this.DataOut.Rows[0];
					
					// Each column is copied only when its text is non-empty. A DBNull value gives
					// an empty string from ToString, so a null column leaves the property with its
					// current value, whether that is a default or a value from an earlier load.
					if (dr["PO_ID"].ToString() != "") { 
					PO_ID = Convert.ToInt64(dr["PO_ID"].ToString());
					}
					if (dr["Vendor_ID"].ToString() != "") { 
					Vendor_ID = Convert.ToInt64(dr["Vendor_ID"].ToString());
					}
					if (dr["Invoice_ID"].ToString() != "") { 
					Invoice_ID = Convert.ToInt64(dr["Invoice_ID"].ToString());
					}
					if (dr["EmployeeID"].ToString() != "") { 
					EmployeeID = Convert.ToInt64(dr["EmployeeID"].ToString());
					}
					if (dr["PO_Number"].ToString() != "") {
					PO_Number = dr["PO_Number"].ToString();
					}
					if (dr["Invoice_Number"].ToString() != "") {
					Invoice_Number = dr["Invoice_Number"].ToString();
					}
					if (dr["PO_Date_Created"].ToString() != "") { 
					// The date is formatted to text and parsed back with Convert.ToDateTime, both
					// under the current culture; text that will not parse throws FormatException
					// out of this method.
					PO_Date_Created = Convert.ToDateTime(dr["PO_Date_Created"].ToString());
					}
					if (dr["PO_Date_Updated"].ToString() != "") { 
					PO_Date_Updated = Convert.ToDateTime(dr["PO_Date_Updated"].ToString());
					}
					if (dr["PO_Status"].ToString() != "") {
					PO_Status = dr["PO_Status"].ToString();
					}
					if (dr["Vendor_Email"].ToString() != "") {
					Vendor_Email = dr["Vendor_Email"].ToString();
					}
					if (dr["Vendor_Name"].ToString() != "") {
					Vendor_Name = dr["Vendor_Name"].ToString();
					}
					if (dr["Vendor_Phone"].ToString() != "") {
					Vendor_Phone = dr["Vendor_Phone"].ToString();
					}
					if (dr["Bill_Street1"].ToString() != "") {
					Bill_Street1 = dr["Bill_Street1"].ToString();
					}
					if (dr["Bill_City"].ToString() != "") {
					Bill_City = dr["Bill_City"].ToString();
					}
					if (dr["Bill_Street2"].ToString() != "") {
					Bill_Street2 = dr["Bill_Street2"].ToString();
					}
					if (dr["Bill_State"].ToString() != "") {
					Bill_State = dr["Bill_State"].ToString();
					}
					if (dr["Bill_State_Other"].ToString() != "") {
					Bill_State_Other = dr["Bill_State_Other"].ToString();
					}
					if (dr["Bill_Country"].ToString() != "") {
					Bill_Country = dr["Bill_Country"].ToString();
					}
					if (dr["Bill_Zip"].ToString() != "") {
					Bill_Zip = dr["Bill_Zip"].ToString();
					}
					if (dr["Ship_Name"].ToString() != "") {
					Ship_Name = dr["Ship_Name"].ToString();
					}
					if (dr["Ship_Street1"].ToString() != "") {
					Ship_Street1 = dr["Ship_Street1"].ToString();
					}
					if (dr["Ship_City"].ToString() != "") {
					Ship_City = dr["Ship_City"].ToString();
					}
					if (dr["Ship_Street2"].ToString() != "") {
					Ship_Street2 = dr["Ship_Street2"].ToString();
					}
					if (dr["Ship_State"].ToString() != "") {
					Ship_State = dr["Ship_State"].ToString();
					}
					if (dr["Ship_State_Other"].ToString() != "") {
					Ship_State_Other = dr["Ship_State_Other"].ToString();
					}
					if (dr["Ship_Country"].ToString() != "") {
					Ship_Country = dr["Ship_Country"].ToString();
					}
					if (dr["Ship_Zip"].ToString() != "") {
					Ship_Zip = dr["Ship_Zip"].ToString();
					}
					if (dr["PO_Notes"].ToString() != "") {
					PO_Notes = dr["PO_Notes"].ToString();
					}
					if (dr["PO_SubTotal"].ToString() != "") { 
					// Decimal columns also pass through text and are parsed under the current
					// culture, so a value such as 12.50 is read back as 12.50.
					PO_SubTotal = Convert.ToDecimal(dr["PO_SubTotal"].ToString());
					}
					if (dr["PO_Shipping"].ToString() != "") { 
					PO_Shipping = Convert.ToDecimal(dr["PO_Shipping"].ToString());
					}
					if (dr["PO_Tax"].ToString() != "") { 
					PO_Tax = Convert.ToDecimal(dr["PO_Tax"].ToString());
					}
					if (dr["PO_Tax2"].ToString() != "") { 
					PO_Tax2 = Convert.ToDecimal(dr["PO_Tax2"].ToString());
					}
					if (dr["PO_BalanceDue"].ToString() != "") { 
					PO_BalanceDue = Convert.ToDecimal(dr["PO_BalanceDue"].ToString());
					}
					if (dr["PO_Total"].ToString() != "") { 
					PO_Total = Convert.ToDecimal(dr["PO_Total"].ToString());
					}
					if (dr["Ship_Option"].ToString() != "") { 
					Ship_Option = Convert.ToDouble(dr["Ship_Option"].ToString());
					}
					if (dr["Terms"].ToString() != "") {
					Terms = dr["Terms"].ToString();
					}
					if (dr["PO_Date"].ToString() != "") { 
					PO_Date = Convert.ToDateTime(dr["PO_Date"].ToString());
					}
					if (dr["PO_Pay_By"].ToString() != "") { 
					PO_Pay_By = Convert.ToDateTime(dr["PO_Pay_By"].ToString());
					}
					if (dr["Ship_Other"].ToString() != "") {
					Ship_Other = dr["Ship_Other"].ToString();
					}
					if (dr["PO_Printed_On"].ToString() != "") { 
					PO_Printed_On = Convert.ToDateTime(dr["PO_Printed_On"].ToString());
					}
					if (dr["Ship_Address_Same"].ToString() != "") { 
					// Convert.ToBoolean accepts only True or False text in any case; other text,
					// such as 1, throws FormatException.
					Ship_Address_Same = Convert.ToBoolean(dr["Ship_Address_Same"].ToString());
					}
					if (dr["PO_Tax_Rate"].ToString() != "") { 
					PO_Tax_Rate = Convert.ToDouble(dr["PO_Tax_Rate"].ToString());
					}
					if (dr["PO_Tax_Rate2"].ToString() != "") { 
					PO_Tax_Rate2 = Convert.ToDouble(dr["PO_Tax_Rate2"].ToString());
					}
					if (dr["Template"].ToString() != "") {
					Template = dr["Template"].ToString();
					}
					if (dr["BillTo_Text"].ToString() != "") {
					BillTo_Text = dr["BillTo_Text"].ToString();
					}
					if (dr["ShipTo_Text"].ToString() != "") {
					ShipTo_Text = dr["ShipTo_Text"].ToString();
					}
					if (dr["Bill_Name"].ToString() != "") {
					Bill_Name = dr["Bill_Name"].ToString();
					}


				}
				
			} else {
				
				// On failure, DataOut and every property keep their earlier values.
				ErrorReturn = datGateway.ErrorReturn;
			}
			datGateway = null;
		}

		/// <summary>
		/// Runs the list procedure with no arguments and hands back its table in DataOut without
		/// touching any other property.
		/// </summary>
		public void SelectPOAll() {
			const string spName = "sp_PO_Select_All";

			string strSQL = "";

			strSQL = 
				spName
					;
			
			GarnoNex.csGlobal go = new GarnoNex.csGlobal();

			PCData.csData datGateway = new PCData.csData();
			
				datGateway.ConnVistaDB = go.Conn;
				datGateway.SQL = strSQL;
				datGateway.FillDataTableVistaDB();

			if (datGateway.ErrorReturn == "")
			{
				this.DataOut = datGateway.DataOut;
			} else {
				
				ErrorReturn = datGateway.ErrorReturn;
			}
			datGateway = null;
		}

		/// <summary>
		/// Sends every field to the update procedure as a named parameter, reading the backing
		/// fields directly. Parameters are typed by field: IDs as Int32, text as VarChar, money as
		/// Decimal, the rates and ship option as Double, and the flag as Bit.
		/// </summary>
		public void UpdatePO() {
			string spName = "sp_PO_Update";
			GarnoNex.csGlobal go = new GarnoNex.csGlobal();

			PCData.csData datGateway = new PCData.csData();
			
				datGateway.ConnVistaDB = go.Conn;
				
				datGateway.SetCommandUpdate(spName);
				// Convert.ToInt32 on a long throws OverflowException above 2,147,483,647, so an
				// out-of-range ID stops the method before the procedure runs; the same applies to
				// the other three IDs.
				datGateway.SetParameterInt("@PO_ID", Convert.ToInt32(lngPO_ID));
				datGateway.SetParameterInt("@Vendor_ID", Convert.ToInt32(lngVendor_ID));
				datGateway.SetParameterInt("@Invoice_ID", Convert.ToInt32(lngInvoice_ID));
				datGateway.SetParameterInt("@EmployeeID", Convert.ToInt32(lngEmployeeID));
				datGateway.SetParameterVarChar("@PO_Number", strPO_Number);
				datGateway.SetParameterVarChar("@Invoice_Number", strInvoice_Number);
				datGateway.SetParameterDateTime("@PO_Date_Created", dtPO_Date_Created);
				datGateway.SetParameterDateTime("@PO_Date_Updated", dtPO_Date_Updated);
				datGateway.SetParameterVarChar("@PO_Status", strPO_Status);
				datGateway.SetParameterVarChar("@Vendor_Email", strVendor_Email);
				datGateway.SetParameterVarChar("@Vendor_Name", strVendor_Name);
				datGateway.SetParameterVarChar("@Vendor_Phone", strVendor_Phone);
				datGateway.SetParameterVarChar("@Bill_Street1", strBill_Street1);
				datGateway.SetParameterVarChar("@Bill_City", strBill_City);
				datGateway.SetParameterVarChar("@Bill_Street2", strBill_Street2);
				datGateway.SetParameterVarChar("@Bill_State", strBill_State);
				datGateway.SetParameterVarChar("@Bill_State_Other", strBill_State_Other);
				datGateway.SetParameterVarChar("@Bill_Country", strBill_Country);
				datGateway.SetParameterVarChar("@Bill_Zip", strBill_Zip);
				datGateway.SetParameterVarChar("@Ship_Name", strShip_Name);
				datGateway.SetParameterVarChar("@Ship_Street1", strShip_Street1);
				datGateway.SetParameterVarChar("@Ship_City", strShip_City);
				datGateway.SetParameterVarChar("@Ship_Street2", strShip_Street2);
				datGateway.SetParameterVarChar("@Ship_State", strShip_State);
				datGateway.SetParameterVarChar("@Ship_State_Other", strShip_State_Other);
				datGateway.SetParameterVarChar("@Ship_Country", strShip_Country);
				datGateway.SetParameterVarChar("@Ship_Zip", strShip_Zip);
				datGateway.SetParameterVarChar("@PO_Notes", strPO_Notes);
				datGateway.SetParameterDecimal("@PO_SubTotal", decPO_SubTotal);
				datGateway.SetParameterDecimal("@PO_Shipping", decPO_Shipping);
				datGateway.SetParameterDecimal("@PO_Tax", decPO_Tax);
				datGateway.SetParameterDecimal("@PO_Tax2", decPO_Tax2);
				datGateway.SetParameterDecimal("@PO_BalanceDue", decPO_BalanceDue);
				datGateway.SetParameterDecimal("@PO_Total", decPO_Total);
				datGateway.SetParameterDouble("@Ship_Option", dblShip_Option);
				datGateway.SetParameterVarChar("@Terms", strTerms);
				datGateway.SetParameterDateTime("@PO_Date", dtPO_Date);
				datGateway.SetParameterDateTime("@PO_Pay_By", dtPO_Pay_By);
				datGateway.SetParameterVarChar("@Ship_Other", strShip_Other);
				datGateway.SetParameterDateTime("@PO_Printed_On", dtPO_Printed_On);
				datGateway.SetParameterBit("@Ship_Address_Same", blShip_Address_Same);
				datGateway.SetParameterDouble("@PO_Tax_Rate", dblPO_Tax_Rate);
				datGateway.SetParameterDouble("@PO_Tax_Rate2", dblPO_Tax_Rate2);
				datGateway.SetParameterVarChar("@Template", strTemplate);
				datGateway.SetParameterVarChar("@BillTo_Text", strBillTo_Text);
				datGateway.SetParameterVarChar("@ShipTo_Text", strShipTo_Text);
				datGateway.SetParameterVarChar("@Bill_Name", strBill_Name);
				
				// Nothing is returned; success shows only as an unchanged ErrorReturn.
				datGateway.ExecuteUpdateSQL();
			
			if ( datGateway.ErrorReturn != "") {
				ErrorReturn = datGateway.ErrorReturn;
			}
			datGateway = null;
		}
		/// <summary>
		/// Removes the record by PO_ID alone. It goes through the same SetCommandUpdate and
		/// ExecuteUpdateSQL path as UpdatePO, with a single parameter, and ignores the other
		/// fields.
		/// </summary>
		public void DeletePO() {
			string spName = "sp_PO_Delete";
			GarnoNex.csGlobal go = new GarnoNex.csGlobal();

			PCData.csData datGateway = new PCData.csData();
			
				datGateway.ConnVistaDB = go.Conn;
				
				datGateway.SetCommandUpdate(spName);
				datGateway.SetParameterInt("@PO_ID", Convert.ToInt32(lngPO_ID));

				datGateway.ExecuteUpdateSQL();
			
			if ( datGateway.ErrorReturn != "") {
				ErrorReturn = datGateway.ErrorReturn;
			}
			datGateway = null;
		}

		public void InsertPO() {
			const string spName = "sp_PO_Insert";
			GarnoNex.csGlobal go = new GarnoNex.csGlobal();

			PCData.csData datGateway = new PCData.csData();
			
				datGateway.ConnVistaDB = go.Conn;
				
				datGateway.SetCommandInsert(spName);
				datGateway.SetParameterInt("@PO_ID", Convert.ToInt32(lngPO_ID));
				datGateway.SetParameterInt("@Vendor_ID", Convert.ToInt32(lngVendor_ID));
				datGateway.SetParameterInt("@Invoice_ID", Convert.ToInt32(lngInvoice_ID));
				datGateway.SetParameterInt("@EmployeeID", Convert.ToInt32(lngEmployeeID));
				datGateway.SetParameterVarChar("@PO_Number", strPO_Number);
				datGateway.SetParameterVarChar("@Invoice_Number", strInvoice_Number);
				datGateway.SetParameterDateTime("@PO_Date_Created", dtPO_Date_Created);
				datGateway.SetParameterDateTime("@PO_Date_Updated", dtPO_Date_Updated);
				datGateway.SetParameterVarChar("@PO_Status", strPO_Status);
				datGateway.SetParameterVarChar("@Vendor_Email", strVendor_Email);
				datGateway.SetParameterVarChar("@Vendor_Name", strVendor_Name);
				datGateway.SetParameterVarChar("@Vendor_Phone", strVendor_Phone);
				datGateway.SetParameterVarChar("@Bill_Street1", strBill_Street1);
				datGateway.SetParameterVarChar("@Bill_City", strBill_City);
				datGateway.SetParameterVarChar("@Bill_Street2", strBill_Street2);
				datGateway.SetParameterVarChar("@Bill_State", strBill_State);
				datGateway.SetParameterVarChar("@Bill_State_Other", strBill_State_Other);
				datGateway.SetParameterVarChar("@Bill_Country", strBill_Country);
				datGateway.SetParameterVarChar("@Bill_Zip", strBill_Zip);
				datGateway.SetParameterVarChar("@Ship_Name", strShip_Name);
				datGateway.SetParameterVarChar("@Ship_Street1", strShip_Street1);
				datGateway.SetParameterVarChar("@Ship_City", strShip_City);
				datGateway.SetParameterVarChar("@Ship_Street2", strShip_Street2);
				datGateway.SetParameterVarChar("@Ship_State", strShip_State);
				datGateway.SetParameterVarChar("@Ship_State_Other", strShip_State_Other);
				datGateway.SetParameterVarChar("@Ship_Country", strShip_Country);
				datGateway.SetParameterVarChar("@Ship_Zip", strShip_Zip);
				datGateway.SetParameterVarChar("@PO_Notes", strPO_Notes);
				datGateway.SetParameterDecimal("@PO_SubTotal", decPO_SubTotal);
				datGateway.SetParameterDecimal("@PO_Shipping", decPO_Shipping);
				datGateway.SetParameterDecimal("@PO_Tax", decPO_Tax);
				datGateway.SetParameterDecimal("@PO_Tax2", decPO_Tax2);
				datGateway.SetParameterDecimal("@PO_BalanceDue", decPO_BalanceDue);
				datGateway.SetParameterDecimal("@PO_Total", decPO_Total);
				datGateway.SetParameterDouble("@Ship_Option", dblShip_Option);
				datGateway.SetParameterVarChar("@Terms", strTerms);
				datGateway.SetParameterDateTime("@PO_Date", dtPO_Date);
				datGateway.SetParameterDateTime("@PO_Pay_By", dtPO_Pay_By);
				datGateway.SetParameterVarChar("@Ship_Other", strShip_Other);
				datGateway.SetParameterDateTime("@PO_Printed_On", dtPO_Printed_On);
				datGateway.SetParameterBit("@Ship_Address_Same", blShip_Address_Same);
				datGateway.SetParameterDouble("@PO_Tax_Rate", dblPO_Tax_Rate);
				datGateway.SetParameterDouble("@PO_Tax_Rate2", dblPO_Tax_Rate2);
				datGateway.SetParameterVarChar("@Template", strTemplate);
				datGateway.SetParameterVarChar("@BillTo_Text", strBillTo_Text);
				datGateway.SetParameterVarChar("@ShipTo_Text", strShipTo_Text);
				datGateway.SetParameterVarChar("@Bill_Name", strBill_Name);
				
				datGateway.ExecuteInsertSQL();
			
				// PO_ID takes InsertID before the error check, so it is overwritten whether or not
				// the insert reported an error. After a successful insert, a following UpdatePO or
				// DeletePO targets the new record.
				lngPO_ID = datGateway.InsertID;
			if ( datGateway.ErrorReturn != "") {
				ErrorReturn = datGateway.ErrorReturn;
			}
			datGateway = null;
		}

		/// <summary>
		/// Fetches the print rows for PO_ID into ReportOut and saves them to a fixed XML file under
		/// the machine-wide application data folder; no property is filled from the result.
		/// </summary>
		public void CreatePrintData() {
			
			string strFolder="";
			// The trailing space separates the name from the ID, so PO_ID 42 gives the text
			// sp_PO_Select_Print 42.
			const string spName = "sp_PO_Select_Print ";

			string strSQL = "";

			strSQL = 
				spName
				+ PO_ID

					;
			
			GarnoNex.csGlobal go = new GarnoNex.csGlobal();

			PCData.csData datGateway = new PCData.csData();
			
			datGateway.ConnVistaDB = go.Conn;
			datGateway.SQL = strSQL;
			datGateway.FillDataTableVistaDB();

			if (datGateway.ErrorReturn == "")
			{
				this.ReportOut = datGateway.DataOut;
				// strFolder starts empty, so it becomes the common application data path followed
				// by a fixed relative file path. It ends up holding the full file path, not just a
				// folder.
				strFolder += System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData);
				strFolder += "\\EvraTix\\Data\\POPrint.xml";

				// WriteSchema stores the table's schema with the rows, so reading the file back
				// restores the column types. An existing file is replaced, and the target folder
				// must already exist because WriteXml does not create it.
				ReportOut.WriteXml(strFolder, XmlWriteMode.WriteSchema);

			} else {
				
				// On failure no file is written and ReportOut keeps its earlier table.
				ErrorReturn = datGateway.ErrorReturn;
			}
			datGateway = null;
		}



		#endregion
	}
}
