/*
 * Keeps a single invoice record in memory and moves it between these properties and the invoice
 * table, using named database procedures and one plain query. SelectInvoices reads the row for
 * Invoice_ID and copies its columns into the private fields behind the properties. UpdateInvoices
 * and InsertInvoices send those fields back as named parameters, and InsertInvoices then replaces
 * Invoice_ID with the key the database returns. DeleteInvoices, the customer-ID update and the
 * template and terms writers send only one or two fields each, while
 * SelectInvoices_ForPaymentsUpdate fills a separate list table. The methods share these fields, so
 * Invoice_ID must hold the target key before a select, update or delete, and ErrorReturn keeps the
 * latest message across calls until the caller clears it.
 */
using System;
using System.Data;

namespace Invoices
{
    /// <summary>
    /// Holds one invoice's fields. Each database method opens its own data object, and the caller
    /// learns of a failure only through ErrorReturn, because none of them throws for database
    /// errors. Reads fill DataOut (one invoice) or DataOutAll (a list).
    /// </summary>
    public class csInvoice
    {
        /// <summary>
        /// Backs DataOut. It stays null until SelectInvoices succeeds or a caller assigns it, and a
        /// failed select leaves the earlier table in place.
        /// </summary>
        private System.Data.DataTable dtDataOut;
        /// <summary>
        /// Backs DataOutAll, which SelectInvoices_ForPaymentsUpdate is the only method here to
        /// fill. It is separate from dtDataOut, so loading the list does not disturb the invoice
        /// already loaded.
        /// </summary>
        private System.Data.DataTable dtDataOutAll;

        /// <summary>
        /// Backs ErrorReturn. Every method tests the data layer's message against the empty string,
        /// and these methods copy in only the non-empty messages. They never write an empty one.
        /// </summary>
        private String sErrorReturn = "";
        /// <summary>
        /// The key that SelectInvoices, UpdateInvoices, DeleteInvoices and UpdateInvoicesCustomerID
        /// target. It starts at zero, and InsertInvoices overwrites it with the key the database
        /// returns.
        /// </summary>
        private long lngInvoice_ID;
        /// <summary>
        /// Customer_ID, Recur_Master, Ship_Option and Recur_Days are held as doubles and sent
        /// through SetParameterDouble, so the database columns must accept floating-point values.
        /// </summary>
        private Double dblCustomer_ID;
        /// <summary>
        /// The date fields all default to today's date, so a new invoice saved without setting them
        /// stores today for emailed, printed, next and last invoice dates, not a null.
        /// </summary>
        private System.DateTime dtDate_Created = System.DateTime.Today;
        /// <summary>
        /// String fields start as empty text rather than null, so every VarChar parameter sent by
        /// the insert and the update carries an empty string for a field nobody set.
        /// </summary>
        private string strInvoice_Number = "";
        private System.DateTime dtDate_Updated = System.DateTime.Today;
        private string strCustomer_Number = "";
        private string strStatus = "";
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
        private string strInvoice_Notes = "";
        /// <summary>
        /// The money amounts are held and sent exactly as set. Nothing in this class works out
        /// SubTotal, Tax, Tax2, Total or BalanceDue from the others, so callers keep them
        /// consistent themselves.
        /// </summary>
        private System.Decimal decSubTotal;
        private System.Decimal decShipping;
        private System.Decimal decTax;
        private System.Decimal decTax2;
        private System.Decimal decBalanceDue;
        private System.Decimal decTotal;
        private Double dblRecur_Master;
        private System.DateTime dtNext_Invoice = System.DateTime.Today;
        private string strRecur_Type = "";
        /// <summary>
        /// Boolean flags start false and go out through SetParameterBit, so an unset flag is stored
        /// as false rather than left as it was in the row.
        /// </summary>
        private bool blPast_Due;
        private bool blRecur_Error;
        private string strPO = "";
        private Double dblShip_Option;
        /// <summary>
        /// Starts at zero. The insert and the update narrow it to a 32-bit int before sending it.
        /// </summary>
        private long lngEmployeeID;
        private string strTerms = "";
        private System.DateTime dtInvoice_Date = System.DateTime.Today;
        private System.DateTime dtPay_By = System.DateTime.Today;
        private System.DateTime dtEmailed_On = System.DateTime.Today;
        private string strShip_Other = "";
        private System.DateTime dtPrinted_On = System.DateTime.Today;
        private bool blShip_Address_Same;
        /// <summary>
        /// The two rates are doubles, kept apart from the decimal Tax and Tax2 amounts. No code
        /// here multiplies a rate into an amount.
        /// </summary>
        private Double dblTax_Rate;
        private Double dblTax_Rate2;
        private System.DateTime dtLast_Invoice = System.DateTime.Today;
        private string strTemplate = "";
        private bool blPrint_Due_Date;
        private Double dblRecur_Days;
        private string strBillTo_Text = "";
        private bool blNo_Batch_Print;
        private string strShipTo_Text = "";
        private string strBill_Name = "";
        private bool blRecur_Autopay;

        /// <summary>
        /// Exposes the table from the last successful SelectInvoices. The setter lets a caller
        /// replace or clear it, and the next successful select overwrites whatever was set.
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
        /// Exposes the list filled by SelectInvoices_ForPaymentsUpdate. It is null until that call
        /// succeeds or a caller assigns it.
        /// </summary>
        public DataTable DataOutAll
        {
            get
            {
                return dtDataOutAll;
            }
            set
            {
                dtDataOutAll = value;
            }
        }

        /// <summary>
        /// Success never clears this. To tell afterwards whether one database call failed, a caller
        /// sets it to an empty string before the call and tests it after.
        /// </summary>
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
        /// Set this before SelectInvoices, UpdateInvoices or DeleteInvoices. After InsertInvoices
        /// it reads back the new key.
        /// </summary>
        public long Invoice_ID
        {
            set
            {
                lngInvoice_ID = value;
            }
            get
            {
                return lngInvoice_ID;
            }
        }

        /// <summary>
        /// Held as a double, so whole-number IDs round-trip exactly up to 2^53. UpdateInvoices
        /// sends it twice: once in the full update and again through UpdateInvoicesCustomerID.
        /// </summary>
        public double Customer_ID
        {
            set
            {
                dblCustomer_ID = value;
            }
            get
            {
                return dblCustomer_ID;
            }
        }

        public DateTime Date_Created
        {
            set
            {
                dtDate_Created = value;
            }
            get
            {
                return dtDate_Created;
            }
        }
        public string Invoice_Number
        {
            set
            {
                strInvoice_Number = value;
            }
            get
            {
                return strInvoice_Number;
            }
        }
        /// <summary>
        /// UpdateInvoices ignores this value and sends today's date. Only InsertInvoices sends what
        /// is set here, and SelectInvoices fills it from the stored row.
        /// </summary>
        public DateTime Date_Updated
        {
            set
            {
                dtDate_Updated = value;
            }
            get
            {
                return dtDate_Updated;
            }
        }
        public string Customer_Number
        {
            set
            {
                strCustomer_Number = value;
            }
            get
            {
                return strCustomer_Number;
            }
        }
        /// <summary>
        /// SelectInvoices_ForPaymentsUpdate picks rows whose stored Status equals 'Paid' in its
        /// query, so this text decides whether a saved invoice can appear in that list.
        /// </summary>
        public string Status
        {
            set
            {
                strStatus = value;
            }
            get
            {
                return strStatus;
            }
        }
        public string Customer_Email
        {
            set
            {
                strCustomer_Email = value;
            }
            get
            {
                return strCustomer_Email;
            }
        }
        public string Customer_Name
        {
            set
            {
                strCustomer_Name = value;
            }
            get
            {
                return strCustomer_Name;
            }
        }
        public string Bill_Street1
        {
            set
            {
                strBill_Street1 = value;
            }
            get
            {
                return strBill_Street1;
            }
        }
        public string Bill_City
        {
            set
            {
                strBill_City = value;
            }
            get
            {
                return strBill_City;
            }
        }
        public string Bill_Street2
        {
            set
            {
                strBill_Street2 = value;
            }
            get
            {
                return strBill_Street2;
            }
        }
        public string Bill_State
        {
            set
            {
                strBill_State = value;
            }
            get
            {
                return strBill_State;
            }
        }
        public string Bill_State_Other
        {
            set
            {
                strBill_State_Other = value;
            }
            get
            {
                return strBill_State_Other;
            }
        }
        public string Bill_Country
        {
            set
            {
                strBill_Country = value;
            }
            get
            {
                return strBill_Country;
            }
        }
        public string Bill_Zip
        {
            set
            {
                strBill_Zip = value;
            }
            get
            {
                return strBill_Zip;
            }
        }
        public string Ship_Name
        {
            set
            {
                strShip_Name = value;
            }
            get
            {
                return strShip_Name;
            }
        }
        public string Ship_Street1
        {
            set
            {
                strShip_Street1 = value;
            }
            get
            {
                return strShip_Street1;
            }
        }
        public string Ship_City
        {
            set
            {
                strShip_City = value;
            }
            get
            {
                return strShip_City;
            }
        }
        public string Ship_Street2
        {
            set
            {
                strShip_Street2 = value;
            }
            get
            {
                return strShip_Street2;
            }
        }
        public string Ship_State
        {
            set
            {
                strShip_State = value;
            }
            get
            {
                return strShip_State;
            }
        }
        public string Ship_State_Other
        {
            set
            {
                strShip_State_Other = value;
            }
            get
            {
                return strShip_State_Other;
            }
        }
        public string Ship_Country
        {
            set
            {
                strShip_Country = value;
            }
            get
            {
                return strShip_Country;
            }
        }
        public string Ship_Zip
        {
            set
            {
                strShip_Zip = value;
            }
            get
            {
                return strShip_Zip;
            }
        }
        public string Invoice_Notes
        {
            set
            {
                strInvoice_Notes = value;
            }
            get
            {
                return strInvoice_Notes;
            }
        }
        public decimal SubTotal
        {
            set
            {
                decSubTotal = value;
            }
            get
            {
                return decSubTotal;
            }
        }
        public decimal Shipping
        {
            set
            {
                decShipping = value;
            }
            get
            {
                return decShipping;
            }
        }
        public decimal Tax
        {
            set
            {
                decTax = value;
            }
            get
            {
                return decTax;
            }
        }
        public decimal Tax2
        {
            set
            {
                decTax2 = value;
            }
            get
            {
                return decTax2;
            }
        }
        public decimal BalanceDue
        {
            set
            {
                decBalanceDue = value;
            }
            get
            {
                return decBalanceDue;
            }
        }
        public decimal Total
        {
            set
            {
                decTotal = value;
            }
            get
            {
                return decTotal;
            }
        }
        public double Recur_Master
        {
            set
            {
                dblRecur_Master = value;
            }
            get
            {
                return dblRecur_Master;
            }
        }
        public DateTime Next_Invoice
        {
            set
            {
                dtNext_Invoice = value;
            }
            get
            {
                return dtNext_Invoice;
            }
        }
        public string Recur_Type
        {
            set
            {
                strRecur_Type = value;
            }
            get
            {
                return strRecur_Type;
            }
        }
        public bool Past_Due
        {
            set
            {
                blPast_Due = value;
            }
            get
            {
                return blPast_Due;
            }
        }
        public bool Recur_Error
        {
            set
            {
                blRecur_Error = value;
            }
            get
            {
                return blRecur_Error;
            }
        }
        public string PO
        {
            set
            {
                strPO = value;
            }
            get
            {
                return strPO;
            }
        }
        public double Ship_Option
        {
            set
            {
                dblShip_Option = value;
            }
            get
            {
                return dblShip_Option;
            }
        }
        public long EmployeeID
        {
            set
            {
                lngEmployeeID = value;
            }
            get
            {
                return lngEmployeeID;
            }
        }
        /// <summary>
        /// Besides the full insert and update, UpdateInvoicesTerms sends this value on its own.
        /// </summary>
        public string Terms
        {
            set
            {
                strTerms = value;
            }
            get
            {
                return strTerms;
            }
        }
        public DateTime Invoice_Date
        {
            set
            {
                dtInvoice_Date = value;
            }
            get
            {
                return dtInvoice_Date;
            }
        }
        public DateTime Pay_By
        {
            set
            {
                dtPay_By = value;
            }
            get
            {
                return dtPay_By;
            }
        }
        public DateTime Emailed_On
        {
            set
            {
                dtEmailed_On = value;
            }
            get
            {
                return dtEmailed_On;
            }
        }
        public string Ship_Other
        {
            set
            {
                strShip_Other = value;
            }
            get
            {
                return strShip_Other;
            }
        }
        public DateTime Printed_On
        {
            set
            {
                dtPrinted_On = value;
            }
            get
            {
                return dtPrinted_On;
            }
        }
        public bool Ship_Address_Same
        {
            set
            {
                blShip_Address_Same = value;
            }
            get
            {
                return blShip_Address_Same;
            }
        }
        public double Tax_Rate
        {
            set
            {
                dblTax_Rate = value;
            }
            get
            {
                return dblTax_Rate;
            }
        }
        public double Tax_Rate2
        {
            set
            {
                dblTax_Rate2 = value;
            }
            get
            {
                return dblTax_Rate2;
            }
        }
        public DateTime Last_Invoice
        {
            set
            {
                dtLast_Invoice = value;
            }
            get
            {
                return dtLast_Invoice;
            }
        }
        /// <summary>
        /// Besides the full insert and update, UpdateInvoicesTemplates sends this value on its own.
        /// </summary>
        public string Template
        {
            set
            {
                strTemplate = value;
            }
            get
            {
                return strTemplate;
            }
        }
        public bool Print_Due_Date
        {
            set
            {
                blPrint_Due_Date = value;
            }
            get
            {
                return blPrint_Due_Date;
            }
        }
        public double Recur_Days
        {
            set
            {
                dblRecur_Days = value;
            }
            get
            {
                return dblRecur_Days;
            }
        }
        public string BillTo_Text
        {
            set
            {
                strBillTo_Text = value;
            }
            get
            {
                return strBillTo_Text;
            }
        }
        public bool No_Batch_Print
        {
            set
            {
                blNo_Batch_Print = value;
            }
            get
            {
                return blNo_Batch_Print;
            }
        }
        public string ShipTo_Text
        {
            set
            {
                strShipTo_Text = value;
            }
            get
            {
                return strShipTo_Text;
            }
        }
        public string Bill_Name
        {
            set
            {
                strBill_Name = value;
            }
            get
            {
                return strBill_Name;
            }
        }
        public bool Recur_Autopay
        {
            set
            {
                blRecur_Autopay = value;
            }
            get
            {
                return blRecur_Autopay;
            }
        }
        /// <summary>
        /// Loads the invoice given by Invoice_ID into this object's properties, and keeps the raw
        /// result in DataOut. Set Invoice_ID before calling.
        /// </summary>
        public void SelectInvoices()
        {
            // Holds the command text. It is the procedure name and the ID joined by a single
            // space.
            string strSQL;
            // A new global object on each call supplies the connection through Conn. Nothing is
            // kept between calls.
            GarnoNex.csGlobal csGlobal = new GarnoNex.csGlobal();
            PCData.csData csData = new PCData.csData();
            // Stays null when no row comes back, and is read only inside the row-count test below.
            DataRow dr = null;
            // The connection is handed to the data object before its SQL is set or run. Each
            // method here repeats this step with its own new data object.
            csData.ConnVistaDB = csGlobal.Conn;
            // The ID is joined straight into the command text. It is a long, so only digits and an
            // optional minus sign can appear in it.
            strSQL = "sp_Invoices_Select " + Invoice_ID;
            // With Invoice_ID 42 the text handed over is "sp_Invoices_Select 42".
            // FillDataTableVistaDB on the next line runs it.
            csData.SQL = strSQL;
            // After this call the data object's ErrorReturn and DataOut are read. The test below
            // reads DataOut only when ErrorReturn is empty.
            csData.FillDataTableVistaDB();
            // An empty ErrorReturn from the data layer means success. Any other text is copied
            // into this object's ErrorReturn and DataOut is left unchanged.
            if (csData.ErrorReturn == "")
            {
                // DataOut is set before any column is read, so it holds the result even if a later
                // column fails to parse and stops the load.
                dtDataOut = csData.DataOut;
                // With no row for this ID, no properties change and ErrorReturn stays as it was,
                // so an empty DataOut is the only sign the invoice was not found.
                if (dtDataOut.Rows.Count > 0)
                {
                    // Only the first row is read. Any further rows can be reached through DataOut
                    // alone.
                    dr = dtDataOut.Rows[0];
                    // Each column is copied only when its text is non-empty, so a null column
                    // leaves the property at its earlier value. Calling this on an object reused
                    // from another invoice can carry old values across. Text that does not parse
                    // (a bad date, number or boolean) throws and stops the load at that column.
                    if (dr["Invoice_ID"].ToString() != "")
                    {
                        // Parsed from the column text with Convert.ToInt64, so a column holding 42
                        // sets Invoice_ID to 42. This normally equals the ID just requested.
                        Invoice_ID = System.Convert.ToInt64(dr["Invoice_ID"].ToString());
                    }
                    // Each column name used below must exist in the returned table. The DataRow
                    // indexer throws ArgumentException for an unknown name, and the load stops at
                    // that column.
                    if (dr["Customer_ID"].ToString() != "")
                    {
                        Customer_ID = System.Convert.ToDouble(dr["Customer_ID"].ToString());
                    }
                    if (dr["Date_Created"].ToString() != "")
                    {
                        // ToString and Convert.ToDateTime both follow the current culture. The
                        // text made here therefore parses back under that same culture within the
                        // one call.
                        Date_Created = System.Convert.ToDateTime(dr["Date_Created"].ToString());
                    }
                    if (dr["Invoice_Number"].ToString() != "")
                    {
                        // Text columns are copied as they are. An empty stored string is skipped
                        // just like a null, so a text field cleared in the database does not clear
                        // a value the object already holds.
                        Invoice_Number = dr["Invoice_Number"].ToString();
                    }
                    if (dr["Date_Updated"].ToString() != "")
                    {
                        Date_Updated = System.Convert.ToDateTime(dr["Date_Updated"].ToString());
                    }
                    if (dr["Customer_Number"].ToString() != "")
                    {
                        Customer_Number = dr["Customer_Number"].ToString();
                    }
                    if (dr["Status"].ToString() != "")
                    {
                        Status = dr["Status"].ToString();
                    }
                    if (dr["Customer_Email"].ToString() != "")
                    {
                        Customer_Email = dr["Customer_Email"].ToString();
                    }
                    if (dr["Customer_Name"].ToString() != "")
                    {
                        Customer_Name = dr["Customer_Name"].ToString();
                    }
                    if (dr["Bill_Street1"].ToString() != "")
                    {
                        Bill_Street1 = dr["Bill_Street1"].ToString();
                    }
                    if (dr["Bill_City"].ToString() != "")
                    {
                        Bill_City = dr["Bill_City"].ToString();
                    }
                    if (dr["Bill_Street2"].ToString() != "")
                    {
                        Bill_Street2 = dr["Bill_Street2"].ToString();
                    }
                    if (dr["Bill_State"].ToString() != "")
                    {
                        Bill_State = dr["Bill_State"].ToString();
                    }
                    if (dr["Bill_State_Other"].ToString() != "")
                    {
                        Bill_State_Other = dr["Bill_State_Other"].ToString();
                    }
                    if (dr["Bill_Country"].ToString() != "")
                    {
                        Bill_Country = dr["Bill_Country"].ToString();
                    }
                    if (dr["Bill_Zip"].ToString() != "")
                    {
                        Bill_Zip = dr["Bill_Zip"].ToString();
                    }
                    if (dr["Ship_Name"].ToString() != "")
                    {
                        Ship_Name = dr["Ship_Name"].ToString();
                    }
                    if (dr["Ship_Street1"].ToString() != "")
                    {
                        Ship_Street1 = dr["Ship_Street1"].ToString();
                    }
                    if (dr["Ship_City"].ToString() != "")
                    {
                        Ship_City = dr["Ship_City"].ToString();
                    }
                    if (dr["Ship_Street2"].ToString() != "")
                    {
                        Ship_Street2 = dr["Ship_Street2"].ToString();
                    }
                    if (dr["Ship_State"].ToString() != "")
                    {
                        Ship_State = dr["Ship_State"].ToString();
                    }
                    if (dr["Ship_State_Other"].ToString() != "")
                    {
                        Ship_State_Other = dr["Ship_State_Other"].ToString();
                    }
                    if (dr["Ship_Country"].ToString() != "")
                    {
                        Ship_Country = dr["Ship_Country"].ToString();
                    }
                    // The column is read as "Ship_Zi", the same name the insert and update
                    // procedures take. Renaming it in one place only makes the DataRow lookup
                    // throw.
                    if (dr["Ship_Zi"].ToString() != "")
                    {
                        Ship_Zip = dr["Ship_Zi"].ToString();
                    }
                    if (dr["Invoice_Notes"].ToString() != "")
                    {
                        Invoice_Notes = dr["Invoice_Notes"].ToString();
                    }
                    if (dr["SubTotal"].ToString() != "")
                    {
                        // Decimal text such as "12.50" parses back to 12.50, because ToString and
                        // Convert.ToDecimal use the same current-culture separators.
                        SubTotal = System.Convert.ToDecimal(dr["SubTotal"].ToString());
                    }
                    if (dr["Shipping"].ToString() != "")
                    {
                        Shipping = System.Convert.ToDecimal(dr["Shipping"].ToString());
                    }
                    if (dr["Tax"].ToString() != "")
                    {
                        Tax = System.Convert.ToDecimal(dr["Tax"].ToString());
                    }
                    if (dr["Tax2"].ToString() != "")
                    {
                        Tax2 = System.Convert.ToDecimal(dr["Tax2"].ToString());
                    }
                    if (dr["BalanceDue"].ToString() != "")
                    {
                        BalanceDue = System.Convert.ToDecimal(dr["BalanceDue"].ToString());
                    }
                    if (dr["Total"].ToString() != "")
                    {
                        Total = System.Convert.ToDecimal(dr["Total"].ToString());
                    }
                    if (dr["Recur_Master"].ToString() != "")
                    {
                        Recur_Master = System.Convert.ToDouble(dr["Recur_Master"].ToString());
                    }
                    if (dr["Next_Invoice"].ToString() != "")
                    {
                        Next_Invoice = System.Convert.ToDateTime(dr["Next_Invoice"].ToString());
                    }
                    if (dr["Recur_Type"].ToString() != "")
                    {
                        Recur_Type = dr["Recur_Type"].ToString();
                    }
                    if (dr["Past_Due"].ToString() != "")
                    {
                        // Convert.ToBoolean accepts only "True" or "False", ignoring case and
                        // surrounding spaces. A bit column gives that text through ToString and
                        // round-trips, but a numeric column giving "1" or "0" would throw
                        // FormatException here.
                        Past_Due = System.Convert.ToBoolean(dr["Past_Due"].ToString());
                    }
                    if (dr["Recur_Error"].ToString() != "")
                    {
                        Recur_Error = System.Convert.ToBoolean(dr["Recur_Error"].ToString());
                    }
                    if (dr["PO"].ToString() != "")
                    {
                        PO = dr["PO"].ToString();
                    }
                    if (dr["Ship_Option"].ToString() != "")
                    {
                        Ship_Option = System.Convert.ToDouble(dr["Ship_Option"].ToString());
                    }
                    if (dr["EmployeeID"].ToString() != "")
                    {
                        // The value is parsed as a 32-bit int and then widened into the long
                        // property, so stored values above Int32.MaxValue throw here.
                        EmployeeID = System.Convert.ToInt32(dr["EmployeeID"].ToString());
                    }
                    if (dr["Terms"].ToString() != "")
                    {
                        Terms = dr["Terms"].ToString();
                    }
                    if (dr["Invoice_Date"].ToString() != "")
                    {
                        Invoice_Date = System.Convert.ToDateTime(dr["Invoice_Date"].ToString());
                    }
                    if (dr["Pay_By"].ToString() != "")
                    {
                        Pay_By = System.Convert.ToDateTime(dr["Pay_By"].ToString());
                    }
                    if (dr["Emailed_On"].ToString() != "")
                    {
                        Emailed_On = System.Convert.ToDateTime(dr["Emailed_On"].ToString());
                    }
                    if (dr["Ship_Other"].ToString() != "")
                    {
                        Ship_Other = dr["Ship_Other"].ToString();
                    }
                    if (dr["Printed_On"].ToString() != "")
                    {
                        Printed_On = System.Convert.ToDateTime(dr["Printed_On"].ToString());
                    }
                    if (dr["Ship_Address_Same"].ToString() != "")
                    {
                        Ship_Address_Same = System.Convert.ToBoolean(dr["Ship_Address_Same"].ToString());
                    }
                    if (dr["Tax_Rate"].ToString() != "")
                    {
                        Tax_Rate = System.Convert.ToDouble(dr["Tax_Rate"].ToString());
                    }
                    if (dr["Tax_Rate2"].ToString() != "")
                    {
                        Tax_Rate2 = System.Convert.ToDouble(dr["Tax_Rate2"].ToString());
                    }
                    if (dr["Last_Invoice"].ToString() != "")
                    {
                        Last_Invoice = System.Convert.ToDateTime(dr["Last_Invoice"].ToString());
                    }
                    if (dr["Template"].ToString() != "")
                    {
                        Template = dr["Template"].ToString();
                    }
                    if (dr["Print_Due_Date"].ToString() != "")
                    {
                        Print_Due_Date = System.Convert.ToBoolean(dr["Print_Due_Date"].ToString());
                    }
                    if (dr["Recur_Days"].ToString() != "")
                    {
                        Recur_Days = System.Convert.ToDouble(dr["Recur_Days"].ToString());
                    }
                    if (dr["BillTo_Text"].ToString() != "")
                    {
                        BillTo_Text = dr["BillTo_Text"].ToString();
                    }
                    if (dr["No_Batch_Print"].ToString() != "")
                    {
                        No_Batch_Print = System.Convert.ToBoolean(dr["No_Batch_Print"].ToString());
                    }
                    if (dr["ShipTo_Text"].ToString() != "")
                    {
                        ShipTo_Text = dr["ShipTo_Text"].ToString();
                    }
                    if (dr["Bill_Name"].ToString() != "")
                    {
                        Bill_Name = dr["Bill_Name"].ToString();
                    }
                    if (dr["Recur_Autopay"].ToString() != "")
                    {
                        Recur_Autopay = System.Convert.ToBoolean(dr["Recur_Autopay"].ToString());
                    }
                }
            }
            else
            {
                // ErrorReturn is only ever assigned, never cleared, by these methods. A message
                // from an earlier call stays until the caller resets it.
                ErrorReturn = csData.ErrorReturn;
            }
            // Setting the local to null only drops this method's reference. No close or cleanup
            // method of the data object is called, and every other method here ends the same way.
            csData = null;
        }

        /// <summary>
        /// Saves every field of this object over the row for Invoice_ID. Fields never loaded or set
        /// overwrite the stored values with their defaults (empty strings, zero, false, today).
        /// Load with SelectInvoices first to avoid this.
        /// </summary>
        public void UpdateInvoices()
        {
            GarnoNex.csGlobal csGlobal = new GarnoNex.csGlobal();
            // A new data object on each call means no parameters carry over from an earlier
            // command.
            PCData.csData csData = new PCData.csData();
            csData.ConnVistaDB = csGlobal.Conn;
            // SetCommandUpdate names the procedure, and each field below is then added as a
            // parameter under its own name.
            csData.SetCommandUpdate("sp_Invoices_Update");
            // Invoice_ID and EmployeeID are long in this class but go out as 32-bit ints.
            // Convert.ToInt32 throws OverflowException for a value above Int32.MaxValue, before
            // any SQL runs.
            csData.SetParameterInt("@Invoice_ID", System.Convert.ToInt32(this.lngInvoice_ID));
            // Customer_ID goes out here, and again in UpdateInvoicesCustomerID once this update
            // has run.
            csData.SetParameterDouble("@Customer_ID", this.dblCustomer_ID);
            csData.SetParameterDateTime("@Date_Created", this.dtDate_Created);
            csData.SetParameterVarChar("@Invoice_Number", this.strInvoice_Number);
            // the update date should always be today
            csData.SetParameterDateTime("@Date_Updated", System.DateTime.Today);
            csData.SetParameterVarChar("@Customer_Number", this.strCustomer_Number);
            csData.SetParameterVarChar("@Status", this.strStatus);
            csData.SetParameterVarChar("@Customer_Email", this.strCustomer_Email);
            csData.SetParameterVarChar("@Customer_Name", this.strCustomer_Name);
            csData.SetParameterVarChar("@Bill_Street1", this.strBill_Street1);
            csData.SetParameterVarChar("@Bill_City", this.strBill_City);
            csData.SetParameterVarChar("@Bill_Street2", this.strBill_Street2);
            csData.SetParameterVarChar("@Bill_State", this.strBill_State);
            csData.SetParameterVarChar("@Bill_State_Other", this.strBill_State_Other);
            csData.SetParameterVarChar("@Bill_Country", this.strBill_Country);
            csData.SetParameterVarChar("@Bill_Zip", this.strBill_Zip);
            csData.SetParameterVarChar("@Ship_Name", this.strShip_Name);
            csData.SetParameterVarChar("@Ship_Street1", this.strShip_Street1);
            csData.SetParameterVarChar("@Ship_City", this.strShip_City);
            csData.SetParameterVarChar("@Ship_Street2", this.strShip_Street2);
            csData.SetParameterVarChar("@Ship_State", this.strShip_State);
            csData.SetParameterVarChar("@Ship_State_Other", this.strShip_State_Other);
            csData.SetParameterVarChar("@Ship_Country", this.strShip_Country);
            // The parameter name "@Ship_Zi" matches the column name read back in SelectInvoices
            // and the one used in InsertInvoices. Keep all three the same, or the zip code stops
            // round-tripping.
            csData.SetParameterVarChar("@Ship_Zi", this.strShip_Zip);
            csData.SetParameterVarChar("@Invoice_Notes", this.strInvoice_Notes);
            // Amounts go out as the decimals held, with no rounding or recomputation in this
            // method.
            csData.SetParameterDecimal("@SubTotal", this.decSubTotal);
            csData.SetParameterDecimal("@Shipping", this.decShipping);
            csData.SetParameterDecimal("@Tax", this.decTax);
            csData.SetParameterDecimal("@Tax2", this.decTax2);
            csData.SetParameterDecimal("@BalanceDue", this.decBalanceDue);
            csData.SetParameterDecimal("@Total", this.decTotal);
            csData.SetParameterDouble("@Recur_Master", this.dblRecur_Master);
            csData.SetParameterDateTime("@Next_Invoice", this.dtNext_Invoice);
            csData.SetParameterVarChar("@Recur_Type", this.strRecur_Type);
            // Flags go out as bit parameters taken straight from the bool fields.
            csData.SetParameterBit("@Past_Due", this.blPast_Due);
            csData.SetParameterBit("@Recur_Error", this.blRecur_Error);
            csData.SetParameterVarChar("@PO", this.strPO);
            csData.SetParameterDouble("@Ship_Option", this.dblShip_Option);
            csData.SetParameterInt("@EmployeeID", System.Convert.ToInt32(this.lngEmployeeID));
            csData.SetParameterVarChar("@Terms", this.strTerms);
            csData.SetParameterDateTime("@Invoice_Date", this.dtInvoice_Date);
            csData.SetParameterDateTime("@Pay_By", this.dtPay_By);
            csData.SetParameterDateTime("@Emailed_On", this.dtEmailed_On);
            csData.SetParameterVarChar("@Ship_Other", this.strShip_Other);
            csData.SetParameterDateTime("@Printed_On", this.dtPrinted_On);
            csData.SetParameterBit("@Ship_Address_Same", this.blShip_Address_Same);
            csData.SetParameterDouble("@Tax_Rate", this.dblTax_Rate);
            csData.SetParameterDouble("@Tax_Rate2", this.dblTax_Rate2);
            csData.SetParameterDateTime("@Last_Invoice", this.dtLast_Invoice);
            csData.SetParameterVarChar("@Template", this.strTemplate);
            csData.SetParameterBit("@Print_Due_Date", this.blPrint_Due_Date);
            csData.SetParameterDouble("@Recur_Days", this.dblRecur_Days);
            csData.SetParameterVarChar("@BillTo_Text", this.strBillTo_Text);
            csData.SetParameterBit("@No_Batch_Print", this.blNo_Batch_Print);
            csData.SetParameterVarChar("@ShipTo_Text", this.strShipTo_Text);
            csData.SetParameterVarChar("@Bill_Name", this.strBill_Name);
            csData.SetParameterBit("@Recur_Autopay", this.blRecur_Autopay);
            // The procedure runs once every parameter is in place. Its outcome is known only
            // through the data object's ErrorReturn.
            csData.ExecuteUpdateSQL();
            // Only a non-empty message is copied, so a successful update leaves any earlier
            // message in ErrorReturn.
            if (csData.ErrorReturn != "")
            {
                ErrorReturn = csData.ErrorReturn;
            }
            // The local is dropped before the second procedure call, which builds its own data
            // object and connection.
            csData = null;
            // The customer link is written a second time by its own procedure after the full
            // update. It runs even when the main update set ErrorReturn, and an error from this
            // second call replaces the first message.
            UpdateInvoicesCustomerID();
        }

        /// <summary>
        /// Deletes the row for Invoice_ID. The properties in memory are left as they were, so
        /// calling InsertInvoices afterwards would add the invoice again under a new key.
        /// </summary>
        public void DeleteInvoices()
        {
            GarnoNex.csGlobal csGlobal = new GarnoNex.csGlobal();
            PCData.csData csData = new PCData.csData();
            csData.ConnVistaDB = csGlobal.Conn;
            // Only the ID is sent. Which rows the procedure removes, beyond the one for this key,
            // depends on the procedure alone.
            csData.SetCommandUpdate("sp_Invoice_Delete");
            csData.SetParameterInt("@Invoice_ID", System.Convert.ToInt32(lngInvoice_ID));
            csData.ExecuteUpdateSQL();
            if (csData.ErrorReturn != "")
            {
                ErrorReturn = csData.ErrorReturn;
            }
            csData = null;
        }

        /// <summary>
        /// Private; UpdateInvoices calls it after the main update. It sends only the ID and
        /// Customer_ID pair.
        /// </summary>
        private void UpdateInvoicesCustomerID()
        {
            GarnoNex.csGlobal csGlobal = new GarnoNex.csGlobal();
            PCData.csData csData = new PCData.csData();
            csData.ConnVistaDB = csGlobal.Conn;
            csData.SetCommandUpdate("sp_Invoices_Update_Customer_ID");
            // The same 32-bit narrowing as in the full update applies, so an ID too large for an
            // int throws here before the procedure runs.
            csData.SetParameterInt("@Invoice_ID", System.Convert.ToInt32(lngInvoice_ID));
            // Sent as the double held in the field, the same value the full update has just sent.
            csData.SetParameterDouble("@Customer_ID", dblCustomer_ID);
            csData.ExecuteUpdateSQL();
            if (csData.ErrorReturn != "")
            {
                ErrorReturn = csData.ErrorReturn;
            }
            csData = null;
        }

        /// <summary>
        /// Sends every field as a new invoice row through the insert procedure, then takes the
        /// returned key into Invoice_ID. As with UpdateInvoices, any field never set goes out as
        /// its default, but no separate customer-ID call follows.
        /// </summary>
        public void InsertInvoices()
        {
            GarnoNex.csGlobal csGlobal = new GarnoNex.csGlobal();
            PCData.csData csData = new PCData.csData();
            csData.ConnVistaDB = csGlobal.Conn;
            // SetCommandInsert is used here, where the other writers call SetCommandUpdate. The
            // InsertID read below comes from running this insert command.
            csData.SetCommandInsert("sp_Invoices_Insert");
            // The ID passed in here is the current value. The key the database assigns is read
            // back from InsertID once the insert has run.
            csData.SetParameterInt("@Invoice_ID", System.Convert.ToInt32(lngInvoice_ID));
            csData.SetParameterDouble("@Customer_ID", dblCustomer_ID);
            csData.SetParameterDateTime("@Date_Created", dtDate_Created);
            csData.SetParameterVarChar("@Invoice_Number", strInvoice_Number);
            // Unlike UpdateInvoices, the insert sends the stored Date_Updated, which defaults to
            // the day the object was created.
            csData.SetParameterDateTime("@Date_Updated", dtDate_Updated);
            csData.SetParameterVarChar("@Customer_Number", strCustomer_Number);
            csData.SetParameterVarChar("@Status", strStatus);
            csData.SetParameterVarChar("@Customer_Email", strCustomer_Email);
            csData.SetParameterVarChar("@Customer_Name", strCustomer_Name);
            csData.SetParameterVarChar("@Bill_Street1", strBill_Street1);
            csData.SetParameterVarChar("@Bill_City", strBill_City);
            csData.SetParameterVarChar("@Bill_Street2", strBill_Street2);
            csData.SetParameterVarChar("@Bill_State", strBill_State);
            csData.SetParameterVarChar("@Bill_State_Other", strBill_State_Other);
            csData.SetParameterVarChar("@Bill_Country", strBill_Country);
            csData.SetParameterVarChar("@Bill_Zip", strBill_Zip);
            csData.SetParameterVarChar("@Ship_Name", strShip_Name);
            csData.SetParameterVarChar("@Ship_Street1", strShip_Street1);
            csData.SetParameterVarChar("@Ship_City", strShip_City);
            csData.SetParameterVarChar("@Ship_Street2", strShip_Street2);
            csData.SetParameterVarChar("@Ship_State", strShip_State);
            csData.SetParameterVarChar("@Ship_State_Other", strShip_State_Other);
            csData.SetParameterVarChar("@Ship_Country", strShip_Country);
            csData.SetParameterVarChar("@Ship_Zi", strShip_Zip);
            csData.SetParameterVarChar("@Invoice_Notes", strInvoice_Notes);
            csData.SetParameterDecimal("@SubTotal", decSubTotal);
            csData.SetParameterDecimal("@Shipping", decShipping);
            csData.SetParameterDecimal("@Tax", decTax);
            csData.SetParameterDecimal("@Tax2", decTax2);
            csData.SetParameterDecimal("@BalanceDue", decBalanceDue);
            csData.SetParameterDecimal("@Total", decTotal);
            csData.SetParameterDouble("@Recur_Master", dblRecur_Master);
            csData.SetParameterDateTime("@Next_Invoice", dtNext_Invoice);
            csData.SetParameterVarChar("@Recur_Type", strRecur_Type);
            csData.SetParameterBit("@Past_Due", blPast_Due);
            csData.SetParameterBit("@Recur_Error", blRecur_Error);
            csData.SetParameterVarChar("@PO", strPO);
            csData.SetParameterDouble("@Ship_Option", dblShip_Option);
            csData.SetParameterInt("@EmployeeID", System.Convert.ToInt32(lngEmployeeID));
            csData.SetParameterVarChar("@Terms", strTerms);
            csData.SetParameterDateTime("@Invoice_Date", dtInvoice_Date);
            csData.SetParameterDateTime("@Pay_By", dtPay_By);
            csData.SetParameterDateTime("@Emailed_On", dtEmailed_On);
            csData.SetParameterVarChar("@Ship_Other", strShip_Other);
            csData.SetParameterDateTime("@Printed_On", dtPrinted_On);
            csData.SetParameterBit("@Ship_Address_Same", blShip_Address_Same);
            csData.SetParameterDouble("@Tax_Rate", dblTax_Rate);
            csData.SetParameterDouble("@Tax_Rate2", dblTax_Rate2);
            csData.SetParameterDateTime("@Last_Invoice", dtLast_Invoice);
            csData.SetParameterVarChar("@Template", strTemplate);
            csData.SetParameterBit("@Print_Due_Date", blPrint_Due_Date);
            csData.SetParameterDouble("@Recur_Days", dblRecur_Days);
            csData.SetParameterVarChar("@BillTo_Text", strBillTo_Text);
            csData.SetParameterBit("@No_Batch_Print", blNo_Batch_Print);
            csData.SetParameterVarChar("@ShipTo_Text", strShipTo_Text);
            csData.SetParameterVarChar("@Bill_Name", strBill_Name);
            csData.SetParameterBit("@Recur_Autopay", blRecur_Autopay);
            // ExecuteInsertSQL runs the procedure, and the new key is then read through InsertID
            // on the next line.
            csData.ExecuteInsertSQL();
            // Invoice_ID is overwritten with the new key right after the insert, before the error
            // check. A later UpdateInvoices or DeleteInvoices on this object then targets the new
            // row. If the insert failed, Invoice_ID holds whatever InsertID returned, so check
            // ErrorReturn before trusting it.
            Invoice_ID = csData.InsertID;
            // As in the other writers, a successful insert leaves any earlier message standing in
            // ErrorReturn.
            if (csData.ErrorReturn != "")
            {
                ErrorReturn = csData.ErrorReturn;
            }
            csData = null;
        }

        /// <summary>
        /// Writes this object's Template to the invoices through a procedure that takes no
        /// Invoice_ID, so which rows change depends on that procedure alone. No other field of this
        /// object is used.
        /// </summary>
        public void UpdateInvoicesTemplates()
        {
            GarnoNex.csGlobal csGlobal = new GarnoNex.csGlobal();
            PCData.csData csData = new PCData.csData();
            csData.ConnVistaDB = csGlobal.Conn;
            csData.SetCommandUpdate("sp_Invoices_Update_Template");
            // Only Template is sent. If it was never set, an empty string goes out.
            csData.SetParameterVarChar("@Template", strTemplate);
            csData.ExecuteUpdateSQL();
            if (csData.ErrorReturn != "")
            {
                ErrorReturn = csData.ErrorReturn;
            }
            csData = null;
        }

        /// <summary>
        /// Writes only Terms, with no Invoice_ID, in the same way as UpdateInvoicesTemplates.
        /// </summary>
        public void UpdateInvoicesTerms()
        {
            GarnoNex.csGlobal csGlobal = new GarnoNex.csGlobal();
            PCData.csData csData = new PCData.csData();
            csData.ConnVistaDB = csGlobal.Conn;
            csData.SetCommandUpdate("sp_Invoices_Update_Terms");
            // Only Terms is sent. If it was never set, an empty string goes out.
            csData.SetParameterVarChar("@Terms", strTerms);
            csData.ExecuteUpdateSQL();
            if (csData.ErrorReturn != "")
            {
                ErrorReturn = csData.ErrorReturn;
            }
            csData = null;
        }

        /// <summary>
        /// Lists invoices whose Status is exactly 'Paid' but whose Invoice_ID appears in no
        /// tblPayments row, so callers can add the missing payment records. The result goes to
        /// DataOutAll, not DataOut, so a single invoice loaded by SelectInvoices stays in place. If
        /// tblPayments holds a row with a null Invoice_ID, a NOT IN test under standard SQL null
        /// rules matches nothing, and the list comes back empty.
        /// </summary>
        public void SelectInvoices_ForPaymentsUpdate()
        {
            string strSQL;
            GarnoNex.csGlobal csGlobal = new GarnoNex.csGlobal();
            PCData.csData csData = new PCData.csData();
            csData.ConnVistaDB = csGlobal.Conn;
            // The query text has no values from the object in it, so nothing here depends on the
            // current invoice's fields.
            strSQL = "select * from tblInvoices where Status = 'Paid' and Invoice_ID Not In (Select Invoice_ID From tblPayments)";
            // The plain query text goes to the same fill method SelectInvoices uses, so the result
            // arrives in the data object's DataOut.
            csData.SQL = strSQL;
            csData.FillDataTableVistaDB();
            if (csData.ErrorReturn == "")
            {
                // Each successful call replaces the earlier list. Because the query selects *,
                // every column of tblInvoices comes back, one row per matching invoice.
                dtDataOutAll = csData.DataOut;
            }
            else
            {
                // On failure the earlier list stays in DataOutAll, so check ErrorReturn before
                // using it.
                ErrorReturn = csData.ErrorReturn;
            }
            csData = null;
        }

    }
}
