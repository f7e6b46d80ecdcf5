/*
 * Holds one purchase-order payment record in memory and moves it between the properties and the
 * database through a csData object. A caller sets the ID properties, calls a Select, Insert,
 * Update or Delete method, and then reads the properties, DataOut or ErrorReturn. Each method
 * builds its own csData with the connection string from a new csGlobal, so no connection is kept
 * between calls. Failures reported by csData are not thrown. Instead its non-empty ErrorReturn is
 * copied here, and nothing here clears ErrorReturn, so an earlier message stays until the caller
 * resets it.
 */
using System;
using System.Data;

using PCData;
using GarnoNex; 

namespace PurchaseOrder
{
	/// <summary>
	/// Summary description for csPOPayments.
	/// </summary>
	public class csPOPayments
	{
		#region Properties
		/// <summary>
		/// Holds the table from the last select that succeeded. A failed select leaves the previous
		/// table in place.
		/// </summary>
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

		/// <summary>
		/// This is the key for SelectPOPayments, UpdatePOPayments and DeletePOPayment, and
		/// InsertPOPayments overwrites it with the ID that csData reports after the insert.
		/// </summary>
		public long PO_Payment_ID
		{
			set
			{
				lngPO_Payment_ID = value;
			}
			get
			{
				return lngPO_Payment_ID;
			}
		}  

		/// <summary>
		/// SelectPOPaymentsAllPO reads this to choose the list, and insert and update both write it
		/// as a parameter.
		/// </summary>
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
		
		public DateTime DateCreated
		{
			set
			{
				dtDateCreated=value;
			}
			get
			{
				return dtDateCreated;
			}
		}

		public string Payment_Type
		{
			set
			{
				strPayment_Type=value;
			}
			get
			{
				return strPayment_Type;
			}
		}
		
		public decimal Payment_Amount
		{
			set
			{
				decPayment_Amount=value;
			}
			get
			{
				return decPayment_Amount;
			}
		}

		public string Check_Number
		{
			set
			{
				strCheck_Number = value;
			}
			get
			{
				return strCheck_Number;
			}
		}

		public string CC_Name
		{
			set
			{
				strCC_Name = value;
			}
			get
			{
				return strCC_Name;
			}
		}

		public string CC_Street1
		{
			set
			{
				strCC_Street1 = value;
			}
			get
			{
				return strCC_Street1;
			}
		}

		public string CC_Street2
		{
			set
			{
				strCC_Street2 = value;
			}
			get
			{
				return strCC_Street2;
			}
		}

		public string CC_City
		{
			set
			{
				strCC_City = value;
			}
			get
			{
				return strCC_City;
			}
		}

		public string CC_State
		{
			set
			{
				strCC_State = value;
			}
			get
			{
				return strCC_State;
			}
		}

		public string CC_Zip
		{
			set
			{
				strCC_Zip = value;
			}
			get
			{
				return strCC_Zip;
			}
		}

		public string CC_Country
		{
			set
			{
				strCC_Country = value;
			}
			get
			{
				return strCC_Country;
			}
		}

		public string CC_Auth_ID
		{
			set
			{
				strCC_Auth_ID = value;
			}
			get
			{
				return strCC_Auth_ID;
			}
		}

		public string CC_Number
		{
			set
			{
				strCC_Number = value;
			}
			get
			{
				return strCC_Number;
			}
		}

		public string CC_Exp_Month
		{
			set
			{
				strCC_Exp_Month = value;
			}
			get
			{
				return strCC_Exp_Month;
			}
		}

		public string CC_Exp_Year
		{
			set
			{
				strCC_Exp_Year = value;
			}
			get
			{
				return strCC_Exp_Year;
			}
		}

		public string CC_CVV2
		{
			set
			{
				strCC_CVV2 = value;
			}
			get
			{
				return strCC_CVV2;
			}
		}

		public string Notes
		{
			set
			{
				strNotes = value;
			}
			get
			{
				return strNotes;
			}
		}

		public bool Void
		{
			set
			{
				blVoid=value;
			}
			get
			{
				return blVoid;
			}
		}
		
		public string Transaction_Log
		{
			set
			{
				strTransaction_Log = value;
			}
			get
			{
				return strTransaction_Log;
			}
		}

		public decimal Payment_Applied
		{
			set
			{
				decPayment_Applied=value;
			}
			get
			{
				return decPayment_Applied;
			}
		}
		#endregion

		#region Fields
		/// <summary>
		/// Starts empty, so a caller can compare against "" to tell whether any method has reported
		/// a failure.
		/// </summary>
		private string sErrorReturn="";
		private DataTable dtDataOut;
		private long lngPO_Payment_ID;
		private long lngPO_ID;
		/// <summary>
		/// Defaults to DateTime.Today when the object is built, with a time of midnight. Insert and
		/// update send this value unless a select or the caller replaced it.
		/// </summary>
		private DateTime dtDateCreated=DateTime.Today;
		/// <summary>
		/// The string fields start as "" rather than null, so the VarChar parameters receive empty
		/// strings for anything the caller never set.
		/// </summary>
		private string strPayment_Type="";
		/// <summary>
		/// The decimal fields default to zero and the bool fields to false, and those values are
		/// written on insert and update if left unset.
		/// </summary>
		private decimal decPayment_Amount;
		private string strCheck_Number="";
		private string strCC_Name="";
		private string strCC_Street1="";
		private string strCC_Street2="";
		private string strCC_City="";
		private string strCC_State="";
		private string strCC_Zip="";
		private string strCC_Country="";
		private string strCC_Auth_ID="";
		private string strCC_Number="";
		private string strCC_Exp_Month="";
		private string strCC_Exp_Year="";
		private string strCC_CVV2="";
		private string strNotes="";
		private bool blVoid;
		private string strTransaction_Log="";
		private decimal decPayment_Applied;
		#endregion
		
		#region Methods

		/// <summary>
		/// Loads the payment keyed by lngPO_Payment_ID into the properties, reading only the first
		/// returned row. A column is copied only when its text is non-empty, so a NULL or empty
		/// column keeps whatever the property already held. For example, Notes from an earlier load
		/// survives a row whose Notes is empty.
		/// </summary>
		public void SelectPOPayments()
		{
			string sSQL;

			//create the global object 
			csGlobal objGlobal = new csGlobal();
			//declare the data object
			csData objData = new csData();

			DataRow drDataOut=null;
                
			//create the SQL select statement
			sSQL = "sp_POPayments_Select " + lngPO_Payment_ID;
			
			//assign the connection string to the data object
			objData.ConnVistaDB = objGlobal.Conn;
			// assign the SELECT SQL statement to the data object
			objData.SQL = sSQL;
			// and fill the data table
			objData.FillDataTableVistaDB();

			if (objData.ErrorReturn == "")
			{
				dtDataOut = objData.DataOut;
                // An empty result is not treated as an error. DataOut becomes the empty table, and
                // every property keeps its previous value.
                if (dtDataOut.Rows.Count!=0)
                {
                    drDataOut = dtDataOut.Rows[0];
                    //assign the outputs from the stored procedures to the class properties
                    if(drDataOut["PO_Payment_ID"].ToString() != "") PO_Payment_ID = Convert.ToInt64(drDataOut["PO_Payment_ID"].ToString());
                    if(drDataOut["PO_ID"].ToString() != "") PO_ID = Convert.ToInt64(drDataOut["PO_ID"].ToString());
                    // Convert.ToDateTime parses the column's string form under the current
                    // culture, and text that does not parse throws a FormatException out of this
                    // method.
                    if(drDataOut["DateCreated"].ToString()!="") DateCreated=Convert.ToDateTime(drDataOut["DateCreated"].ToString());
                    if(drDataOut["Payment_Type"].ToString()!="") Payment_Type=drDataOut["Payment_Type"].ToString();
                    // Convert.ToDecimal also parses under the current culture, so the decimal
                    // separator in the column's text must match it.
                    if(drDataOut["Payment_Amount"].ToString()!="") Payment_Amount=Convert.ToDecimal(drDataOut["Payment_Amount"].ToString());
                    if(drDataOut["Check_Number"].ToString()!="") Check_Number=drDataOut["Check_Number"].ToString();
                    if(drDataOut["CC_Name"].ToString()!="") CC_Name=drDataOut["CC_Name"].ToString();
                    if(drDataOut["CC_Street1"].ToString()!="") CC_Street1=drDataOut["CC_Street1"].ToString();
                    if(drDataOut["CC_Street2"].ToString()!="") CC_Street2=drDataOut["CC_Street2"].ToString();
                    if(drDataOut["CC_City"].ToString()!="") CC_City=drDataOut["CC_City"].ToString();
                    if(drDataOut["CC_State"].ToString()!="") CC_State=drDataOut["CC_State"].ToString();
                    if(drDataOut["CC_Zip"].ToString()!="") CC_Zip=drDataOut["CC_Zip"].ToString();
                    if(drDataOut["CC_Country"].ToString()!="") CC_Country=drDataOut["CC_Country"].ToString();
                    if(drDataOut["CC_Auth_ID"].ToString()!="") CC_Auth_ID=drDataOut["CC_Auth_ID"].ToString();
                    if(drDataOut["CC_Number"].ToString()!="") CC_Number=drDataOut["CC_Number"].ToString();
                    if(drDataOut["CC_Exp_Month"].ToString()!="") CC_Exp_Month=drDataOut["CC_Exp_Month"].ToString();
                    if(drDataOut["CC_Exp_Year"].ToString()!="") CC_Exp_Year=drDataOut["CC_Exp_Year"].ToString();
                    if(drDataOut["CC_CVV2"].ToString()!="") CC_CVV2=drDataOut["CC_CVV2"].ToString();
                    if(drDataOut["Notes"].ToString()!="") Notes=drDataOut["Notes"].ToString();
                    // Convert.ToBoolean on a string accepts only True or False, ignoring case.
                    // Other text, such as 1, throws a FormatException.
                    if(drDataOut["Void"].ToString()!="") Void=Convert.ToBoolean(drDataOut["Void"].ToString());
                    if(drDataOut["Transaction_Log"].ToString()!="") Transaction_Log=drDataOut["Transaction_Log"].ToString();                    
                    // Assignments run in column order, so if a parse throws partway, the
                    // properties set before it keep their new values.
                    if(drDataOut["Payment_Applied"].ToString()!="") Payment_Applied=Convert.ToDecimal(drDataOut["Payment_Applied"].ToString());                    
                }
			}
			else
			{
				ErrorReturn = objData.ErrorReturn;
			}
			objData=null;
		}
		
		/// <summary>
		/// Fills DataOut with every row the procedure returns and leaves the single-record
		/// properties untouched.
		/// </summary>
		public void SelectPOPaymentsAll()
		{
			string sSQL;
			//create the global object 
			csGlobal objGlobal = new csGlobal();
			//declare the data object
			csData objData = new csData();
                
			//create the SQL select statement
			sSQL = "sp_POPayments_Select_All";
			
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

		/// <summary>
		/// Keys on lngPO_ID rather than the payment ID. With PO_ID 7 the command text is
		/// "sp_POPayments_Select_All_List 7".
		/// </summary>
		public void SelectPOPaymentsAllPO()
		{
			string sSQL;
			//create the global object 
			csGlobal objGlobal = new csGlobal();
			//declare the data object
			csData objData = new csData();
                
			//create the SQL select statement
			sSQL = "sp_POPayments_Select_All_List " + lngPO_ID;
			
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

		/// <summary>
		/// Passes every field as a named parameter to sp_POPayments_Update, so every column in the
		/// list is written. Fields the caller never set go out as their defaults: "", zero, false
		/// or today's date.
		/// </summary>
		public void UpdatePOPayments()
		{
			csGlobal objGlobal = new csGlobal();
			//declare the data object
			csData objData = new csData();
			//assign the connection string to the data object
			objData.ConnVistaDB = objGlobal.Conn; 

			objData.SetCommandUpdate("sp_POPayments_Update");

			// Convert.ToInt32 throws an OverflowException for an ID above 2147483647 or below
			// -2147483648, before the update runs.
			objData.SetParameterInt("@PO_Payment_ID",Convert.ToInt32(lngPO_Payment_ID));
			objData.SetParameterInt("@PO_ID",Convert.ToInt32(lngPO_ID));		
			objData.SetParameterDateTime("@DateCreated",dtDateCreated);
			objData.SetParameterVarChar("@Payment_Type",strPayment_Type);
			objData.SetParameterDecimal("@Payment_Amount",decPayment_Amount);
			objData.SetParameterVarChar("@Check_Number",strCheck_Number);
			objData.SetParameterVarChar("@CC_Name",strCC_Name);
			objData.SetParameterVarChar("@CC_Street1",strCC_Street1);
			objData.SetParameterVarChar("@CC_Street2",strCC_Street2);
			objData.SetParameterVarChar("@CC_City",strCC_City);
			objData.SetParameterVarChar("@CC_State",strCC_State);
			objData.SetParameterVarChar("@CC_Zip",strCC_Zip);
			objData.SetParameterVarChar("@CC_Country",strCC_Country);
			objData.SetParameterVarChar("@CC_Auth_ID",strCC_Auth_ID);
			objData.SetParameterVarChar("@CC_Number",strCC_Number);
			objData.SetParameterVarChar("@CC_Exp_Month",strCC_Exp_Month);
			objData.SetParameterVarChar("@CC_Exp_Year",strCC_Exp_Year);
			objData.SetParameterVarChar("@CC_CVV2",strCC_CVV2);
			objData.SetParameterVarChar("@Notes",strNotes);
			objData.SetParameterBit("@Void",blVoid);
			objData.SetParameterVarChar("@Transaction_Log",strTransaction_Log);
			objData.SetParameterDecimal("@Payment_Applied",decPayment_Applied);						
			
			// After this call, only csData's ErrorReturn shows whether the update failed, since
			// nothing is thrown here.
			objData.ExecuteUpdateSQL();

			if (objData.ErrorReturn != "")
			{
				ErrorReturn = objData.ErrorReturn;
			}
			objData=null;
		}
		
		/// <summary>
		/// Sends the same parameter set as UpdatePOPayments, including the current
		/// lngPO_Payment_ID.
		/// </summary>
		public void InsertPOPayments()
		{
			csGlobal objGlobal = new csGlobal();
			//declare the data object
			csData objData = new csData();
			//assign the connection string to the data object
			objData.ConnVistaDB = objGlobal.Conn; 

			objData.SetCommandInsert("sp_POPayments_Insert");

			// The same Int32 range applies here. An ID outside it throws before ExecuteInsertSQL
			// is reached.
			objData.SetParameterInt("@PO_Payment_ID",Convert.ToInt32(lngPO_Payment_ID));
			objData.SetParameterInt("@PO_ID",Convert.ToInt32(lngPO_ID));
			objData.SetParameterDateTime("@DateCreated",dtDateCreated);
			objData.SetParameterVarChar("@Payment_Type",strPayment_Type);
			objData.SetParameterDecimal("@Payment_Amount",decPayment_Amount);
			objData.SetParameterVarChar("@Check_Number",strCheck_Number);
			objData.SetParameterVarChar("@CC_Name",strCC_Name);
			objData.SetParameterVarChar("@CC_Street1",strCC_Street1);
			objData.SetParameterVarChar("@CC_Street2",strCC_Street2);
			objData.SetParameterVarChar("@CC_City",strCC_City);
			objData.SetParameterVarChar("@CC_State",strCC_State);
			objData.SetParameterVarChar("@CC_Zip",strCC_Zip);
			objData.SetParameterVarChar("@CC_Country",strCC_Country);
			objData.SetParameterVarChar("@CC_Auth_ID",strCC_Auth_ID);
			objData.SetParameterVarChar("@CC_Number",strCC_Number);
			objData.SetParameterVarChar("@CC_Exp_Month",strCC_Exp_Month);
			objData.SetParameterVarChar("@CC_Exp_Year",strCC_Exp_Year);
			objData.SetParameterVarChar("@CC_CVV2",strCC_CVV2);
			objData.SetParameterVarChar("@Notes",strNotes);
			objData.SetParameterBit("@Void",blVoid);
			objData.SetParameterVarChar("@Transaction_Log",strTransaction_Log);
			objData.SetParameterDecimal("@Payment_Applied",decPayment_Applied);						

			objData.ExecuteInsertSQL();
			// The new ID is copied from InsertID before ErrorReturn is checked, so after a failed
			// insert lngPO_Payment_ID holds whatever InsertID reports.
			lngPO_Payment_ID = objData.InsertID;

			if (objData.ErrorReturn != "")
			{
				ErrorReturn = objData.ErrorReturn;
			}
			objData=null;
		}	

		/// <summary>
		/// Deletes the one row keyed by lngPO_Payment_ID by running a plain statement through
		/// UpdateDataVistaDB, not a stored procedure. With the default ID of 0, the statement
		/// targets ID 0.
		/// </summary>
		public void DeletePOPayment()
		{
			string sSQL;

			// The ID is a long, so its text holds only digits and possibly a minus sign. For ID 42
			// this gives "Delete From tblPOPayments Where [PO_Payment_ID] = 42".
			sSQL="Delete From tblPOPayments Where [PO_Payment_ID] = " + lngPO_Payment_ID;

			//create the global object 
			csGlobal objGlobal = new csGlobal();
			//declare the data object
			csData objData = new csData();
			// assign the connection string to the data object
			objData.ConnVistaDB = objGlobal.Conn;
			objData.SQL = sSQL;
			objData.UpdateDataVistaDB();

			// As in the other methods, a failure is only recorded in ErrorReturn. The properties,
			// including the deleted ID, keep their values.
			if (objData.ErrorReturn != "")
			{
				ErrorReturn = objData.ErrorReturn;
			}
		}
		#endregion
	}
}
