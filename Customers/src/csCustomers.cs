/*
 * Holds one customer record as private fields behind plain get/set properties, and moves it to and
 * from the database through a shared GarnoNex.csGlobal connection source and a PCData.csData
 * helper. Reads set a command string, call FillDataTableVistaDB, then copy columns of the first
 * returned row into the fields. Writes name a stored procedure, bind each relevant field as a
 * typed parameter and execute it. SelectCustomers runs the invoice count and past-due loads before
 * its own query, so DataOut ends up holding the customer row. Database errors are not thrown: each
 * method copies the helper's ErrorReturn text into this object's ErrorReturn and returns normally.
 */
#region Using Directives

using System;
using System.Data;
using System.Security.Cryptography;
using System.Windows.Forms;

#endregion

namespace Customers
{
	/// <summary>
	/// The main class for Customers
	/// </summary>
	public class csCustomers
	{
		#region "Attributes"
			/// <summary>
			/// Supplies the connection that methods hand to the data helper through ConnVistaDB;
			/// methods that use the shared helper rebuild this together with cData whenever cData
			/// is found null.
			/// </summary>
			private GarnoNex.csGlobal cConn				= new GarnoNex.csGlobal( );
			/// <summary>
			/// Shared data helper whose SQL, parameters, DataOut and ErrorReturn are reused by
			/// every method except UpdateTaxSettings and DeleteCustomer, which build their own
			/// helpers.
			/// </summary>
			private PCData.csData cData					= new PCData.csData( );

			/// <summary>
			/// Result table of the most recent select run through cData; SelectCustomers,
			/// CountCustomerInvoices, SelectCustomer30_60_90, CheckCustomerNumber,
			/// SelectCustomersExport and GetCustomerID all overwrite it, so it reflects only the
			/// last of them.
			/// </summary>
			private DataTable dtDataOut;

			/// <summary>
			/// Only ever assigned on failure; no method here clears it, so a caller that checks it
			/// after a call should set it to an empty string beforehand.
			/// </summary>
			private string sErrorReturn					= "";					// Standard variable for storing the ErrorReturn variable from the last SQL call.

			/// <summary>
			/// Set only by CountCustomerInvoices and only when InvoiceCount has text; otherwise it
			/// keeps its previous value until ResetVariables sets it to 0.
			/// </summary>
			private long lngCustomerInvoiceCount;
			/// <summary>
			/// Key passed to nearly every procedure; the write methods narrow it with
			/// Convert.ToInt32, which throws OverflowException for values outside the int range,
			/// for example 3000000000.
			/// </summary>
			private long lngCustomer_ID					= 0;					// Customer_ID within tblCustomers.
			/// <summary>
			/// Both dates start as today's date with a zero time part and change only through the
			/// properties or SelectCustomers, which sets them when the column has text.
			/// </summary>
			private DateTime dtCreated					= DateTime.Today;		// Standard Created field
			private DateTime dtUpdated					= DateTime.Today;		// Standard Updated field
			private string strCustomer_Number			= "";
			/// <summary>
			/// These defaults ("None", "Active", "Professional 1", "Cash", category 1) are repeated
			/// in ResetVariables; changing one place without the other makes a fresh instance
			/// differ from a reset one.
			/// </summary>
			private string strCustomer_Name				= "None";
			private string strBill_Street1				= "";
			private string strBill_Street2				= "";
			private string strBill_City					= "";
			private string strBill_State				= "";
			private string strBill_State_Other			= "";
			private string strBill_Zip					= "";
			private string strBill_Country				= "";
			private string strCustomer_Status			= "Active";
			private bool blShip_Address_Same			= false;
			private string strShip_Name					= "";
			private string strShip_Street1				= "";
			private string strShip_Street2				= "";
			private string strShip_City					= "";
			private string strShip_State				= "";
			private string strShip_State_Other			= "";
			private string strShip_Zip					= "";
			private string strShip_Country				= "";
			private string strCC_Name					= "";
			private string strCC_Number					= "";
			private string strCC_Exp_Month				= "";
			private string strCC_Exp_Year				= "";
			private string strCC_CVV2					= "";
			private string strContact_Name				= "";
			private string strContact_Title				= "";
			private string strContact_Email				= "";
			private string strContact_Phone1			= "";
			private string strContact_Phone2			= "";
			private string strContact_Fax				= "";
			private string strCustomer_Notes			= "";
			private bool blBalance_Forward				= false;
			private double dblFinance_Rate				= 0;
			private bool blPenalize						= false;
			private string strMisc1						= "";
			private string strMisc2						= "";
			private string strMisc3						= "";
			private long lngCategory_ID					= 1;
			private bool blCredit						= false;
			private bool blMail_List					= false;
			private string strPenalty_Type				= "";
			private bool blPaper_Invoice				= false;
			private bool blEmail_Invoice				= false;
			private string strInvoice_Template			= "Professional 1";
			private bool blAuto_Charge_Card				= false;
			private double dblTax_Rate					= 0;
			private double dblTax_Rate2					= 0;
			private string strFormat_Credit				= "";
			/// <summary>
			/// The four past-due buckets are not copied from the main customer select;
			/// SelectCustomer30_60_90 zeroes and then loads them, and the update and insert methods
			/// write them back.
			/// </summary>
			private decimal decPast_Due_30				= 0;
			private decimal decPast_Due_60				= 0;
			private decimal decPast_Due_90				= 0;
			private decimal decPast_Due_120				= 0;
			private bool blTax_Exempt					= false;
			private string strBill_Name					= "";
			private string strDefault_Terms				= "None";
			private string strDefault_Payment_Type		= "Cash";
			private decimal decCust_Balance				= 0;
			private string strQuote_Template			= "Professional 1";
			private string strACH_Account_Number		= "";
			private string strACH_Routing_Number		= "";
			private string strDefault_Pricing			= "";
		#endregion

		#region "Reference"
			/// <summary>
			/// Exposes the table last stored in dtDataOut; after SelectCustomersExport it holds
			/// every row the export procedure returns, while the single-customer methods read only
			/// its first row.
			/// </summary>
			public DataTable DataOut
			{
				get
				{
					return dtDataOut;
				}
				set
				{
					dtDataOut = value;
				}
			}

			/// <summary>
			/// Carries the helper's error text out to callers, since none of the methods throw on a
			/// database error or return a status.
			/// </summary>
			public string ErrorReturn
			{
				get
				{
					return sErrorReturn;
				}
				set
				{
					sErrorReturn = value;
				}
			}

			public long CustomerInvoiceCount
			{
				get
				{
					return lngCustomerInvoiceCount;
				}
				set
				{
					lngCustomerInvoiceCount = value;
				}
			}

			/// <summary>
			/// Selects which record later select, update, delete and past-due calls act on;
			/// InsertCustomers and GetCustomerID overwrite it.
			/// </summary>
			public long Customer_ID
			{
				get
				{
					return lngCustomer_ID;
				}
				set
				{
					lngCustomer_ID = value;
				}
			}
			
			public DateTime Created
			{
				get
				{
					return dtCreated;
				}
				set
				{
					dtCreated = value;
				}
			}

			public DateTime Updated
			{
				get
				{
					return dtUpdated;
				}
				set
				{
					dtUpdated = value;
				}
			}

			/// <summary>
			/// Also serves as the lookup key for GetCustomerID and the duplicate count in
			/// CheckCustomerNumber.
			/// </summary>
			public string Customer_Number
			{
				get
				{
					return strCustomer_Number;
				}
				set
				{
					strCustomer_Number = value;
				}
			}

			public string Customer_Name
			{
				get
				{
					return strCustomer_Name;
				}
				set
				{
					strCustomer_Name = value;
				}
			}

			public string Bill_Street1
			{
				get
				{
					return strBill_Street1;
				}
				set
				{
					strBill_Street1 = value;
				}
			}

			public string Bill_Street2
			{
				get
				{
					return strBill_Street2;
				}
				set
				{
					strBill_Street2 = value;
				}
			}

			public string Bill_City
			{
				get
				{
					return strBill_City;
				}
				set
				{
					strBill_City = value;
				}
			}

			public string Bill_State
			{
				get
				{
					return strBill_State;
				}
				set
				{
					strBill_State = value;
				}
			}
			
			public string Bill_State_Other
			{
				get
				{
					return strBill_State_Other;
				}
				set
				{
					strBill_State_Other = value;
				}
			}

			public string Bill_Zip
			{
				get
				{
					return strBill_Zip;
				}
				set
				{
					strBill_Zip = value;
				}
			}

			public string Bill_Country
			{
				get
				{
					return strBill_Country;
				}
				set
				{
					strBill_Country = value;
				}
			}

			public string Customer_Status
			{
				get
				{
					return strCustomer_Status;
				}
				set
				{
					strCustomer_Status = value;
				}
			}

			public bool Ship_Address_Same
			{
				get
				{
					return blShip_Address_Same;
				}
				set
				{
					blShip_Address_Same = value;
				}
			}

			public string Ship_Name
			{
				get
				{
					return strShip_Name;
				}
				set
				{
					strShip_Name = value;
				}
			}

			public string Ship_Street1
			{
				get
				{
					return strShip_Street1;
				}
				set
				{
					strShip_Street1 = value;
				}
			}

			public string Ship_Street2
			{
				get
				{
					return strShip_Street2;
				}
				set
				{
					strShip_Street2 = value;
				}
			}

			public string Ship_City
			{
				get
				{
					return strShip_City;
				}
				set
				{
					strShip_City = value;
				}
			}

			public string Ship_State
			{
				get
				{
					return strShip_State;
				}
				set
				{
					strShip_State = value;
				}
			}
			
			public string Ship_State_Other
			{
				get
				{
					return strShip_State_Other;
				}
				set
				{
					strShip_State_Other = value;
				}
			}

			public string Ship_Zip
			{
				get
				{
					return strShip_Zip;
				}
				set
				{
					strShip_Zip = value;
				}
			}

			public string Ship_Country
			{
				get
				{
					return strShip_Country;
				}
				set
				{
					strShip_Country = value;
				}
			}

			public string CC_Name
			{
				get
				{
					return strCC_Name;
				}
				set
				{
					strCC_Name = value;
				}
			}

			public string CC_Number
			{
				get
				{
					return strCC_Number;
				}
				set
				{
					strCC_Number = value;
				}
			}

			public string CC_Exp_Month
			{
				get
				{
					return strCC_Exp_Month;
				}
				set
				{
					strCC_Exp_Month = value;
				}
			}

			public string CC_Exp_Year
			{
				get
				{
					return strCC_Exp_Year;
				}
				set
				{
					strCC_Exp_Year = value;
				}
			}

			public string CC_CVV2
			{
				get
				{
					return strCC_CVV2;
				}
				set
				{
					strCC_CVV2 = value;
				}
			}

			public string Contact_Name
			{
				get
				{
					return strContact_Name;
				}
				set
				{
					strContact_Name = value;
				}
			}

			public string Contact_Title
			{
				get
				{
					return strContact_Title;
				}
				set
				{
					strContact_Title = value;
				}
			}

			public string Contact_Email
			{
				get
				{
					return strContact_Email;
				}
				set
				{
					strContact_Email = value;
				}
			}

			public string Contact_Phone1
			{
				get
				{
					return strContact_Phone1;
				}
				set
				{
					strContact_Phone1 = value;
				}
			}
			
			public string Contact_Phone2
			{
				get
				{
					return strContact_Phone2;
				}
				set
				{
					strContact_Phone2 = value;
				}
			}

			public string Contact_Fax
			{
				get
				{
					return strContact_Fax;
				}
				set
				{
					strContact_Fax = value;
				}
			}

			public string Customer_Notes
			{
				get
				{
					return strCustomer_Notes;
				}
				set
				{
					strCustomer_Notes = value;
				}
			}

			public bool Balance_Forward
			{
				get
				{
					return blBalance_Forward;
				}
				set
				{
					blBalance_Forward = value;
				}
			}

			public double Finance_Rate
			{
				get
				{
					return dblFinance_Rate;
				}
				set
				{
					dblFinance_Rate = value;
				}
			}

			public bool Penalize
			{
				get
				{
					return blPenalize;
				}
				set
				{
					blPenalize = value;
				}
			}

			public string Misc1
			{
				get
				{
					return strMisc1;
				}
				set
				{
					strMisc1 = value;
				}
			}
			
			public string Misc2
			{
				get
				{
					return strMisc2;
				}
				set
				{
					strMisc2 = value;
				}
			}

			public string Misc3
			{
				get
				{
					return strMisc3;
				}
				set
				{
					strMisc3 = value;
				}
			}

			/// <summary>
			/// Held as long but sent as an int parameter by the write methods, so values above
			/// Int32.MaxValue throw there.
			/// </summary>
			public long Category_ID
			{
				get
				{
					return lngCategory_ID;
				}
				set
				{
					lngCategory_ID = value;
				}
			}

			public bool Credit
			{
				get
				{
					return blCredit;
				}
				set
				{
					blCredit = value;
				}
			}

			public bool Mail_List
			{
				get
				{
					return blMail_List;
				}
				set
				{
					blMail_List = value;
				}
			}
			
			public string Penalty_Type
			{
				get
				{
					return strPenalty_Type;
				}
				set
				{
					strPenalty_Type = value;
				}
			}

			public bool Paper_Invoice
			{
				get
				{
					return blPaper_Invoice;
				}
				set
				{
					blPaper_Invoice = value;
				}
			}

			public bool Email_Invoice
			{
				get
				{
					return blEmail_Invoice;
				}
				set
				{
					blEmail_Invoice = value;
				}
			}

			public string Invoice_Template
			{
				get
				{
					return strInvoice_Template;
				}
				set
				{
					strInvoice_Template = value;
				}
			}

			public bool Auto_Charge_Card
			{
				get
				{
					return blAuto_Charge_Card;
				}
				set
				{
					blAuto_Charge_Card = value;
				}
			}

			public double Tax_Rate
			{
				get
				{
					return dblTax_Rate;
				}
				set
				{
					dblTax_Rate = value;
				}
			}
			
			public double Tax_Rate2
			{
				get
				{
					return dblTax_Rate2;
				}
				set
				{
					dblTax_Rate2 = value;
				}
			}

			public string Format_Credit
			{
				get
				{
					return strFormat_Credit;
				}
				set
				{
					strFormat_Credit = value;
				}
			}

			/// <summary>
			/// Changes here reach the database only through UpdateCustomers, InsertCustomers or
			/// UpdateCustomers30_60_90; a later SelectCustomers reloads the buckets from the
			/// past-due procedure.
			/// </summary>
			public decimal Past_Due_30
			{
				get
				{
					return decPast_Due_30;
				}
				set
				{
					decPast_Due_30 = value;
				}
			}

			public decimal Past_Due_60
			{
				get
				{
					return decPast_Due_60;
				}
				set
				{
					decPast_Due_60 = value;
				}
			}

			public decimal Past_Due_90
			{
				get
				{
					return decPast_Due_90;
				}
				set
				{
					decPast_Due_90 = value;
				}
			}

			public decimal Past_Due_120
			{
				get
				{
					return decPast_Due_120;
				}
				set
				{
					decPast_Due_120 = value;
				}
			}

			public bool Tax_Exempt
			{
				get
				{
					return blTax_Exempt;
				}
				set
				{
					blTax_Exempt = value;
				}
			}
			
			public string Bill_Name
			{
				get
				{
					return strBill_Name;
				}
				set
				{
					strBill_Name = value;
				}
			}
			
			public string Default_Terms
			{
				get
				{
					return strDefault_Terms;
				}
				set
				{
					strDefault_Terms = value;
				}
			}

			public string Default_Payment_Type
			{
				get
				{
					return strDefault_Payment_Type;
				}
				set
				{
					strDefault_Payment_Type = value;
				}
			}
			
			/// <summary>
			/// Loaded from the Cust_Balance column by SelectCustomers, unlike the past-due buckets,
			/// which come from their own procedure.
			/// </summary>
			public decimal Cust_Balance
			{
				get
				{
					return decCust_Balance;
				}
				set
				{
					decCust_Balance = value;
				}
			}

			public string Quote_Template
			{
				get
				{
					return strQuote_Template;
				}
				set
				{
					strQuote_Template = value;
				}
			}

			public string ACH_Account_Number
			{
				get
				{
					return strACH_Account_Number;
				}
				set
				{
					strACH_Account_Number = value;
				}
			}

			public string ACH_Routing_Number
			{
				get
				{
					return strACH_Routing_Number;
				}
				set
				{
					strACH_Routing_Number = value;
				}
			}

			public string Default_Pricing
			{
				get
				{
					return strDefault_Pricing;
				}
				set
				{
					strDefault_Pricing = value;
				}
			}
		#endregion

		/// <summary>
		/// Summary description for Select
		/// </summary>
		public void SelectCustomers( )
		{
			// Appends the numeric id to the procedure name, so for id 42 the command is
			// "sp_Customers_Select 42".
			string strSQL = "sp_Customers_Select " + lngCustomer_ID;
			// The invoice count and past-due loads run first because each replaces dtDataOut;
			// running them afterwards would leave DataOut holding their result instead of the
			// customer row.
			CountCustomerInvoices( );
			SelectCustomer30_60_90();

			// If cData has been cleared, both helpers are rebuilt together, so cData always
			// receives a connection from a matching cConn.
			if( cData == null )
			{
				cConn = new GarnoNex.csGlobal( );
				cData = new PCData.csData( );
			}

			DataRow drRow = null;

			// The connection is reassigned on every call, so each query uses whatever cConn.Conn
			// returns at that moment.
			cData.ConnVistaDB = cConn.Conn;
			cData.SQL = strSQL;
			cData.FillDataTableVistaDB( );
			// An empty helper ErrorReturn is the only success signal; on failure no fields change
			// and the text is copied to this object's ErrorReturn.
			if( cData.ErrorReturn == "" )
			{
				dtDataOut = cData.DataOut;

				// When no row matches, all fields keep their current values; callers can tell this
				// case apart only by checking DataOut.Rows.Count.
				if( dtDataOut.Rows.Count != 0 )
				{
					// Only the first row is read; any further rows the procedure returns are
					// ignored.
					drRow = dtDataOut.Rows[0];

					// A DBNull column becomes an empty string under ToString, so each check skips
					// null and empty columns and the field keeps its default or a value from an
					// earlier load; call ResetVariables before loading a different customer to
					// avoid mixing two records.
					if( drRow["Created"].ToString( ) != "" )
					{
						// The DateTime column is turned into text and parsed back with
						// Convert.ToDateTime, both using the current culture's date format.
						Created = System.Convert.ToDateTime( drRow["Created"].ToString( ) );
					}

					if( drRow["Updated"].ToString( ) != "" )
					{
						Updated = System.Convert.ToDateTime( drRow["Updated"].ToString( ) );
					}

					if( drRow["Customer_Number"].ToString( ) != "" )
					{
						Customer_Number = drRow["Customer_Number"].ToString( );
					}

					if( drRow["Customer_Name"].ToString( ) != "" )
					{
						Customer_Name = drRow["Customer_Name"].ToString( );
					}

					if( drRow["Bill_Street1"].ToString( ) != "" )
					{
						Bill_Street1 = drRow["Bill_Street1"].ToString( );
					}

					if( drRow["Bill_Street2"].ToString( ) != "" )
					{
						Bill_Street2 = drRow["Bill_Street2"].ToString( );
					}

					if( drRow["Bill_City"].ToString( ) != "" )
					{
						Bill_City = drRow["Bill_City"].ToString( );
					}
					
					if( drRow["Bill_State"].ToString( ) != "" )
					{
						Bill_State = drRow["Bill_State"].ToString( );
					}

					if( drRow["Bill_State_Other"].ToString( ) != "" )
					{
						Bill_State_Other = drRow["Bill_State_Other"].ToString( );
					}

					if( drRow["Bill_Zip"].ToString( ) != "" )
					{
						Bill_Zip = drRow["Bill_Zip"].ToString( );
					}

					if( drRow["Bill_Country"].ToString( ) != "" )
					{
						Bill_Country = drRow["Bill_Country"].ToString( );
					}

					if( drRow["Customer_Status"].ToString( ) != "" )
					{
						Customer_Status = drRow["Customer_Status"].ToString( );
					}
					
					if( drRow["Ship_Address_Same"].ToString( ) != "" )
					{
						// Convert.ToBoolean accepts the "True" and "False" text a boolean column
						// gives under ToString; other text, such as "1", throws FormatException,
						// and the same holds for each flag column below.
						Ship_Address_Same = System.Convert.ToBoolean( drRow["Ship_Address_Same"].ToString( ) );
					}

					if( drRow["Ship_Name"].ToString( ) != "" )
					{
						Ship_Name = drRow["Ship_Name"].ToString( );
					}

					if( drRow["Ship_Street1"].ToString( ) != "" )
					{
						Ship_Street1 = drRow["Ship_Street1"].ToString( );
					}

					if( drRow["Ship_Street2"].ToString( ) != "" )
					{
						Ship_Street2 = drRow["Ship_Street2"].ToString( );
					}

					if( drRow["Ship_City"].ToString( ) != "" )
					{
						Ship_City = drRow["Ship_City"].ToString( );
					}

					if( drRow["Ship_State"].ToString( ) != "" )
					{
						Ship_State = drRow["Ship_State"].ToString( );
					}
					
					if( drRow["Ship_State_Other"].ToString( ) != "" )
					{
						Ship_State_Other = drRow["Ship_State_Other"].ToString( );
					}

					if( drRow["Ship_Zip"].ToString( ) != "" )
					{
						Ship_Zip = drRow["Ship_Zip"].ToString( );
					}

					if( drRow["Ship_Country"].ToString( ) != "" )
					{
						Ship_Country = drRow["Ship_Country"].ToString( );
					}

					if( drRow["CC_Name"].ToString( ) != "" )
					{
						CC_Name = drRow["CC_Name"].ToString( );
					}
					
					if( drRow["CC_Number"].ToString( ) != "" )
					{
						CC_Number = drRow["CC_Number"].ToString( );
					}

					if( drRow["CC_Exp_Month"].ToString( ) != "" )
					{
						CC_Exp_Month = drRow["CC_Exp_Month"].ToString( );
					}

					if( drRow["CC_Exp_Year"].ToString( ) != "" )
					{
						CC_Exp_Year = drRow["CC_Exp_Year"].ToString( );
					}

					if( drRow["CC_CVV2"].ToString( ) != "" )
					{
						CC_CVV2 = drRow["CC_CVV2"].ToString( );
					}

					if( drRow["Contact_Name"].ToString( ) != "" )
					{
						Contact_Name = drRow["Contact_Name"].ToString( );
					}
					
					if( drRow["Contact_Title"].ToString( ) != "" )
					{
						Contact_Title = drRow["Contact_Title"].ToString( );
					}

					if( drRow["Contact_Email"].ToString( ) != "" )
					{
						Contact_Email = drRow["Contact_Email"].ToString( );
					}

					if( drRow["Contact_Phone1"].ToString( ) != "" )
					{
						Contact_Phone1 = drRow["Contact_Phone1"].ToString( );
					}

					if( drRow["Contact_Phone2"].ToString( ) != "" )
					{
						Contact_Phone2 = drRow["Contact_Phone2"].ToString( );
					}
					
					if( drRow["Contact_Fax"].ToString( ) != "" )
					{
						Contact_Fax = drRow["Contact_Fax"].ToString( );
					}

					if( drRow["Customer_Notes"].ToString( ) != "" )
					{
						Customer_Notes = drRow["Customer_Notes"].ToString( );
					}
					
					if( drRow["Balance_Forward"].ToString( ) != "" )
					{
						Balance_Forward = System.Convert.ToBoolean( drRow["Balance_Forward"].ToString( ) );
					}

					if( drRow["Finance_Rate"].ToString( ) != "" )
					{
						Finance_Rate = System.Convert.ToDouble( drRow["Finance_Rate"].ToString( ) );
					}
					
					if( drRow["Penalize"].ToString( ) != "" )
					{
						Penalize = System.Convert.ToBoolean( drRow["Penalize"].ToString( ) );
					}

					if( drRow["Misc1"].ToString( ) != "" )
					{
						Misc1 = drRow["Misc1"].ToString( );
					}

					if( drRow["Misc2"].ToString( ) != "" )
					{
						Misc2 = drRow["Misc2"].ToString( );
					}

					if( drRow["Misc3"].ToString( ) != "" )
					{
						Misc3 = drRow["Misc3"].ToString( );
					}

					if( drRow["Category_ID"].ToString( ) != "" )
					{
						// Read as Int64 here but sent back as Int32 by the write methods.
						Category_ID = System.Convert.ToInt64( drRow["Category_ID"].ToString( ) );
					}
					
					if( drRow["Credit"].ToString( ) != "" )
					{
						Credit = System.Convert.ToBoolean( drRow["Credit"].ToString( ) );
					}

					if( drRow["Mail_List"].ToString( ) != "" )
					{
						Mail_List = System.Convert.ToBoolean( drRow["Mail_List"].ToString( ) );
					}

					if( drRow["Penalty_Type"].ToString( ) != "" )
					{
						Penalty_Type = drRow["Penalty_Type"].ToString( );
					}

					if( drRow["Paper_Invoice"].ToString( ) != "" )
					{
						Paper_Invoice = System.Convert.ToBoolean( drRow["Paper_Invoice"].ToString( ) );
					}
					
					if( drRow["Email_Invoice"].ToString( ) != "" )
					{
						Email_Invoice = System.Convert.ToBoolean( drRow["Email_Invoice"].ToString( ) );
					}

					if( drRow["Invoice_Template"].ToString( ) != "" )
					{
						Invoice_Template = drRow["Invoice_Template"].ToString( );
					}

					if( drRow["Auto_Charge_Card"].ToString( ) != "" )
					{
						Auto_Charge_Card = System.Convert.ToBoolean( drRow["Auto_Charge_Card"].ToString( ) );
					}

					if( drRow["Tax_Rate"].ToString( ) != "" )
					{
						Tax_Rate = System.Convert.ToDouble( drRow["Tax_Rate"].ToString( ) );
					}
					
					if( drRow["Tax_Rate2"].ToString( ) != "" )
					{
						Tax_Rate2 = System.Convert.ToDouble( drRow["Tax_Rate2"].ToString( ) );
					}

					if( drRow["Format_Credit"].ToString( ) != "" )
					{
						Format_Credit = drRow["Format_Credit"].ToString( );
					}

					if( drRow["Tax_Exempt"].ToString( ) != "" )
					{
						Tax_Exempt = System.Convert.ToBoolean( drRow["Tax_Exempt"].ToString( ) );
					}
					
					if( drRow["Bill_Name"].ToString( ) != "" )
					{
						Bill_Name = drRow["Bill_Name"].ToString( );
					}

					if( drRow["Default_Terms"].ToString( ) != "" )
					{
						Default_Terms = drRow["Default_Terms"].ToString( );
					}

					if( drRow["Default_Payment_Type"].ToString( ) != "" )
					{
						Default_Payment_Type = drRow["Default_Payment_Type"].ToString( );
					}
					
					// The balance is the only money amount copied from this row; the past-due
					// buckets were filled beforehand by SelectCustomer30_60_90 and are left
					// untouched here.
					if( drRow["Cust_Balance"].ToString( ) != "" )
					{
						Cust_Balance = System.Convert.ToDecimal( drRow["Cust_Balance"].ToString( ) );
					}

					if( drRow["Quote_Template"].ToString( ) != "" )
					{
						Quote_Template = drRow["Quote_Template"].ToString( );
					}

					if( drRow["ACH_Account_Number"].ToString( ) != "" )
					{
						ACH_Account_Number = drRow["ACH_Account_Number"].ToString( );
					}
					
					if( drRow["ACH_Routing_Number"].ToString( ) != "" )
					{
						ACH_Routing_Number = drRow["ACH_Routing_Number"].ToString( );
					}

					if( drRow["Default_Pricing"].ToString( ) != "" )
					{
						Default_Pricing = drRow["Default_Pricing"].ToString( );
					}
				}
			}
			else
			{
				// Overwrites any error text the two preliminary loads may have set moments
				// earlier.
				ErrorReturn = cData.ErrorReturn;
			}
		}

		/// <summary>
		/// Summary description for Update
		/// </summary>
		public void UpdateCustomers( )
		{
			if( cData == null )
			{
				cConn = new GarnoNex.csGlobal( );
				cData = new PCData.csData( );
			}

			cData.ConnVistaDB = cConn.Conn;
			// Names the procedure this update runs; as in every write method here, it is set
			// before the parameters are bound.
			cData.SetCommandUpdate( "sp_Customers_Update" );

			// Every field is written, so the record should be fully loaded first; any field still
			// at its default is written back as that default.
			cData.SetParameterInt( "@Customer_ID", System.Convert.ToInt32( lngCustomer_ID ) );
			// Dates are sent as held; nothing here sets Updated to the current time, so callers
			// assign it before calling if it should change.
			cData.SetParameterDateTime( "@Created", dtCreated );
			cData.SetParameterDateTime( "@Updated", dtUpdated );
			cData.SetParameterVarChar( "@Customer_Number", strCustomer_Number );
			cData.SetParameterVarChar( "@Customer_Name", strCustomer_Name );
			cData.SetParameterVarChar( "@Bill_Street1", strBill_Street1 );
			cData.SetParameterVarChar( "@Bill_Street2", strBill_Street2 );
			cData.SetParameterVarChar( "@Bill_City", strBill_City );
			cData.SetParameterVarChar( "@Bill_State", strBill_State );
			cData.SetParameterVarChar( "@Bill_State_Other", strBill_State_Other );
			cData.SetParameterVarChar( "@Bill_Zip", strBill_Zip );
			cData.SetParameterVarChar( "@Bill_Country", strBill_Country );
			cData.SetParameterVarChar( "@Customer_Status", strCustomer_Status );
			cData.SetParameterBit( "@Ship_Address_Same", blShip_Address_Same );
			cData.SetParameterVarChar( "@Ship_Name", strShip_Name );
			cData.SetParameterVarChar( "@Ship_Street1", strShip_Street1 );
			cData.SetParameterVarChar( "@Ship_Street2", strShip_Street2 );
			cData.SetParameterVarChar( "@Ship_City", strShip_City );
			cData.SetParameterVarChar( "@Ship_State", strShip_State );
			cData.SetParameterVarChar( "@Ship_State_Other", strShip_State_Other );
			cData.SetParameterVarChar( "@Ship_Zip", strShip_Zip );
			cData.SetParameterVarChar( "@Ship_Country", strShip_Country );
			cData.SetParameterVarChar( "@CC_Name", strCC_Name );
			cData.SetParameterVarChar( "@CC_Number", strCC_Number );
			cData.SetParameterVarChar( "@CC_Exp_Month", strCC_Exp_Month );
			cData.SetParameterVarChar( "@CC_Exp_Year", strCC_Exp_Year );
			cData.SetParameterVarChar( "@CC_CVV2", strCC_CVV2 );
			cData.SetParameterVarChar( "@Contact_Name", strContact_Name );
			cData.SetParameterVarChar( "@Contact_Title", strContact_Title );
			cData.SetParameterVarChar( "@Contact_Email", strContact_Email );
			cData.SetParameterVarChar( "@Contact_Phone1", strContact_Phone1 );
			cData.SetParameterVarChar( "@Contact_Phone2", strContact_Phone2 );
			cData.SetParameterVarChar( "@Contact_Fax", strContact_Fax );
			cData.SetParameterVarChar( "@Customer_Notes", strCustomer_Notes );
			cData.SetParameterBit( "@Balance_Forward", blBalance_Forward );
			cData.SetParameterDouble( "@Finance_Rate", dblFinance_Rate );
			cData.SetParameterBit( "@Penalize", blPenalize );
			cData.SetParameterVarChar( "@Misc1", strMisc1 );
			cData.SetParameterVarChar( "@Misc2", strMisc2 );
			cData.SetParameterVarChar( "@Misc3", strMisc3 );
			cData.SetParameterInt( "@Category_ID", System.Convert.ToInt32( lngCategory_ID ) );
			cData.SetParameterBit( "@Credit", blCredit );
			cData.SetParameterBit( "@Mail_List", blMail_List );
			cData.SetParameterVarChar( "@Penalty_Type", strPenalty_Type );
			cData.SetParameterBit( "@Paper_Invoice", blPaper_Invoice );
			cData.SetParameterBit( "@Email_Invoice", blEmail_Invoice );
			cData.SetParameterVarChar( "@Invoice_Template", strInvoice_Template );
			cData.SetParameterBit( "@Auto_Charge_Card", blAuto_Charge_Card );
			cData.SetParameterDouble( "@Tax_Rate", dblTax_Rate );
			cData.SetParameterDouble( "@Tax_Rate2", dblTax_Rate2 );
			cData.SetParameterVarChar( "@Format_Credit", strFormat_Credit );
			// Sends the past-due buckets as currently held; after SelectCustomers these are the
			// values the past-due procedure returned.
			cData.SetParameterDecimal( "@Past_Due_30", decPast_Due_30 );
			cData.SetParameterDecimal("@Past_Due_60", decPast_Due_60);
			cData.SetParameterDecimal( "@Past_Due_90", decPast_Due_90 );
			cData.SetParameterDecimal( "@Past_Due_120", decPast_Due_120 );
			cData.SetParameterBit( "@Tax_Exempt", blTax_Exempt );
			cData.SetParameterVarChar( "@Bill_Name", strBill_Name );
			cData.SetParameterVarChar( "@Default_Terms", strDefault_Terms );
			cData.SetParameterVarChar( "@Default_Payment_Type", strDefault_Payment_Type );
			cData.SetParameterDecimal( "@Cust_Balance", decCust_Balance );
			cData.SetParameterVarChar( "@Quote_Template", strQuote_Template );
			cData.SetParameterVarChar( "@ACH_Account_Number", strACH_Account_Number );
			cData.SetParameterVarChar("@ACH_Routing_Number", strACH_Routing_Number);
			cData.SetParameterVarChar("@Default_Pricing", strDefault_Pricing);

			// Failure shows only through the helper's ErrorReturn; no row count or result is
			// inspected.
			cData.ExecuteUpdateSQL( );

			if( cData.ErrorReturn != "" )
			{
				ErrorReturn = cData.ErrorReturn;
			}
		}

		/// <summary>
		/// Summary description for Update Rows
		/// </summary>
		public void UpdateCustomersRelatedRecords( )
		{
			if( cData == null )
			{
				cConn = new GarnoNex.csGlobal( );
				cData = new PCData.csData( );
			}

			cData.ConnVistaDB = cConn.Conn;
			// Sends only the name, contact email, billing and shipping address, terms, ship-same
			// flag, tax rates and bill name, keyed by Customer_ID; what the procedure changes with
			// them is decided in the database.
			cData.SetCommandUpdate( "sp_Customers_Update_All_Active" );

			cData.SetParameterInt( "@Customer_ID", System.Convert.ToInt32( lngCustomer_ID ) );
			// The contact email goes out as @Customer_Email and Default_Terms as @Terms, so
			// parameter names here differ from the field names and from those in UpdateCustomers.
			cData.SetParameterVarChar("@Customer_Email", strContact_Email);
			cData.SetParameterVarChar("@Customer_Name", strCustomer_Name);
			cData.SetParameterVarChar("@Bill_Street1", strBill_Street1);
			cData.SetParameterVarChar("@Bill_City", strBill_City);
			cData.SetParameterVarChar("@Bill_Street2", strBill_Street2);
			cData.SetParameterVarChar("@Bill_State", strBill_State);
			cData.SetParameterVarChar("@Bill_State_Other", strBill_State_Other);
			cData.SetParameterVarChar("@Bill_Country", strBill_Country);
			cData.SetParameterVarChar("@Bill_Zip", strBill_Zip);
			cData.SetParameterVarChar("@Ship_Name", strShip_Name);
			cData.SetParameterVarChar("@Ship_Street1", strShip_Street1);
			cData.SetParameterVarChar("@Ship_City", strShip_City);
			cData.SetParameterVarChar("@Ship_Street2", strShip_Street2);
			cData.SetParameterVarChar("@Ship_State", strShip_State);
			cData.SetParameterVarChar("@Ship_State_Other", strShip_State_Other);
			cData.SetParameterVarChar("@Ship_Country", strShip_Country);
			cData.SetParameterVarChar("@Ship_Zi", strShip_Zip);
			cData.SetParameterVarChar("@Terms", strDefault_Terms);
			cData.SetParameterBit("@Ship_Address_Same", blShip_Address_Same);
			cData.SetParameterDouble("@Tax_Rate", dblTax_Rate);
			cData.SetParameterDouble("@Tax_Rate2", dblTax_Rate2);
			cData.SetParameterVarChar( "@Bill_Name", strBill_Name );

			// As in UpdateCustomers, failure is reported only through ErrorReturn.
			cData.ExecuteUpdateSQL( );

			if( cData.ErrorReturn != "" )
			{
				ErrorReturn = cData.ErrorReturn;
			}
		}

		/// <summary>
		/// Summary description for Insert
		/// </summary>
		public void InsertCustomers( )
		{
			if( cData == null )
			{
				cConn = new GarnoNex.csGlobal( );
				cData = new PCData.csData( );
			}

			cData.ConnVistaDB = cConn.Conn;
			// Uses the insert form of the helper, paired with ExecuteInsertSQL below, whose
			// InsertID supplies the new key.
			cData.SetCommandInsert( "sp_Customers_Insert" );

			// Customer_ID is still bound as a parameter; on a fresh or reset instance it is 0.
			cData.SetParameterInt( "@Customer_ID", System.Convert.ToInt32( lngCustomer_ID ) );
			cData.SetParameterDateTime( "@Created", dtCreated );
			cData.SetParameterDateTime( "@Updated", dtUpdated );
			cData.SetParameterVarChar( "@Customer_Number", strCustomer_Number );
			cData.SetParameterVarChar( "@Customer_Name", strCustomer_Name );
			cData.SetParameterVarChar( "@Bill_Street1", strBill_Street1 );
			cData.SetParameterVarChar( "@Bill_Street2", strBill_Street2 );
			cData.SetParameterVarChar( "@Bill_City", strBill_City );
			cData.SetParameterVarChar( "@Bill_State", strBill_State );
			cData.SetParameterVarChar( "@Bill_State_Other", strBill_State_Other );
			cData.SetParameterVarChar( "@Bill_Zip", strBill_Zip );
			cData.SetParameterVarChar( "@Bill_Country", strBill_Country );
			cData.SetParameterVarChar( "@Customer_Status", strCustomer_Status );
			cData.SetParameterBit( "@Ship_Address_Same", blShip_Address_Same );
			cData.SetParameterVarChar( "@Ship_Name", strShip_Name );
			cData.SetParameterVarChar( "@Ship_Street1", strShip_Street1 );
			cData.SetParameterVarChar( "@Ship_Street2", strShip_Street2 );
			cData.SetParameterVarChar( "@Ship_City", strShip_City );
			cData.SetParameterVarChar( "@Ship_State", strShip_State );
			cData.SetParameterVarChar( "@Ship_State_Other", strShip_State_Other );
			cData.SetParameterVarChar( "@Ship_Zip", strShip_Zip );
			cData.SetParameterVarChar( "@Ship_Country", strShip_Country );
			cData.SetParameterVarChar( "@CC_Name", strCC_Name );
			cData.SetParameterVarChar( "@CC_Number", strCC_Number );
			cData.SetParameterVarChar( "@CC_Exp_Month", strCC_Exp_Month );
			cData.SetParameterVarChar( "@CC_Exp_Year", strCC_Exp_Year );
			cData.SetParameterVarChar( "@CC_CVV2", strCC_CVV2 );
			cData.SetParameterVarChar( "@Contact_Name", strContact_Name );
			cData.SetParameterVarChar( "@Contact_Title", strContact_Title );
			cData.SetParameterVarChar( "@Contact_Email", strContact_Email );
			cData.SetParameterVarChar( "@Contact_Phone1", strContact_Phone1 );
			cData.SetParameterVarChar( "@Contact_Phone2", strContact_Phone2 );
			cData.SetParameterVarChar( "@Contact_Fax", strContact_Fax );
			cData.SetParameterVarChar( "@Customer_Notes", strCustomer_Notes );
			cData.SetParameterBit( "@Balance_Forward", blBalance_Forward );
			cData.SetParameterDouble( "@Finance_Rate", dblFinance_Rate );
			cData.SetParameterBit( "@Penalize", blPenalize );
			cData.SetParameterVarChar( "@Misc1", strMisc1 );
			cData.SetParameterVarChar( "@Misc2", strMisc2 );
			cData.SetParameterVarChar( "@Misc3", strMisc3 );
			cData.SetParameterInt( "@Category_ID", System.Convert.ToInt32( lngCategory_ID ) );
			cData.SetParameterBit( "@Credit", blCredit );
			cData.SetParameterBit( "@Mail_List", blMail_List );
			cData.SetParameterVarChar( "@Penalty_Type", strPenalty_Type );
			cData.SetParameterBit( "@Paper_Invoice", blPaper_Invoice );
			cData.SetParameterBit( "@Email_Invoice", blEmail_Invoice );
			cData.SetParameterVarChar( "@Invoice_Template", strInvoice_Template );
			cData.SetParameterBit( "@Auto_Charge_Card", blAuto_Charge_Card );
			cData.SetParameterDouble( "@Tax_Rate", dblTax_Rate );
			cData.SetParameterDouble( "@Tax_Rate2", dblTax_Rate2 );
			cData.SetParameterVarChar( "@Format_Credit", strFormat_Credit );
			cData.SetParameterDecimal( "@Past_Due_30", decPast_Due_30 );
			cData.SetParameterDecimal("@Past_Due_60", decPast_Due_60);
			cData.SetParameterDecimal( "@Past_Due_90", decPast_Due_90 );
			cData.SetParameterDecimal( "@Past_Due_120", decPast_Due_120 );
			cData.SetParameterBit( "@Tax_Exempt", blTax_Exempt );
			cData.SetParameterVarChar( "@Bill_Name", strBill_Name );
			cData.SetParameterVarChar( "@Default_Terms", strDefault_Terms );
			cData.SetParameterVarChar( "@Default_Payment_Type", strDefault_Payment_Type );
			cData.SetParameterDecimal( "@Cust_Balance", decCust_Balance );
			cData.SetParameterVarChar( "@Quote_Template", strQuote_Template );
			cData.SetParameterVarChar( "@ACH_Account_Number", strACH_Account_Number );
			cData.SetParameterVarChar("@ACH_Routing_Number", strACH_Routing_Number);
			cData.SetParameterVarChar("@Default_Pricing", strDefault_Pricing);

			cData.ExecuteInsertSQL( );
			// The new key replaces Customer_ID right after execution and before the error check,
			// so after a failed insert Customer_ID holds whatever InsertID reports.
			Customer_ID = cData.InsertID;

			if( cData.ErrorReturn != "" )
			{
				ErrorReturn = cData.ErrorReturn;
			}
		}

		/// <summary>
		/// Summary description for CountCustomerInvoices
		/// </summary>
		private void CountCustomerInvoices( )
		{
			// Private helper called only by SelectCustomers; for id 42 the command is
			// "sp_Customers_Count_Invoices 42".
			string strSQL = "sp_Customers_Count_Invoices " + lngCustomer_ID;

			if( cData == null )
			{
				cConn = new GarnoNex.csGlobal( );
				cData = new PCData.csData( );
			}

			DataRow drRow = null;

			cData.ConnVistaDB = cConn.Conn;
			cData.SQL = strSQL;
			cData.FillDataTableVistaDB( );
			if( cData.ErrorReturn == "" )
			{
				// Its result goes into dtDataOut, which SelectCustomers later replaces with the
				// customer row.
				dtDataOut = cData.DataOut;

				if( dtDataOut.Rows.Count != 0 )
				{
					drRow = dtDataOut.Rows[0];

					// An empty or null InvoiceCount leaves CustomerInvoiceCount unchanged rather
					// than setting it to 0.
					if( drRow["InvoiceCount"].ToString( ) != "" )
					{
						CustomerInvoiceCount = System.Convert.ToInt64( drRow["InvoiceCount"].ToString( ) );
					}
				}
			}
			else
			{
				ErrorReturn = cData.ErrorReturn;
			}
		}

		/// <summary>
		/// Takes the passed in customer number and returns the count.  This is used to check whether a Customer Number already exists in the database.
		/// </summary>
		/// <returns>
		/// 0 = Does not already exists
		/// > 0 = Already Exists
		/// </returns>
		public int CheckCustomerNumber( )
		{
			// Stays 0 when the query fails or returns no row, so an error reads the same as "not
			// found"; check ErrorReturn to tell them apart.
			int iReturn = 0;
			// Single quotes in the number are doubled before it is wrapped in quotes, so id 42
			// with number AB'7 gives "sp_Customers_Verify_Customer_Number 42, 'AB''7'"; a null
			// number is sent as ''.
			string strSQL = "sp_Customers_Verify_Customer_Number " + lngCustomer_ID + ", '" + ( strCustomer_Number ?? "" ).Replace( "'", "''" ) + "'";

			if( cData == null )
			{
				cConn = new GarnoNex.csGlobal( );
				cData = new PCData.csData( );
			}

			DataRow drRow = null;

			cData.ConnVistaDB = cConn.Conn;
			cData.SQL = strSQL;
			cData.FillDataTableVistaDB( );
			if( cData.ErrorReturn == "" )
			{
				dtDataOut = cData.DataOut;

				if( dtDataOut.Rows.Count != 0 )
				{
					drRow = dtDataOut.Rows[0];
					// Instances is converted without an empty check, so a null value there raises
					// FormatException from Convert.ToInt32.
					iReturn = System.Convert.ToInt32( drRow["Instances"].ToString( ) );
				}
			}
			else
			{
				ErrorReturn = cData.ErrorReturn;
			}

			return iReturn;
		}

		/// <summary>
		/// Load the Past Due 30, 60, and 90 values for a particular Customer.
		/// </summary>
		public void SelectCustomer30_60_90( )
		{
			// For id 42 the command is "sp_Customers_Get_30_60_90 42".
			string strSQL = "sp_Customers_Get_30_60_90 " + lngCustomer_ID;

			if( cData == null )
			{
				cConn = new GarnoNex.csGlobal( );
				cData = new PCData.csData( );
			}

			// The buckets are cleared before the query, so a failed query, a missing row or a null
			// column leaves 0 instead of a previous customer's amount.
			decPast_Due_30 = 0;
			decPast_Due_60 = 0;
			decPast_Due_90 = 0;
			decPast_Due_120 = 0;

			DataRow drRow = null;

			cData.ConnVistaDB = cConn.Conn;
			cData.SQL = strSQL;
			cData.FillDataTableVistaDB( );
			if( cData.ErrorReturn == "" )
			{
				dtDataOut = cData.DataOut;

				if( dtDataOut.Rows.Count != 0 )
				{
					drRow = dtDataOut.Rows[0];

					// Each bucket is set only when its column has text; for example a row of
					// 125.50, null, 0, null gives 125.50, 0, 0, 0.
					if( drRow["Past_Due_30"].ToString( ) != "" )
					{
						Past_Due_30 = System.Convert.ToDecimal( drRow["Past_Due_30"].ToString( ) );
					}

					if( drRow["Past_Due_60"].ToString( ) != "" )
					{
						Past_Due_60 = System.Convert.ToDecimal( drRow["Past_Due_60"].ToString( ) );
					}

					if( drRow["Past_Due_90"].ToString( ) != "" )
					{
						Past_Due_90 = System.Convert.ToDecimal( drRow["Past_Due_90"].ToString( ) );
					}

					if( drRow["Past_Due_120"].ToString( ) != "" )
					{
						Past_Due_120 = System.Convert.ToDecimal( drRow["Past_Due_120"].ToString( ) );
					}
				}
			}
			else
			{
				ErrorReturn = cData.ErrorReturn;
			}
		}

		/// <summary>
		/// Run calculation to update Past Due 30, 60, and 90 for a particular Customer.
		/// </summary>
		public void UpdateCustomers30_60_90( )
		{
			if( cData == null )
			{
				cConn = new GarnoNex.csGlobal( );
				cData = new PCData.csData( );
			}

			cData.ConnVistaDB = cConn.Conn;
			// Sends the four bucket values currently held, keyed by Customer_ID; nothing in this
			// method computes them, so they are loaded or set beforehand.
			cData.SetCommandUpdate( "sp_Customers_Update_30_60_90" );

			cData.SetParameterInt( "@Customer_ID", System.Convert.ToInt32( lngCustomer_ID ) );
			cData.SetParameterDecimal( "@Past_Due_30", decPast_Due_30 );
			cData.SetParameterDecimal( "@Past_Due_60", decPast_Due_60 );
			cData.SetParameterDecimal( "@Past_Due_90", decPast_Due_90 );
			cData.SetParameterDecimal( "@Past_Due_120", decPast_Due_120 );

			cData.ExecuteUpdateSQL();

			if( cData.ErrorReturn != "" )
			{
				ErrorReturn = cData.ErrorReturn;
			}
		}

		/// <summary>
		/// Summary description for Select
		/// </summary>
		public void SelectCustomersExport( )
		{
			// Takes no id; the whole result table is left in DataOut for the caller, and no other
			// fields change.
			string strSQL = "sp_Customers_Select_All_Export";

			if( cData == null )
			{
				cConn = new GarnoNex.csGlobal( );
				cData = new PCData.csData( );
			}

			cData.ConnVistaDB = cConn.Conn;
			cData.SQL = strSQL;
			cData.FillDataTableVistaDB( );
			if( cData.ErrorReturn == "" )
			{
				dtDataOut = cData.DataOut;
			}
			else
			{
				ErrorReturn = cData.ErrorReturn;
			}
		}

		/// <summary>
		/// Retrieve the Customer_ID for the passed in Customer_Number.
		/// </summary>
		public void GetCustomerID( )
		{
			// Plain SQL rather than a procedure; quotes in the number are doubled, so AB'7 is
			// matched as 'AB''7', and Top 1 keeps a single row if the number appears more than
			// once.
			string strSQL = "Select Top 1 Customer_ID From tblCustomers " +
							"Where Customer_Number = '" + ( Customer_Number ?? "" ).Replace( "'", "''" ) + "'";

			if( cData == null )
			{
				cConn = new GarnoNex.csGlobal( );
				cData = new PCData.csData( );
			}

			DataRow drRow = null;

			cData.ConnVistaDB = cConn.Conn;
			cData.SQL = strSQL;
			cData.FillDataTableVistaDB( );
			if( cData.ErrorReturn == "" )
			{
				dtDataOut = cData.DataOut;

				// When no customer has this number, Customer_ID keeps its previous value, so
				// callers clear it first to detect a miss.
				if( dtDataOut.Rows.Count != 0 )
				{
					drRow = dtDataOut.Rows[0];

					if( drRow["Customer_ID"].ToString( ) != "" )
					{
						Customer_ID = System.Convert.ToInt64( drRow["Customer_ID"].ToString( ) );
					}
				}
			}
			else
			{
				ErrorReturn = cData.ErrorReturn;
			}
		}

		/// <summary>
		/// Update the Tax_Rate and Tax_Rate_2 field with the Overall Defaults
		/// </summary>
		public void UpdateTaxSettings( )
		{
			// The procedure takes no parameters, so it depends on neither Customer_ID nor any
			// other field of this object.
			string strSQL = "sp_Customers_Update_Tax_Rate";

			// Uses its own connection source and helper instead of cConn and cData, so the shared
			// helper's SQL, parameters and DataOut stay as they were; the result table
			// FillDataTableVistaDB fills is not kept.
			GarnoNex.csGlobal cC = new GarnoNex.csGlobal( );
			PCData.csData cD = new PCData.csData( );

			cD.ConnVistaDB = cC.Conn;
			cD.SQL = strSQL;
			cD.FillDataTableVistaDB( );

			if( cD.ErrorReturn != "" )
			{
				ErrorReturn = cD.ErrorReturn;
			}

			// Drops the local reference; the helper is left for garbage collection.
			cD = null;
		}

		/// <summary>
		/// Remove the selected customer.
		/// </summary>
		public void DeleteCustomer( )
		{
			// Like UpdateTaxSettings, it works on a private helper pair and leaves cData and
			// dtDataOut as they were.
			GarnoNex.csGlobal cC = new GarnoNex.csGlobal( );
			PCData.csData cD = new PCData.csData( );

			cD.ConnVistaDB = cC.Conn;
			// The delete runs through the update command path with Customer_ID as its only
			// parameter; this object's fields, Customer_ID included, are not cleared afterwards,
			// so call ResetVariables before reusing the instance.
			cD.SetCommandUpdate( "sp_Customer_Delete" );

			cD.SetParameterInt( "@Customer_ID", System.Convert.ToInt32( lngCustomer_ID ) );

			cD.ExecuteUpdateSQL( );

			if( cD.ErrorReturn != "" )
			{
				ErrorReturn = cD.ErrorReturn;
			}

			cD = null;
		}

		/// <summary>
		/// Reset Customer class properties.
		/// </summary>
		public void ResetVariables( )
		{
			// Restores each field to its initialiser value, so a reset instance matches a new one
			// except that cConn, cData, dtDataOut and ErrorReturn are left as they are.
			lngCustomerInvoiceCount = 0;
			lngCustomer_ID = 0;
			dtCreated = DateTime.Today;
			dtUpdated = DateTime.Today;
			strCustomer_Number = "";
			// Non-empty defaults such as "None", "Active", "Professional 1" and "Cash" must match
			// the initialisers above to keep that match.
			strCustomer_Name = "None";
			strBill_Street1 = "";
			strBill_Street2 = "";
			strBill_City = "";
			strBill_State = "";
			strBill_State_Other = "";
			strBill_Zip = "";
			strBill_Country = "";
			strCustomer_Status = "Active";
			blShip_Address_Same = false;
			strShip_Name = "";
			strShip_Street1 = "";
			strShip_Street2 = "";
			strShip_City = "";
			strShip_State = "";
			strShip_State_Other = "";
			strShip_Zip = "";
			strShip_Country = "";
			strCC_Name = "";
			strCC_Number = "";
			strCC_Exp_Month = "";
			strCC_Exp_Year = "";
			strCC_CVV2 = "";
			strContact_Name = "";
			strContact_Title = "";
			strContact_Email = "";
			strContact_Phone1 = "";
			strContact_Phone2 = "";
			strContact_Fax = "";
			strCustomer_Notes = "";
			blBalance_Forward = false;
			dblFinance_Rate = 0;
			blPenalize = false;
			strMisc1 = "";
			strMisc2 = "";
			strMisc3 = "";
			lngCategory_ID = 1;
			blCredit = false;
			blMail_List = false;
			strPenalty_Type = "";
			blPaper_Invoice = false;
			blEmail_Invoice = false;
			strInvoice_Template = "Professional 1";
			blAuto_Charge_Card = false;
			dblTax_Rate = 0;
			dblTax_Rate2 = 0;
			strFormat_Credit = "";
			// With the buckets zeroed, a following InsertCustomers writes zero past-due amounts
			// unless they are set first.
			decPast_Due_30 = 0;
			decPast_Due_60 = 0;
			decPast_Due_90 = 0;
			decPast_Due_120 = 0;
			blTax_Exempt = false;
			strBill_Name = "";
			strDefault_Terms = "None";
			strDefault_Payment_Type = "Cash";
			decCust_Balance = 0;
			strQuote_Template = "Professional 1";
			strACH_Account_Number = "";
			strACH_Routing_Number = "";
			strDefault_Pricing = "";
		}
	}
}
