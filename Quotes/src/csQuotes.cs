/*
 * Holds one quote record as fields behind public get/set properties and moves it to and from the
 * database through stored procedures. These run via PCData.csData on the connection from
 * GarnoNex.csGlobal. SelectQuotes copies the first row returned for Quote_ID into the fields.
 * InsertQuotes writes every field except Quote_ID and then stores the new key in Quote_ID.
 * UpdateQuotes writes every field including Quote_ID, and DeleteQuote sends only Quote_ID.
 * Quote_ID must be set before a select, update or delete. Data-layer errors go into ErrorReturn,
 * which no method clears, so callers checking it after a call should empty it first.
 */
namespace Quotes
{
	using System;
	using System.Data;

	public class csQuotes
	{
        #region Member Variables

        /// <summary>
        /// Set only on failure and never cleared here. Callers can reset it through the ErrorReturn
        /// setter.
        /// </summary>
        private string sErrorReturn = "";
	/// <summary>
	/// The whole table from the last successful SelectQuotes. Only its first row is copied into the
	/// fields below.
	/// </summary>
	private DataTable dtDataOut;

        /// <summary>
        /// Key used by SelectQuotes, UpdateQuotes and DeleteQuote, and filled by InsertQuotes. It
        /// is narrowed to int when sent as a parameter.
        /// </summary>
        private long lngQuote_ID;

        private double dblCustomer_ID;

        /// <summary>
        /// The column name, the property name and both parameter names all use this exact spelling.
        /// A rename must change all of them together.
        /// </summary>
        private long lngInhvoice_ID;

        /// <summary>
        /// Like the other DateTime fields, it starts at today's date with a midnight time. Insert
        /// and update send that default unless a value was set or loaded.
        /// </summary>
        private DateTime dtDate_Created = System.DateTime.Today;

        private string strQuote_Number = "";

        /// <summary>
        /// Not updated automatically by UpdateQuotes. The caller sets it if the stored value should
        /// change.
        /// </summary>
        private DateTime dtDate_Updated = System.DateTime.Today;

        private string strCustomer_Number = "";

        /// <summary>
        /// Defaults to "Active". csQuoteSearch filters only on 'Posted', 'Pending' and 'Void', so a
        /// quote at this default appears only when no status flag is set.
        /// </summary>
        private string strStatus = "Active";

        private string strCustomer_Email = "";

        private string strCustomer_Name = "";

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

        private string strQuote_Notes = "";

        /// <summary>
        /// SubTotal, Shipping, Tax, Tax2, BalanceDue and Total are stored independently. Nothing
        /// here computes one from another or checks that they agree.
        /// </summary>
        private decimal decSubTotal;

        private decimal decShipping;

        private decimal decTax;

        private decimal decTax2;

        private decimal decBalanceDue;

        private decimal decTotal;

        private string strPO = "";

        /// <summary>
        /// Held as a double and sent with SetParameterDouble.
        /// </summary>
        private double dblShip_Option;

        /// <summary>
        /// Held as a long, but read with Convert.ToInt32 and sent as an int. Values outside the int
        /// range throw OverflowException.
        /// </summary>
        private long lngEmployeeID;

        private string strTerms = "";

        private DateTime dtQuote_Date = System.DateTime.Today;

        private DateTime dtPay_By = System.DateTime.Today;

        /// <summary>
        /// Defaults to today even for a quote never emailed, and that value is written on insert
        /// unless set.
        /// </summary>
        private DateTime dtEmailed_On = System.DateTime.Today;

        private string strShip_Other = "";

        /// <summary>
        /// Defaults to today, the same way as Emailed_On.
        /// </summary>
        private DateTime dtPrinted_On = System.DateTime.Today;

        private bool blShip_Address_Same;

        /// <summary>
        /// No range is checked. The rate is stored and sent exactly as set.
        /// </summary>
        private double dblTax_Rate;

        private double dblTax_Rate2;

        /// <summary>
        /// Default template name used when none is loaded or set.
        /// </summary>
        private string strTemplate = "Professional 1";

        private bool blPrint_Due_Date;

        private string strBillTo_Text = "";

        private bool blNo_Batch_Print;

        private string strShipTo_Text = "";

        private string strBill_Name = "";

        private bool blRecur_Autopay;

        private DateTime dtValid_Until = System.DateTime.Today;


        #endregion

        #region Public Properties

        /// <summary>
        /// Setting this replaces the table only. It does not refresh the individual fields.
        /// </summary>
        public DataTable Quotes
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
        /// Public setter lets callers clear a previous error before the next call.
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

        public long Quote_ID
        {
            get { return lngQuote_ID; }
            set { 
                lngQuote_ID = value;
             }
        }

        public double Customer_ID
        {
            get { return dblCustomer_ID; }
            set { 
                dblCustomer_ID = value;
             }
        }

        public long Inhvoice_ID
        {
            get { return lngInhvoice_ID; }
            set { 
                lngInhvoice_ID = value;
             }
        }

        public DateTime Date_Created
        {
            get { return dtDate_Created; }
            set { 
                    dtDate_Created = value; 
            }
        }

        public string Quote_Number
        {
            get { return strQuote_Number; }
            set { strQuote_Number = value; }
        }

        public DateTime Date_Updated
        {
            get { return dtDate_Updated; }
            set
            {
                    dtDate_Updated = value;
            }
        }

        public string Customer_Number
        {
            get { return strCustomer_Number; }
            set { strCustomer_Number = value; }
        }

        public string Status
        {
            get { return strStatus; }
            set { strStatus = value; }
        }

        public string Customer_Email
        {
            get { return strCustomer_Email; }
            set { strCustomer_Email = value; }
        }

        public string Customer_Name
        {
            get { return strCustomer_Name; }
            set { strCustomer_Name = value; }
        }

        public string Bill_Street1
        {
            get { return strBill_Street1; }
            set { strBill_Street1 = value; }
        }

        public string Bill_City
        {
            get { return strBill_City; }
            set { strBill_City = value; }
        }

        public string Bill_Street2
        {
            get { return strBill_Street2; }
            set { strBill_Street2 = value; }
        }

        public string Bill_State
        {
            get { return strBill_State; }
            set { strBill_State = value; }
        }

        public string Bill_State_Other
        {
            get { return strBill_State_Other; }
            set { strBill_State_Other = value; }
        }

        public string Bill_Country
        {
            get { return strBill_Country; }
            set { strBill_Country = value; }
        }

        public string Bill_Zip
        {
            get { return strBill_Zip; }
            set { strBill_Zip = value; }
        }

        public string Ship_Name
        {
            get { return strShip_Name; }
            set { strShip_Name = value; }
        }

        public string Ship_Street1
        {
            get { return strShip_Street1; }
            set { strShip_Street1 = value; }
        }

        public string Ship_City
        {
            get { return strShip_City; }
            set { strShip_City = value; }
        }

        public string Ship_Street2
        {
            get { return strShip_Street2; }
            set { strShip_Street2 = value; }
        }

        public string Ship_State
        {
            get { return strShip_State; }
            set { strShip_State = value; }
        }

        public string Ship_State_Other
        {
            get { return strShip_State_Other; }
            set { strShip_State_Other = value; }
        }

        public string Ship_Country
        {
            get { return strShip_Country; }
            set { strShip_Country = value; }
        }

        public string Ship_Zip
        {
            get { return strShip_Zip; }
            set { strShip_Zip = value; }
        }

        public string Quote_Notes
        {
            get { return strQuote_Notes; }
            set { strQuote_Notes = value; }
        }

        public decimal SubTotal
        {
            get { return decSubTotal; }
            set { 
                decSubTotal = value;
             }
        }

        public decimal Shipping
        {
            get { return decShipping; }
            set { 
                decShipping = value;
             }
        }

        public decimal Tax
        {
            get { return decTax; }
            set { 
                decTax = value;
             }
        }

        public decimal Tax2
        {
            get { return decTax2; }
            set { 
                decTax2 = value;
             }
        }

        public decimal BalanceDue
        {
            get { return decBalanceDue; }
            set { 
                decBalanceDue = value;
             }
        }

        public decimal Total
        {
            get { return decTotal; }
            set { 
                decTotal = value;
             }
        }

        public string PO
        {
            get { return strPO; }
            set { strPO = value; }
        }

        public double Ship_Option
        {
            get { return dblShip_Option; }
            set { 
                dblShip_Option = value;
             }
        }

        public long EmployeeID
        {
            get { return lngEmployeeID; }
            set { 
                lngEmployeeID = value;
             }
        }

        public string Terms
        {
            get { return strTerms; }
            set { strTerms = value; }
        }

        public DateTime Quote_Date
        {
            get { return dtQuote_Date; }
            set { 
                    dtQuote_Date = value; 
            }
        }

        public DateTime Pay_By
        {
            get { return dtPay_By; }
            set { 
                    dtPay_By = value; 
            }
        }

        public DateTime Emailed_On
        {
            get { return dtEmailed_On; }
            set
            {
                    dtEmailed_On = value;
            }
        }

        public string Ship_Other
        {
            get { return strShip_Other; }
            set { strShip_Other = value; }
        }

        public DateTime Printed_On
        {
            get { return dtPrinted_On; }
            set
            {
                    dtPrinted_On = value;
            }
        }

        public bool Ship_Address_Same
        {
            get { return blShip_Address_Same; }
            set { 
                blShip_Address_Same = value;
             }
        }

        public double Tax_Rate
        {
            get { return dblTax_Rate; }
            set { 
                dblTax_Rate = value;
             }
        }

        public double Tax_Rate2
        {
            get { return dblTax_Rate2; }
            set { 
                dblTax_Rate2 = value;
             }
        }

        public string Template
        {
            get { return strTemplate; }
            set { strTemplate = value; }
        }

        public bool Print_Due_Date
        {
            get { return blPrint_Due_Date; }
            set { 
                blPrint_Due_Date = value;
             }
        }

        public string BillTo_Text
        {
            get { return strBillTo_Text; }
            set { strBillTo_Text = value; }
        }

        public bool No_Batch_Print
        {
            get { return blNo_Batch_Print; }
            set { 
                blNo_Batch_Print = value;
             }
        }

        public string ShipTo_Text
        {
            get { return strShipTo_Text; }
            set { strShipTo_Text = value; }
        }

        public string Bill_Name
        {
            get { return strBill_Name; }
            set { strBill_Name = value; }
        }

        public bool Recur_Autopay
        {
            get { return blRecur_Autopay; }
            set { 
                blRecur_Autopay = value;
             }
        }

        public DateTime Valid_Until
        {
            get { return dtValid_Until; }
            set {
                dtValid_Until = value;
                }
        }


        #endregion

        #region Member Functions


        /// <summary>
        /// Loads one quote by Quote_ID. On success it keeps the result table in Quotes and copies
        /// row 0 column by column into the properties. On failure it only sets ErrorReturn.
        /// </summary>
        public void SelectQuotes()
		{
			// The key is appended as text. For example, Quote_ID 42 gives "sp_Quotes_Select 42".
			string sCommand = "sp_Quotes_Select " + Quote_ID;
            GarnoNex.csGlobal cGlobal         = new GarnoNex.csGlobal();
            PCData.csData     cData;
            DataRow drReturn = null;
            cData = new PCData.csData();
            cData.ConnVistaDB = cGlobal.Conn;
            cData.SQL = sCommand;
            cData.FillDataTableVistaDB();
            if (cData.ErrorReturn == "")
            {
                // Replaced even when the table has no rows.
                dtDataOut = cData.DataOut;
                // With zero rows, every field keeps its earlier value, so an unknown ID leaves the
                // previous quote's data in place.
                if (dtDataOut.Rows.Count != 0)
                {
                    drReturn = dtDataOut.Rows[0];
                    // DBNull.ToString() returns "", so a null column skips its assignment and
                    // keeps the existing value. A column name absent from the result makes the
                    // DataRow indexer throw ArgumentException.
                    if (drReturn["Quote_ID"].ToString() != "")
                    {
                        Quote_ID = Convert.ToInt64(drReturn["Quote_ID"].ToString());
                    }
                    if (drReturn["Customer_ID"].ToString() != "")
                    {
                        Customer_ID = Convert.ToDouble(drReturn["Customer_ID"].ToString());
                    }
                    if (drReturn["Inhvoice_ID"].ToString() != "")
                    {
                        Inhvoice_ID = Convert.ToInt64(drReturn["Inhvoice_ID"].ToString());
                    }
                    if (drReturn["Date_Created"].ToString() != "")
                    {
                        // Dates go through ToString and back with Convert.ToDateTime, both using
                        // the current culture.
                        Date_Created = Convert.ToDateTime(drReturn["Date_Created"].ToString());
                    }
                    if (drReturn["Quote_Number"].ToString() != "")
                    {
                        Quote_Number = drReturn["Quote_Number"].ToString();
                    }
                    if (drReturn["Date_Updated"].ToString() != "")
                    {
                        Date_Updated = Convert.ToDateTime(drReturn["Date_Updated"].ToString());
                    }
                    if (drReturn["Customer_Number"].ToString() != "")
                    {
                        Customer_Number = drReturn["Customer_Number"].ToString();
                    }
                    if (drReturn["Status"].ToString() != "")
                    {
                        Status = drReturn["Status"].ToString();
                    }
                    if (drReturn["Customer_Email"].ToString() != "")
                    {
                        Customer_Email = drReturn["Customer_Email"].ToString();
                    }
                    if (drReturn["Customer_Name"].ToString() != "")
                    {
                        Customer_Name = drReturn["Customer_Name"].ToString();
                    }
                    if (drReturn["Bill_Street1"].ToString() != "")
                    {
                        Bill_Street1 = drReturn["Bill_Street1"].ToString();
                    }
                    if (drReturn["Bill_City"].ToString() != "")
                    {
                        Bill_City = drReturn["Bill_City"].ToString();
                    }
                    if (drReturn["Bill_Street2"].ToString() != "")
                    {
                        Bill_Street2 = drReturn["Bill_Street2"].ToString();
                    }
                    if (drReturn["Bill_State"].ToString() != "")
                    {
                        Bill_State = drReturn["Bill_State"].ToString();
                    }
                    if (drReturn["Bill_State_Other"].ToString() != "")
                    {
                        Bill_State_Other = drReturn["Bill_State_Other"].ToString();
                    }
                    if (drReturn["Bill_Country"].ToString() != "")
                    {
                        Bill_Country = drReturn["Bill_Country"].ToString();
                    }
                    if (drReturn["Bill_Zip"].ToString() != "")
                    {
                        Bill_Zip = drReturn["Bill_Zip"].ToString();
                    }
                    if (drReturn["Ship_Name"].ToString() != "")
                    {
                        Ship_Name = drReturn["Ship_Name"].ToString();
                    }
                    if (drReturn["Ship_Street1"].ToString() != "")
                    {
                        Ship_Street1 = drReturn["Ship_Street1"].ToString();
                    }
                    if (drReturn["Ship_City"].ToString() != "")
                    {
                        Ship_City = drReturn["Ship_City"].ToString();
                    }
                    if (drReturn["Ship_Street2"].ToString() != "")
                    {
                        Ship_Street2 = drReturn["Ship_Street2"].ToString();
                    }
                    if (drReturn["Ship_State"].ToString() != "")
                    {
                        Ship_State = drReturn["Ship_State"].ToString();
                    }
                    if (drReturn["Ship_State_Other"].ToString() != "")
                    {
                        Ship_State_Other = drReturn["Ship_State_Other"].ToString();
                    }
                    if (drReturn["Ship_Country"].ToString() != "")
                    {
                        Ship_Country = drReturn["Ship_Country"].ToString();
                    }
                    if (drReturn["Ship_Zip"].ToString() != "")
                    {
                        Ship_Zip = drReturn["Ship_Zip"].ToString();
                    }
                    if (drReturn["Quote_Notes"].ToString() != "")
                    {
                        Quote_Notes = drReturn["Quote_Notes"].ToString();
                    }
                    if (drReturn["SubTotal"].ToString() != "")
                    {
                        // Decimal columns round-trip through text in the current culture. Text
                        // that does not parse throws FormatException.
                        SubTotal = Convert.ToDecimal(drReturn["SubTotal"].ToString());
                    }
                    if (drReturn["Shipping"].ToString() != "")
                    {
                        Shipping = Convert.ToDecimal(drReturn["Shipping"].ToString());
                    }
                    if (drReturn["Tax"].ToString() != "")
                    {
                        Tax = Convert.ToDecimal(drReturn["Tax"].ToString());
                    }
                    if (drReturn["Tax2"].ToString() != "")
                    {
                        Tax2 = Convert.ToDecimal(drReturn["Tax2"].ToString());
                    }
                    if (drReturn["BalanceDue"].ToString() != "")
                    {
                        BalanceDue = Convert.ToDecimal(drReturn["BalanceDue"].ToString());
                    }
                    if (drReturn["Total"].ToString() != "")
                    {
                        Total = Convert.ToDecimal(drReturn["Total"].ToString());
                    }
                    if (drReturn["PO"].ToString() != "")
                    {
                        PO = drReturn["PO"].ToString();
                    }
                    if (drReturn["Ship_Option"].ToString() != "")
                    {
                        Ship_Option = Convert.ToDouble(drReturn["Ship_Option"].ToString());
                    }
                    if (drReturn["EmployeeID"].ToString() != "")
                    {
                        // Convert.ToInt32 throws OverflowException for values beyond int range,
                        // even though the field is a long.
                        EmployeeID = Convert.ToInt32(drReturn["EmployeeID"].ToString());
                    }
                    if (drReturn["Terms"].ToString() != "")
                    {
                        Terms = drReturn["Terms"].ToString();
                    }
                    if (drReturn["Quote_Date"].ToString() != "")
                    {
                        Quote_Date = Convert.ToDateTime(drReturn["Quote_Date"].ToString());
                    }
                    if (drReturn["Pay_By"].ToString() != "")
                    {
                        Pay_By = Convert.ToDateTime(drReturn["Pay_By"].ToString());
                    }
                    if (drReturn["Emailed_On"].ToString() != "")
                    {
                        Emailed_On = Convert.ToDateTime(drReturn["Emailed_On"].ToString());
                    }
                    if (drReturn["Ship_Other"].ToString() != "")
                    {
                        Ship_Other = drReturn["Ship_Other"].ToString();
                    }
                    if (drReturn["Printed_On"].ToString() != "")
                    {
                        Printed_On = Convert.ToDateTime(drReturn["Printed_On"].ToString());
                    }
                    if (drReturn["Ship_Address_Same"].ToString() != "")
                    {
                        // Convert.ToBoolean(string) accepts only "True" or "False", ignoring case,
                        // which is what a bool column's ToString gives. Text such as "1" throws
                        // FormatException.
                        Ship_Address_Same = Convert.ToBoolean(drReturn["Ship_Address_Same"].ToString());
                    }
                    if (drReturn["Tax_Rate"].ToString() != "")
                    {
                        Tax_Rate = Convert.ToDouble(drReturn["Tax_Rate"].ToString());
                    }
                    if (drReturn["Tax_Rate2"].ToString() != "")
                    {
                        Tax_Rate2 = Convert.ToDouble(drReturn["Tax_Rate2"].ToString());
                    }
                    if (drReturn["Template"].ToString() != "")
                    {
                        Template = drReturn["Template"].ToString();
                    }
                    if (drReturn["Print_Due_Date"].ToString() != "")
                    {
                        Print_Due_Date = Convert.ToBoolean(drReturn["Print_Due_Date"].ToString());
                    }
                    if (drReturn["BillTo_Text"].ToString() != "")
                    {
                        BillTo_Text = drReturn["BillTo_Text"].ToString();
                    }
                    if (drReturn["No_Batch_Print"].ToString() != "")
                    {
                        No_Batch_Print = Convert.ToBoolean(drReturn["No_Batch_Print"].ToString());
                    }
                    if (drReturn["ShipTo_Text"].ToString() != "")
                    {
                        ShipTo_Text = drReturn["ShipTo_Text"].ToString();
                    }
                    if (drReturn["Bill_Name"].ToString() != "")
                    {
                        Bill_Name = drReturn["Bill_Name"].ToString();
                    }
                    if (drReturn["Recur_Autopay"].ToString() != "")
                    {
                        Recur_Autopay = Convert.ToBoolean(drReturn["Recur_Autopay"].ToString());
                    }
                    if (drReturn["Valid_Until"].ToString() != "")
                    {
                        Valid_Until = Convert.ToDateTime(drReturn["Valid_Until"].ToString());
                    }
                }
            }
            else
            {
                // Only the error text is kept. dtDataOut and the fields stay as they were.
                ErrorReturn = cData.ErrorReturn;
            }
            cData = null;
        }

        /// <summary>
        /// Sends every field, including defaults never set, to the update procedure keyed by
        /// Quote_ID. Load with SelectQuotes or set all the needed fields first, or stored values
        /// are overwritten with defaults.
        /// </summary>
        public void UpdateQuotes()
		{
			GarnoNex.csGlobal cGlobal = new GarnoNex.csGlobal();
			PCData.csData cData = new PCData.csData();
			

			cData.ConnVistaDB = cGlobal.Conn;
			cData.SetCommandUpdate("sp_Quotes_Update");

			// Convert.ToInt32 throws OverflowException when the long exceeds int range, before the
			// command runs.
			cData.SetParameterInt("@Quote_ID", Convert.ToInt32(lngQuote_ID));
			cData.SetParameterDouble("@Customer_ID", dblCustomer_ID);
			cData.SetParameterInt("@Inhvoice_ID", Convert.ToInt32(lngInhvoice_ID));
			// Dates are sent as held, so any never set or loaded are saved as today.
			cData.SetParameterDateTime("@Date_Created", dtDate_Created);
			cData.SetParameterVarChar("@Quote_Number", strQuote_Number);
			cData.SetParameterDateTime("@Date_Updated", dtDate_Updated);
			cData.SetParameterVarChar("@Customer_Number", strCustomer_Number);
			cData.SetParameterVarChar("@Status", strStatus);
			cData.SetParameterVarChar("@Customer_Email", strCustomer_Email);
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
			cData.SetParameterVarChar("@Ship_Zip", strShip_Zip);
			cData.SetParameterVarChar("@Quote_Notes", strQuote_Notes);
			cData.SetParameterDecimal("@SubTotal", decSubTotal);
			cData.SetParameterDecimal("@Shipping", decShipping);
			cData.SetParameterDecimal("@Tax", decTax);
			cData.SetParameterDecimal("@Tax2", decTax2);
			cData.SetParameterDecimal("@BalanceDue", decBalanceDue);
			cData.SetParameterDecimal("@Total", decTotal);
			cData.SetParameterVarChar("@PO", strPO);
			cData.SetParameterDouble("@Ship_Option", dblShip_Option);
			
			
			cData.SetParameterInt("@EmployeeID", Convert.ToInt32(lngEmployeeID));
			cData.SetParameterVarChar("@Terms", strTerms);
			cData.SetParameterDateTime("@Quote_Date", dtQuote_Date);
			cData.SetParameterDateTime("@Pay_By", dtPay_By);
			cData.SetParameterDateTime("@Emailed_On", dtEmailed_On);
			cData.SetParameterVarChar("@Ship_Other", strShip_Other);
			cData.SetParameterDateTime("@Printed_On", dtPrinted_On);
			// Booleans are sent as bit parameters.
			cData.SetParameterBit("@Ship_Address_Same", blShip_Address_Same);
			cData.SetParameterDouble("@Tax_Rate", dblTax_Rate);
			cData.SetParameterDouble("@Tax_Rate2", dblTax_Rate2);
			cData.SetParameterVarChar("@Template", strTemplate);
			cData.SetParameterBit("@Print_Due_Date", blPrint_Due_Date);
			cData.SetParameterVarChar("@BillTo_Text", strBillTo_Text);
			cData.SetParameterBit("@No_Batch_Print", blNo_Batch_Print);
			cData.SetParameterVarChar("@ShipTo_Text", strShipTo_Text);
			cData.SetParameterVarChar("@Bill_Name", strBill_Name);
			cData.SetParameterBit("@Recur_Autopay", blRecur_Autopay);
			cData.SetParameterDateTime("@Valid_Until", dtValid_Until);
			
			cData.ExecuteUpdateSQL();

			// Success is known only from an empty ErrorReturn. No row count is checked.
			if (cData.ErrorReturn != "")
			{
				ErrorReturn = cData.ErrorReturn;
			}
			cData = null;
        }

        /// <summary>
        /// Sends every field except Quote_ID, so the procedure supplies the key. The key is then
        /// read back into Quote_ID so later update or delete calls target the new row.
        /// </summary>
        public void InsertQuotes()
		{
			GarnoNex.csGlobal cGlobal = new GarnoNex.csGlobal();
			PCData.csData cData = new PCData.csData();

			cData.ConnVistaDB = cGlobal.Conn;
			cData.SetCommandInsert("sp_Quotes_Insert");

			cData.SetParameterDouble("@Customer_ID", dblCustomer_ID);
			cData.SetParameterInt("@Inhvoice_ID", Convert.ToInt32(lngInhvoice_ID));
			cData.SetParameterDateTime("@Date_Created", dtDate_Created);
			cData.SetParameterVarChar("@Quote_Number", strQuote_Number);
			cData.SetParameterDateTime("@Date_Updated", dtDate_Updated);
			cData.SetParameterVarChar("@Customer_Number", strCustomer_Number);
			cData.SetParameterVarChar("@Status", strStatus);
			cData.SetParameterVarChar("@Customer_Email", strCustomer_Email);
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
			cData.SetParameterVarChar("@Ship_Zip", strShip_Zip);
			cData.SetParameterVarChar("@Quote_Notes", strQuote_Notes);
			cData.SetParameterDecimal("@SubTotal", decSubTotal);
			cData.SetParameterDecimal("@Shipping", decShipping);
			cData.SetParameterDecimal("@Tax", decTax);
			cData.SetParameterDecimal("@Tax2", decTax2);
			cData.SetParameterDecimal("@BalanceDue", decBalanceDue);
			cData.SetParameterDecimal("@Total", decTotal);
			cData.SetParameterVarChar("@PO", strPO);
			cData.SetParameterDouble("@Ship_Option", dblShip_Option);
			cData.SetParameterInt("@EmployeeID", Convert.ToInt32(lngEmployeeID));
			cData.SetParameterVarChar("@Terms", strTerms);
			cData.SetParameterDateTime("@Quote_Date", dtQuote_Date);
			cData.SetParameterDateTime("@Pay_By", dtPay_By);
			cData.SetParameterDateTime("@Emailed_On", dtEmailed_On);
			cData.SetParameterVarChar("@Ship_Other", strShip_Other);
			cData.SetParameterDateTime("@Printed_On", dtPrinted_On);
			cData.SetParameterBit("@Ship_Address_Same", blShip_Address_Same);
			cData.SetParameterDouble("@Tax_Rate", dblTax_Rate);
			cData.SetParameterDouble("@Tax_Rate2", dblTax_Rate2);
			cData.SetParameterVarChar("@Template", strTemplate);
			cData.SetParameterBit("@Print_Due_Date", blPrint_Due_Date);
			cData.SetParameterVarChar("@BillTo_Text", strBillTo_Text);
			cData.SetParameterBit("@No_Batch_Print", blNo_Batch_Print);
			cData.SetParameterVarChar("@ShipTo_Text", strShipTo_Text);
			cData.SetParameterVarChar("@Bill_Name", strBill_Name);
			cData.SetParameterBit("@Recur_Autopay", blRecur_Autopay);
			cData.SetParameterDateTime("@Valid_Until", dtValid_Until);

			// Quote_ID is assigned from InsertID before the error check, so after a failed insert
			// it holds whatever InsertID reports.
			cData.ExecuteInsertSQL();

			Quote_ID = cData.InsertID;

			if (cData.ErrorReturn != "")
			{
				ErrorReturn = cData.ErrorReturn;
			}
			cData = null;
        }

        /// <summary>
        /// Removes the row for Quote_ID through the update command path. The procedure name is
        /// singular, unlike the others. The object's fields stay filled afterwards.
        /// </summary>
        public void DeleteQuote()
		{
			GarnoNex.csGlobal cGlobal = new GarnoNex.csGlobal();
			PCData.csData cData = new PCData.csData();
			
			cData.ConnVistaDB = cGlobal.Conn;
			cData.SetCommandUpdate("sp_Quote_Delete"); 

            // The same int narrowing applies as in UpdateQuotes, so an ID above int range throws
            // OverflowException.
            cData.SetParameterInt("@Quote_ID", Convert.ToInt32(lngQuote_ID));
			
			cData.ExecuteUpdateSQL();

			if (cData.ErrorReturn != "")
			{
				ErrorReturn = cData.ErrorReturn;
			}
			cData = null;
        }

        #endregion

	}
    
}
