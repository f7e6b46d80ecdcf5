/*
 * Holds one payment record's fields and moves them between this object and the database through
 * stored procedures, run by PCData.csData over the connection that GarnoNex.csGlobal supplies.
 * SelectPayment loads the row for Payment_ID into the Payments table and into the individual
 * properties. The three list selects fill only the Payments table, keyed by Invoice_ID or
 * Customer_ID. UpdatePayments and InsertPayments send every field as a named parameter, while
 * DeletePayments sends only Payment_ID, so the key properties must be set before each call. Errors
 * that csData reports through its ErrorReturn are copied into this object's ErrorReturn, and none
 * of these methods clear it.
 */
using System;
using System.Data;
using System.Windows.Forms;
namespace InvoicePayments
{
    public class csInvoicePayments
    {
        //DataTable
        private DataTable dtPayments;
        //Parameters
        string sErrorReturn = "";
        /// <summary>
        /// This is the key that SelectPayment, UpdatePayments and DeletePayments use. It is stored
        /// as a long but narrowed to an int whenever it is sent as a parameter.
        /// </summary>
        private long lngPayment_ID;
        private long lngInvoice_ID;
        private long lngCustomer_ID;
        /// <summary>
        /// DateTime.Today has a zero time part, so an insert that never sets DateCreated stores
        /// midnight of the day this object was built.
        /// </summary>
        private DateTime dtDateCreated = System.DateTime.Today;
        /// <summary>
        /// The string fields start as empty strings rather than null, so unset text fields go to
        /// the stored procedures as empty strings.
        /// </summary>
        private string strPayment_Type = "";
        private decimal decPayment_Amount;
        private string strCheck_Number = "";
        private string strCC_Name = "";
        private string strCC_Street1 = "";
        private string strCC_Street2 = "";
        private string strCC_City = "";
        private string strCC_State = "";
        private string strCC_Zip = "";
        private string strCC_Country = "";
        private string strCC_Auth_ID = "";
        private string strCC_Number = "";
        private string strCC_Exp_Month = "";
        private string strCC_Exp_Year = "";
        private string strCC_CVV2 = "";
        private string strNotes = "";
        /// <summary>
        /// Defaults to false, so a payment is sent as not void unless the Void property is set.
        /// </summary>
        private bool blVoid;
        private string strTransaction_Log = "";
        private decimal decPayment_Applied;
        private long lngCredit_ID;
        /// <summary>
        /// Callers can read the rows that a select filled or replace the table outright, but any
        /// later successful select overwrites it.
        /// </summary>
        public System.Data.DataTable Payments
        {
            get { return dtPayments; }
            set { dtPayments = value; }
        }
        /// <summary>
        /// Returns the Error Value
        /// </summary>
        public string ErrorReturn
        {
            get { return sErrorReturn; }
            set { sErrorReturn = value; }
        }
        public long Payment_ID
        {
            get { return lngPayment_ID; }
            set { lngPayment_ID = value; }
        }
        public long Invoice_ID
        {
            get { return lngInvoice_ID; }
            set { lngInvoice_ID = value; }
        }
        public long Customer_ID
        {
            get { return lngCustomer_ID; }
            set { lngCustomer_ID = value; }
        }
        public DateTime DateCreated
        {
            get { return dtDateCreated; }
            set { dtDateCreated = value; }
        }
        public string Payment_Type
        {
            get { return strPayment_Type; }
            set { strPayment_Type = value; }
        }
        public decimal Payment_Amount
        {
            get { return decPayment_Amount; }
            set { decPayment_Amount = value; }
        }
        public string Check_Number
        {
            get { return strCheck_Number; }
            set { strCheck_Number = value; }
        }
        public string CC_Name
        {
            get { return strCC_Name; }
            set { strCC_Name = value; }
        }
        public string CC_Street1
        {
            get { return strCC_Street1; }
            set { strCC_Street1 = value; }
        }
        public string CC_Street2
        {
            get { return strCC_Street2; }
            set { strCC_Street2 = value; }
        }
        public string CC_City
        {
            get { return strCC_City; }
            set { strCC_City = value; }
        }
        public string CC_State
        {
            get { return strCC_State; }
            set { strCC_State = value; }
        }
        public string CC_Zip
        {
            get { return strCC_Zip; }
            set { strCC_Zip = value; }
        }
        public string CC_Country
        {
            get { return strCC_Country; }
            set { strCC_Country = value; }
        }
        public string CC_Auth_ID
        {
            get { return strCC_Auth_ID; }
            set { strCC_Auth_ID = value; }
        }
        public string CC_Number
        {
            get { return strCC_Number; }
            set { strCC_Number = value; }
        }
        public string CC_Exp_Month
        {
            get { return strCC_Exp_Month; }
            set { strCC_Exp_Month = value; }
        }
        public string CC_Exp_Year
        {
            get { return strCC_Exp_Year; }
            set { strCC_Exp_Year = value; }
        }
        public string CC_CVV2
        {
            get { return strCC_CVV2; }
            set { strCC_CVV2 = value; }
        }
        public string Notes
        {
            get { return strNotes; }
            set { strNotes = value; }
        }
        public bool Void
        {
            get { return blVoid; }
            set { blVoid = value; }
        }
        public string Transaction_Log
        {
            get { return strTransaction_Log; }
            set { strTransaction_Log = value; }
        }
        public decimal Payment_Applied
        {
            get { return decPayment_Applied; }
            set { decPayment_Applied = value; }
        }
        public long Credit_ID
        {
            get { return lngCredit_ID; }
            set { lngCredit_ID = value; }
        }
        /// <summary>
        /// Select a Payments
        /// </summary>
        public void SelectPayment()
        {
            // Payment_ID is appended to the command text as its decimal digits, so an ID of 42
            // produces "sp_Payments_Select 42" and no parameter object is involved.
            string cmdText = "sp_Payments_Select " + Payment_ID;
            //initiate classes
            GarnoNex.csGlobal cGlobal = new GarnoNex.csGlobal();
            PCData.csData csPCData = new PCData.csData();
            System.Data.DataRow dr = null;
            // The connection has to be assigned before FillDataTableVistaDB runs, because that
            // call executes whatever is in SQL on it.
            csPCData.ConnVistaDB = cGlobal.Conn;
            csPCData.SQL = cmdText;
            csPCData.FillDataTableVistaDB();
            // An empty error string from the data layer is the only test of success here. Any
            // other value skips loading entirely.
            if (csPCData.ErrorReturn == "")
            {
                dtPayments = csPCData.DataOut;
                //Populate Fields
                if (dtPayments.Rows.Count != 0)
                {
                    // Only the first row is read. When no row comes back, the properties keep
                    // their previous values and ErrorReturn stays unchanged, so callers must check
                    // Payments.Rows.Count to tell that nothing was found.
                    dr = dtPayments.Rows[0];
                    // DBNull.Value.ToString() returns an empty string, so each test skips null
                    // columns. A skipped property keeps whatever value it already held, not a
                    // default.
                    if (dr["Payment_ID"].ToString() != "")
                        Payment_ID = System.Convert.ToInt64(dr["Payment_ID"].ToString());
                    if (dr["Invoice_ID"].ToString() != "")
                        Invoice_ID = System.Convert.ToInt64(dr["Invoice_ID"].ToString());
                    if (dr["Customer_ID"].ToString() != "")
                        Customer_ID = System.Convert.ToInt64(dr["Customer_ID"].ToString());
                    // The date goes through a string and back using the current culture's format
                    // in both directions.
                    if (dr["DateCreated"].ToString() != "")
                        DateCreated = System.Convert.ToDateTime(dr["DateCreated"].ToString());
                    if (dr["Payment_Type"].ToString() != "")
                        Payment_Type = dr["Payment_Type"].ToString();
                    // Convert.ToDecimal parses with the current culture, so "12.50" becomes 12.50m
                    // when the culture uses a period as its decimal separator.
                    if (dr["Payment_Amount"].ToString() != "")
                        Payment_Amount = System.Convert.ToDecimal(dr["Payment_Amount"].ToString());
                    if (dr["Check_Number"].ToString() != "")
                        Check_Number = dr["Check_Number"].ToString();
                    if (dr["CC_Name"].ToString() != "")
                        CC_Name = dr["CC_Name"].ToString();
                    if (dr["CC_Street1"].ToString() != "")
                        CC_Street1 = dr["CC_Street1"].ToString();
                    if (dr["CC_Street2"].ToString() != "")
                        CC_Street2 = dr["CC_Street2"].ToString();
                    if (dr["CC_City"].ToString() != "")
                        CC_City = dr["CC_City"].ToString();
                    if (dr["CC_State"].ToString() != "")
                        CC_State = dr["CC_State"].ToString();
                    if (dr["CC_Zip"].ToString() != "")
                        CC_Zip = dr["CC_Zip"].ToString();
                    if (dr["CC_Country"].ToString() != "")
                        CC_Country = dr["CC_Country"].ToString();
                    if (dr["CC_Auth_ID"].ToString() != "")
                        CC_Auth_ID = dr["CC_Auth_ID"].ToString();
                    if (dr["CC_Number"].ToString() != "")
                        CC_Number = dr["CC_Number"].ToString();
                    if (dr["CC_Exp_Month"].ToString() != "")
                        CC_Exp_Month = dr["CC_Exp_Month"].ToString();
                    if (dr["CC_Exp_Year"].ToString() != "")
                        CC_Exp_Year = dr["CC_Exp_Year"].ToString();
                    if (dr["CC_CVV2"].ToString() != "")
                        CC_CVV2 = dr["CC_CVV2"].ToString();
                    if (dr["Notes"].ToString() != "")
                        Notes = dr["Notes"].ToString();
                    // Convert.ToBoolean on a string accepts only "True" or "False", in any case.
                    // This relies on the column yielding a boolean; text such as "1" would throw a
                    // FormatException.
                    if (dr["Void"].ToString() != "")
                        Void = System.Convert.ToBoolean(dr["Void"].ToString());
                    if (dr["Transaction_Log"].ToString() != "")
                        Transaction_Log = dr["Transaction_Log"].ToString();
                    if (dr["Payment_Applied"].ToString() != "")
                        Payment_Applied = System.Convert.ToDecimal(dr["Payment_Applied"].ToString());
                    // A Convert call that throws anywhere in this block leaves the properties
                    // before it already assigned and those after it untouched.
                    if (dr["Credit_ID"].ToString() != "")
                        Credit_ID = System.Convert.ToInt64(dr["Credit_ID"].ToString());
                }
            }
            else
                ErrorReturn = csPCData.ErrorReturn;
            // Setting the local to null only drops this reference. Nothing here closes or disposes
            // the data object or the connection.
            csPCData = null;
        }
        /// <summary>
        /// Select all Payments
        /// </summary>
        public void SelectAllPayment()
        {
            // Lists the payments for the current Invoice_ID. Only the Payments table changes, and
            // the individual properties are left as they were.
            string cmdText = "sp_Payments_Select_All " + Invoice_ID;
            //initiate classes                     
            GarnoNex.csGlobal cGlobal = new GarnoNex.csGlobal();                        
            PCData.csData csPCData = new PCData.csData();
            csPCData.ConnVistaDB = cGlobal.Conn;
            csPCData.SQL = cmdText;
            csPCData.FillDataTableVistaDB();
            if (csPCData.ErrorReturn == "")
            {
                dtPayments = csPCData.DataOut;
            }
            else
                ErrorReturn = csPCData.ErrorReturn;
            csPCData = null;
        }        
        /// <summary>
        /// Select all Payments
        /// </summary>
        public void SelectAllPaymentsList()
        {
            // Uses the same Invoice_ID key as SelectAllPayment but a different procedure, so the
            // columns returned depend on that procedure.
            string cmdText = "sp_Payments_Select_All_List " + Invoice_ID;
            //initiate classes                     
            GarnoNex.csGlobal cGlobal = new GarnoNex.csGlobal();
            PCData.csData csPCData = new PCData.csData();
            csPCData.ConnVistaDB = cGlobal.Conn;
            csPCData.SQL = cmdText;
            csPCData.FillDataTableVistaDB();
            if (csPCData.ErrorReturn == "")
            {
                dtPayments = csPCData.DataOut;
            }
            else
                ErrorReturn = csPCData.ErrorReturn;
            csPCData = null;
        }
        /// <summary>
        /// Select all Payments
        /// </summary>
        public void SelectAllPaymentsListCustomer()
        {
            // Keyed by Customer_ID rather than Invoice_ID, so Customer_ID must be set before the
            // call.
            string cmdText = "sp_Payments_Select_All_Customer " + Customer_ID;
            //initiate classes                     
            GarnoNex.csGlobal cGlobal = new GarnoNex.csGlobal();
            PCData.csData csPCData = new PCData.csData();
            csPCData.ConnVistaDB = cGlobal.Conn;
            csPCData.SQL = cmdText;
            csPCData.FillDataTableVistaDB();
            if (csPCData.ErrorReturn == "")
            {
                dtPayments = csPCData.DataOut;
            }
            else
                ErrorReturn = csPCData.ErrorReturn;
            csPCData = null;
        }
        /// <summary>
        /// Update to Payments
        /// </summary>
        public void UpdatePayments()
        {
            //initiate classes
            GarnoNex.csGlobal cGlobal = new GarnoNex.csGlobal();
            PCData.csData csPCData = new PCData.csData();
            csPCData.ConnVistaDB = cGlobal.Conn;
            // The procedure name is set first, and every parameter below is then added to that
            // command by name before ExecuteUpdateSQL runs it.
            csPCData.SetCommandUpdate("sp_Payments_Update");
            // Convert.ToInt32 throws an OverflowException for any ID above 2,147,483,647 or below
            // its negative limit, and that happens before anything is executed.
            csPCData.SetParameterInt("@Payment_ID", System.Convert.ToInt32(lngPayment_ID));
            csPCData.SetParameterInt("@Invoice_ID", System.Convert.ToInt32(lngInvoice_ID));
            csPCData.SetParameterInt("@Customer_ID", System.Convert.ToInt32(lngCustomer_ID));
            // DateCreated is sent as a DateTime value, not as text, so no culture formatting
            // applies on the way in.
            csPCData.SetParameterDateTime("@DateCreated", dtDateCreated);
            csPCData.SetParameterVarChar("@Payment_Type", strPayment_Type);
            csPCData.SetParameterDecimal("@Payment_Amount", decPayment_Amount);
            csPCData.SetParameterVarChar("@Check_Number", strCheck_Number);
            csPCData.SetParameterVarChar("@CC_Name", strCC_Name);
            csPCData.SetParameterVarChar("@CC_Street1", strCC_Street1);
            csPCData.SetParameterVarChar("@CC_Street2", strCC_Street2);
            csPCData.SetParameterVarChar("@CC_City", strCC_City);
            csPCData.SetParameterVarChar("@CC_State", strCC_State);
            csPCData.SetParameterVarChar("@CC_Zip", strCC_Zip);
            csPCData.SetParameterVarChar("@CC_Country", strCC_Country);
            csPCData.SetParameterVarChar("@CC_Auth_ID", strCC_Auth_ID);
            csPCData.SetParameterVarChar("@CC_Number", strCC_Number);
            csPCData.SetParameterVarChar("@CC_Exp_Month", strCC_Exp_Month);
            csPCData.SetParameterVarChar("@CC_Exp_Year", strCC_Exp_Year);
            csPCData.SetParameterVarChar("@CC_CVV2", strCC_CVV2);
            csPCData.SetParameterVarChar("@Notes", strNotes);
            // The bool goes through as a bit parameter, with true sent as 1 and false as 0.
            csPCData.SetParameterBit("@Void", blVoid);
            csPCData.SetParameterVarChar("@Transaction_Log", strTransaction_Log);
            csPCData.SetParameterDecimal("@Payment_Applied", decPayment_Applied);
            // Credit_ID is narrowed to an int like the other IDs. A zero is sent as is when no
            // credit has been set.
            csPCData.SetParameterInt("@Credit_ID", System.Convert.ToInt32(lngCredit_ID));
            // Success leaves ErrorReturn untouched, so a message left over from an earlier failure
            // would still be there afterwards.
            csPCData.ExecuteUpdateSQL();
            if (csPCData.ErrorReturn != "")
                ErrorReturn = csPCData.ErrorReturn;
            csPCData = null;
        }
        /// <summary>
        /// Delete a Payments
        /// </summary>
        public void DeletePayments()
        {
            //initiate classes
            GarnoNex.csGlobal cGlobal = new GarnoNex.csGlobal();
            PCData.csData csPCData = new PCData.csData();
            csPCData.ConnVistaDB = cGlobal.Conn;
            // Only the key is sent, so Payment_ID alone decides which row the procedure acts on,
            // and none of the other fields matter.
            csPCData.SetCommandUpdate("sp_Payments_Delete");
            csPCData.SetParameterInt("@Payment_ID", System.Convert.ToInt32(lngPayment_ID));
            csPCData.ExecuteUpdateSQL();
            if (csPCData.ErrorReturn != "")
                ErrorReturn = csPCData.ErrorReturn;
            csPCData = null;
        }
        /// <summary>
        /// Insert a Payments
        /// </summary>
        public void InsertPayments()
        {
            //initiate classes
            GarnoNex.csGlobal cGlobal = new GarnoNex.csGlobal();
            PCData.csData csPCData = new PCData.csData();
            csPCData.ConnVistaDB = cGlobal.Conn;
            // Payment_ID is sent on insert as well, with whatever value it holds, which is 0 on a
            // freshly built object.
            csPCData.SetCommandInsert("sp_Payments_Insert");
            csPCData.SetParameterInt("@Payment_ID", System.Convert.ToInt32(lngPayment_ID));
            csPCData.SetParameterInt("@Invoice_ID", System.Convert.ToInt32(lngInvoice_ID));
            csPCData.SetParameterInt("@Customer_ID", System.Convert.ToInt32(lngCustomer_ID));
            csPCData.SetParameterDateTime("@DateCreated", dtDateCreated);
            csPCData.SetParameterVarChar("@Payment_Type", strPayment_Type);
            csPCData.SetParameterDecimal("@Payment_Amount", decPayment_Amount);
            csPCData.SetParameterVarChar("@Check_Number", strCheck_Number);
            csPCData.SetParameterVarChar("@CC_Name", strCC_Name);
            csPCData.SetParameterVarChar("@CC_Street1", strCC_Street1);
            csPCData.SetParameterVarChar("@CC_Street2", strCC_Street2);
            csPCData.SetParameterVarChar("@CC_City", strCC_City);
            csPCData.SetParameterVarChar("@CC_State", strCC_State);
            csPCData.SetParameterVarChar("@CC_Zip", strCC_Zip);
            csPCData.SetParameterVarChar("@CC_Country", strCC_Country);
            csPCData.SetParameterVarChar("@CC_Auth_ID", strCC_Auth_ID);
            csPCData.SetParameterVarChar("@CC_Number", strCC_Number);
            csPCData.SetParameterVarChar("@CC_Exp_Month", strCC_Exp_Month);
            csPCData.SetParameterVarChar("@CC_Exp_Year", strCC_Exp_Year);
            csPCData.SetParameterVarChar("@CC_CVV2", strCC_CVV2);
            csPCData.SetParameterVarChar("@Notes", strNotes);
            csPCData.SetParameterBit("@Void", blVoid);
            csPCData.SetParameterVarChar("@Transaction_Log", strTransaction_Log);
            csPCData.SetParameterDecimal("@Payment_Applied", decPayment_Applied);
            csPCData.SetParameterInt("@Credit_ID", System.Convert.ToInt32(lngCredit_ID));
            // Nothing is read back after the insert, so this object's Payment_ID and other fields
            // keep exactly the values that were sent.
            csPCData.ExecuteInsertSQL();
            if (csPCData.ErrorReturn != "")
                ErrorReturn = csPCData.ErrorReturn;
            csPCData = null;
        }
    }
}
