/*
 * Keeps one record of company-wide settings in memory and moves it to and from the database
 * through two stored procedures. SelectSettings runs sp_Settings_Select_All with a csData object
 * on the connection taken from csGlobal. It then copies row 0 into the private fields through the
 * public properties, skipping columns whose text is empty, apart from Statement_detail, so
 * declared defaults or earlier values stay. Callers read and change values through the properties
 * in between, and no setter validates anything. UpdateSettings reads the fields directly, adds one
 * typed parameter per field to sp_Settings_Update and runs it once. Both methods report data-layer
 * failures only through ErrorReturn, so the working order is load, edit, save, then check
 * ErrorReturn.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;
using System.Text;

namespace Settings
{
    /// <summary>
    /// Holds the single row of company-wide settings in memory. Every field starts with a default,
    /// and SelectSettings overwrites a field only when its column has a value. UpdateSettings
    /// writes every field back, so a row saved without loading first would replace all stored
    /// settings with these defaults.
    /// </summary>
    public class csSettings
    {

        #region Variables
        /// <summary>
        /// Raw table returned by the last SelectSettings call. Only its first row is read into the
        /// fields below. It stays null until a load succeeds.
        /// </summary>
        private DataTable dtDataOut;

        /// <summary>
        /// Empty means no error. It is set only on failure and never cleared, so one failed call
        /// leaves this text in place for later calls on the same instance.
        /// </summary>
        private string sErrorReturn = "";
        /// <summary>
        /// The company identity strings start empty and are filled from same-named columns by
        /// SelectSettings. They go back as VarChar parameters with the same name plus a leading @.
        /// Field, property, column and parameter names line up one to one, and renaming any of the
        /// four breaks that match.
        /// </summary>
        private string strCompany_Name = "";
        private string strCompany_Address1 = "";
        private string strCompany_Address2 = "";
        private string strCompany_City = "";
        private string strCompany_State = "";
        /// <summary>
        /// Kept next to strCompany_State as a separate value. This class loads and saves the two
        /// independently and never chooses one over the other, so both can hold text at once.
        /// </summary>
        private string strCompany_State_Other = "";
        private string strCompany_Zip = "";
        private string strCompany_Country = "";
        private string strCompany_Phone = "";
        private string strCompany_Fax = "";
        private string strCompany_Email = "";
        private string strCompany_Website = "";
        /// <summary>
        /// Loaded and saved as plain text like the company strings. Nothing in this class trims or
        /// formats it in either direction, so surrounding spaces in the column come back unchanged.
        /// </summary>
        private string strContact_Name = "";
        /// <summary>
        /// The banner is stored as text only. This class never renders it, so any length or content
        /// the column holds loads and saves as given.
        /// </summary>
        private string strInvoice_Banner = "";
        /// <summary>
        /// The search settings are four Field and Type string pairs that share the C, I, P and Q
        /// prefixes. Each value is read and written on its own, so nothing here checks that a Field
        /// has a matching Type or that either is non-empty.
        /// </summary>
        private string strC_Search_Field = "";
        private string strC_Search_Type = "";
        private string strI_Search_Field = "";
        private string strI_Search_Type = "";
        private string strP_Search_Field = "";
        private string strP_Search_Type = "";
        private string strQ_Search_Field = "";
        private string strQ_Search_Type = "";
        /// <summary>
        /// The three invoice email strings go with the integer port held in intInvoice_Email_Port.
        /// None of them is checked for form here, so an empty server name loads as empty and is
        /// saved back as empty.
        /// </summary>
        private string strInvoice_Email_Subject = "";
        private string strInvoice_Email_From = "";
        private string strInvoice_Email_Server = "";
        /// <summary>
        /// Stored as int, and written back with SetParameterInt unchanged.
        /// </summary>
        private int intInvoice_Email_Port = 0;
        /// <summary>
        /// Loaded as Int64 but written back as Int32. A value above 2,147,483,647 makes
        /// UpdateSettings throw before anything is saved.
        /// </summary>
        private Int64 lngMax_Customer_Number = 0;
        /// <summary>
        /// Same Int64-in, Int32-out handling as lngMax_Customer_Number. Its Convert.ToInt32 runs
        /// right after that one in UpdateSettings, so either overflowing stops the save at the same
        /// point.
        /// </summary>
        private Int64 lngMax_Invoice_Number = 0;
        /// <summary>
        /// Payment_Processor and the CC_ values after it are stored as text. CC_AVS_Match,
        /// CC_CVV2_Match and CC_Auto_Void_Mismatch are strings rather than bools, so they skip
        /// Convert.ToBoolean and accept any stored text without error.
        /// </summary>
        private string strPayment_Processor = "";
        private string strCC_Username = "";
        private string strCC_Password = "";
        private string strCC_Email = "";
        private string strCC_AVS_Match = "";
        private string strCC_CVV2_Match = "";
        private string strCC_Auto_Void_Mismatch = "";
        private double dblTax_Rate = 0.00;
        private string strInvoice_Email_Body = "";
        /// <summary>
        /// Flags default to false. A null or empty column leaves a flag as it was, so on a fresh
        /// instance an unset flag reads false and is saved back as false, which turns the empty
        /// column into a stored false.
        /// </summary>
        private bool blText_Invoice = false;
        private string strInvoice_Footer = "";
        private string strEmail_Username = "";
        private string strEmail_Password = "";
        /// <summary>
        /// Check_Updates through Auto_Charge_Cards are independent flags. The class only stores
        /// them, and each maps to a bit parameter of the same name on save. No flag here changes
        /// the meaning of another.
        /// </summary>
        private bool blCheck_Updates = false;
        private bool blInvoice_Random = false;
        private bool blCustomer_Random = false;
        private bool blEmail_Paid_Invoices = false;
        private bool blEmail_Unpaid_Invoices = false;
        private bool blAuto_Charge_Cards = false;
        /// <summary>
        /// The note, the tax label, the prefixes and the font are text settings. The prefixes are
        /// kept apart from the Int64 counters, and nothing in this class joins a prefix to a
        /// number.
        /// </summary>
        private string strInvoice_Note = "";
        private string strTax_Text = "";
        private string strInvoice_Prefix = "";
        private string strCustomer_Prefix = "";
        private string strInvoice_Font = "";
        private bool blInvoice_CC_Email = false;
        private bool blInvoice_Payment_Print = false;
        /// <summary>
        /// The date mask is kept as raw text. This class never applies it, so a mask that would not
        /// format a date still loads and saves without error.
        /// </summary>
        private string strDate_Mask = "";
        private string strCC_Partner = "";
        /// <summary>
        /// Invoice_Mode, Email_Type and Email_Type_No_Prompt are free text, not enums. Any stored
        /// value is accepted on load and returned unchanged through the properties and on save.
        /// </summary>
        private string strInvoice_Mode = "";
        private string strEmail_Type = "";
        private string strEmail_Type_No_Prompt = "";
        private string strInvoice_Text_Banner = "";
        /// <summary>
        /// The seven Inc_ flags are loaded and saved one by one. None depends on another here, so
        /// all seven may be false together.
        /// </summary>
        private bool blInc_Name = false;
        private bool blInc_Address = false;
        private bool blInc_Contact = false;
        private bool blInc_Webpage = false;
        private bool blInc_Email = false;
        private bool blInc_Phone = false;
        private bool blInc_Fax = false;
        private bool blInvoice_Save_Customer = false;
        /// <summary>
        /// The second tax rate is handled exactly like dblTax_Rate on load and save. It has its own
        /// label in strTax_Text2 and its own flags below, and no arithmetic ties the two rates
        /// together in this class.
        /// </summary>
        private double dblTax_Rate2 = 0.00;
        private string strTax_Text2 = "";
        /// <summary>
        /// Always_Show_Tax2, Apply_Tax2_Tax1 and Tax_shipping are only stored. How the second tax
        /// combines with the first is not computed in this class.
        /// </summary>
        private bool blAlways_Show_Tax2 = false;
        private bool blApply_Tax2_Tax1 = false;
        private bool blTax_shipping = false;
        /// <summary>
        /// The template, payment type and terms defaults are strings with no lookup behind them. A
        /// name that matches nothing elsewhere still loads and saves.
        /// </summary>
        private string strDefault_Invoice_Template = "";
        private string strDefault_Payment_Type = "";
        /// <summary>
        /// Backs the Encoding property. It is a plain string, not a text-encoding object, and
        /// SelectSettings assigns it through that property like the others.
        /// </summary>
        private string strEncoding = "";
        private string strDefault_Payment_terms = "";
        private string strSMTP_Auth_Type = "";
        private string strInvoice_Title = "";
        /// <summary>
        /// The bill-to and ship-to formats are opaque strings here. This class neither parses nor
        /// applies them, so their layout rules live wherever they are consumed.
        /// </summary>
        private string strBillTo_Format = "";
        private string strShipTo_Format = "";
        /// <summary>
        /// The currency symbol is text only. Amounts in this class, such as decDefault_Ship_Rate,
        /// are stored as numbers without it.
        /// </summary>
        private string strCurrency_Symbol = "";
        /// <summary>
        /// Defaults to 0. This is the one setting that SelectSettings converts from the boxed
        /// column value rather than from its string form.
        /// </summary>
        private decimal decDefault_Ship_Rate = 0;
        private string strDefault_Ship_Option = "";
        /// <summary>
        /// Column header captions for invoice lines. Each is a string saved under the @-prefixed
        /// parameter of the same name, and an empty caption stays empty because load skips empty
        /// columns.
        /// </summary>
        private string strSKU_Header = "";
        private string strDescription_Header = "";
        private string strQuantity_Header = "";
        private string strPrice_Header = "";
        private string strTotal_Header = "";
        private string strInvoice_Text_Banner2 = "";
        private string strReturn_Receipt = "";
        /// <summary>
        /// The four email format flags are stored independently. The class does not require exactly
        /// one of them to be true, so several or none may be set and saved.
        /// </summary>
        private bool blEmail_Format_Text = false;
        private bool blEmail_Format_Embedded = false;
        private bool blEmail_Format_PDF = false;
        private bool blEmail_Format_Image = false;
        /// <summary>
        /// The name Ttitle2 is spelled the same way in the field, the property, the column and the
        /// parameter. Correcting the spelling in only one place breaks the name-based match on load
        /// or on save.
        /// </summary>
        private string strTtitle2 = "";
        private bool blLink_Addresses = false;
        /// <summary>
        /// The five Cust_Default_ flags are only stored here. This class never applies them to
        /// anything; it loads and saves each as its own bit.
        /// </summary>
        private bool blCust_Default_Paper_Invoice = false;
        private bool blCust_Default_Email_Invoice = false;
        private bool blCust_Default_mailing_List = false;
        private bool blCust_Default_Always_Penalize = false;
        private bool blCust_Default_Always_Forward = false;
        private string strDefault_Country = "";
        private bool blSave_State_List = false;
        private bool blAlways_Display_ShipTo = false;
        /// <summary>
        /// Disable_Product_Combo and Product_Combo_Sort are stored separately, so the sort text is
        /// kept and saved even while the disable flag is true.
        /// </summary>
        private bool blDisable_Product_Combo = false;
        private string strProduct_Combo_Sort = "";
        /// <summary>
        /// SMTP_SSL, SMTP_Preset, Email_Custom_Server, Email_CC_Myself and the SMTP_Auth_Type
        /// string above are kept as loaded. No mail connection is opened or tested in this class.
        /// </summary>
        private bool blSMTP_SSL = false;
        private string strSMTP_Preset = "";
        private bool blEmail_Custom_Server = false;
        private bool blEmail_CC_Myself = false;
        private bool blDefault_Tax_Exempt = false;
        private bool blUse_CRAM = false;
        /// <summary>
        /// Header captions for account, dates, addresses, totals and similar labels. All fifteen
        /// from here through strShipping_Header follow the same path: load when non-empty, save as
        /// VarChar.
        /// </summary>
        private string strAccount_Num_Header = "";
        private string strDate_Header = "";
        private string strDue_Date_Header = "";
        private string strBillTo_Header = "";
        private string strShipTo_Header = "";
        private string strSubtotal_Header = "";
        private string strInvoice_Total_Header = "";
        private string strPayments_Header = "";
        private string strBalance_Header = "";
        private string strPO_Header = "";
        private string strSales_Rep_Header = "";
        private string strInvoice_Num_Header = "";
        private string strTerms_Header = "";
        private string strPast_Due_Header = "";
        private string strShipping_Header = "";
        /// <summary>
        /// The one string whose load check differs. Once a row is read, this holds the column text
        /// unless that text is exactly two single quotes, so a null column resets it to empty
        /// instead of keeping its old value.
        /// </summary>
        private string strStatement_detail = "";
        /// <summary>
        /// Printer names are stored as text. Nothing here checks that a printer by that name
        /// exists, and an empty name is saved as empty.
        /// </summary>
        private string strInvoice_Printer = "";
        private string strStatement_Printer = "";
        /// <summary>
        /// The statement email strings are loaded and saved as plain text. They are separate from
        /// the invoice and quote email settings, which have their own fields.
        /// </summary>
        private string strStatement_Email_From = "";
        private string strStatement_Email_Subject = "";
        private string strStatement_Email_Body = "";
        /// <summary>
        /// Int64 in memory but saved as Int32 in UpdateSettings, with the same 2,147,483,647
        /// ceiling as the number counters.
        /// </summary>
        private Int64 lngPast_Due_Grace = 0;
        /// <summary>
        /// Tax_Shipping_Tax2 through No_Credit_Use are independent flags with false defaults. Each
        /// is read with Convert.ToBoolean and sent with SetParameterBit.
        /// </summary>
        private bool blTax_Shipping_Tax2 = false;
        private bool blUse_Taxable_Total = false;
        private bool blProduct_Tax_1_Default = false;
        private bool blProduct_Tax_2_Default = false;
        private bool blUnpaid_Statements = false;
        private bool blPrint_Due_Dates = false;
        private bool blNo_Credit_Use = false;
        /// <summary>
        /// The quote note and template defaults are strings. Like the invoice template name,
        /// nothing here checks that the template exists.
        /// </summary>
        private string strDefault_Quote_Note = "";
        private string strDefault_Quote_Template = "";
        /// <summary>
        /// Next_Quote_Number, Next_Invoice_Number, Next_Customer_Number and Next_PO_Number are all
        /// narrowed to Int32 on save. Convert.ToInt32 throws OverflowException rather than
        /// truncating, so an oversized counter stops the whole update.
        /// </summary>
        private Int64 lngNext_Quote_Number = 0;
        /// <summary>
        /// The quote prefix is kept apart from lngNext_Quote_Number. This class never joins prefix
        /// and number into a quote identifier.
        /// </summary>
        private string strQuote_Prefix = "";
        /// <summary>
        /// Quote_Random and Customer_Sync are plain flags. This class generates no numbers and
        /// syncs nothing itself.
        /// </summary>
        private bool blQuote_Random = false;
        private bool blCustomer_Sync = false;
        private string strQuote_Printer = "";
        private string strQuote_Email_From = "";
        private string strQuote_Email_Subject = "";
        private string strQuote_Email_Body = "";
        /// <summary>
        /// The quote captions mirror the invoice header set but are separate fields, so changing an
        /// invoice caption leaves its quote counterpart untouched.
        /// </summary>
        private string strQuote_Account_Num_Header = "";
        private string strQuote_Date_Header = "";
        private string strQuote_Subtotal_Header = "";
        private string strQuote_Total_Header = "";
        private string strQuote_Num_Header = "";
        private string strQuote_Quantity_Header = "";
        private string strQuote_SKU_Header = "";
        private string strQuote_Description_Header = "";
        private string strQuote_Price_Header = "";
        private string strQuote_Line_Total_Header = "";
        private string strQuote_Title = "";
        private string strQuote_Footer = "";
        private string strQuote_Valid_Until_Header = "";
        /// <summary>
        /// Quote_Show_Valid_Date and Print_Valid_Until are two independent flags. Setting one does
        /// not set the other.
        /// </summary>
        private bool blQuote_Show_Valid_Date = false;
        private bool blPrint_Valid_Until = false;
        /// <summary>
        /// Late fee settings are mostly text: type, SKU, name, description, value, from, to and
        /// memo item are all strings. Late_Fee_Value in particular is not parsed as a number in
        /// this class, so any text round-trips unchanged.
        /// </summary>
        private string strLate_Fee_Type = "";
        private string strLate_Fee_SKU = "";
        private string strLate_Fee_Name = "";
        private string strLate_Fee_Desc = "";
        private string strLate_Fee_Value = "";
        /// <summary>
        /// The late fee taxable flags are stored separately from the product tax defaults. This
        /// class links neither pair to the tax rates.
        /// </summary>
        private bool blLate_Fee_Taxable1 = false;
        private bool blLate_Fee_Taxable2 = false;
        /// <summary>
        /// Late_Fee_From and Late_Fee_To are kept as text. No date or number parsing happens on
        /// load, so a value that is not a valid bound still loads without error.
        /// </summary>
        private string strLate_Fee_From = "";
        private string strLate_Fee_To = "";
        private bool blLate_Fee_Apply_Multiple = false;
        private string strLate_Fee_Memo_Item = "";
        /// <summary>
        /// The envelope printer and address strings are plain text. The return address in
        /// strEnvelope_Return_Address is a separate field, even though it is declared further down.
        /// </summary>
        private string strEnvelope_Printer = "";
        private string strEnvelope_Address = "";
        private bool blInvoice_Payment_Email = false;
        private string strEnvelope_Return_Address = "";
        /// <summary>
        /// Bin_location_Header is one more caption string, loaded and saved like the other headers.
        /// </summary>
        private string strBin_location_Header = "";
        private bool blPaid_Statements = false;
        /// <summary>
        /// Held as Int64 but saved with SetParameterInt, so it must stay within Int32 range.
        /// </summary>
        private Int64 lngRound_Setting = 0;
        private bool blConfirm_Exit = false;
        /// <summary>
        /// Loaded with Convert.ToInt64 from the column text. For example, a stored 1500 loads as
        /// 1500 and is sent back as Int32 1500, while any value beyond Int32 range stops
        /// UpdateSettings.
        /// </summary>
        private Int64 lngNext_Invoice_Number = 0;
        /// <summary>
        /// Same handling as lngNext_Invoice_Number. Its narrowing runs right after that one in
        /// UpdateSettings, so either overflowing stops the save there.
        /// </summary>
        private Int64 lngNext_Customer_Number = 0;
        /// <summary>
        /// Five contiguous mark-up tiers, each a Low..High band with a percent. By these defaults a
        /// value of 75 falls in tier 2 (50 to 99.99) at 150, and a value of 2500 falls in tier 5
        /// (2000 to 1,000,000) at 25. Each bound is loaded and saved on its own, so nothing here
        /// keeps the bands ordered or non-overlapping.
        /// </summary>
        private decimal decProductMarkUp1Low = 0;
        /// <summary>
        /// By these defaults each High ends in .99 so the next Low starts one cent higher: tier 1
        /// stops at 49.99 and tier 2 starts at 50. A value of 49.99 therefore sits in tier 1 at
        /// 200.
        /// </summary>
        private decimal decProductMarkUp1High = 49.99M;
        /// <summary>
        /// Percents are plain decimals, so 200 is stored as 200, not as 2.0. This class holds the
        /// values but applies none of them.
        /// </summary>
        private decimal decProductMarkUp1Percent = 200;
        private decimal decProductMarkUp2Low = 50;
        private decimal decProductMarkUp2High = 99.99M;
        private decimal decProductMarkUp2Percent = 150;
        private decimal decProductMarkUp3Low = 100;
        private decimal decProductMarkUp3High = 499.99M;
        private decimal decProductMarkUp3Percent = 100;
        private decimal decProductMarkUp4Low = 500;
        private decimal decProductMarkUp4High = 1999.99M;
        private decimal decProductMarkUp4Percent = 50;
        private decimal decProductMarkUp5Low = 2000;
        /// <summary>
        /// The top tier's High of 1,000,000 is a finite cap. By these defaults no tier covers
        /// values above it.
        /// </summary>
        private decimal decProductMarkUp5High = 1000000;
        private decimal decProductMarkUp5Percent = 25;
        /// <summary>
        /// Unlike most string fields, these two start non-empty. They keep "Retail" and "Mark Down"
        /// when the stored columns are empty.
        /// </summary>
        private string strProductDiscCalcFrom = "Retail";
        /// <summary>
        /// Loaded and saved just like strProductDiscCalcFrom. An empty column leaves "Mark Down" in
        /// place on a fresh instance.
        /// </summary>
        private string strProductDiscUpDown = "Mark Down";
        /// <summary>
        /// Default discount levels B, C and D, used when the stored columns are empty.
        /// </summary>
        private decimal decProductDiscB = 10;
        /// <summary>
        /// Levels C and D follow B at 15 and 25. Each is replaced only when its column text is
        /// non-empty, and a stored 0 does replace it because "0" is not empty.
        /// </summary>
        private decimal decProductDiscC = 15;
        private decimal decProductDiscD = 25;
        /// <summary>
        /// The PO prefix is separate from lngNext_PO_Number. In SelectSettings the number is read
        /// before the prefix.
        /// </summary>
        private string strPO_Prefix = "";
        /// <summary>
        /// Loaded as Int64 and narrowed to Int32 last of all the counters in UpdateSettings, so an
        /// overflow here still stops the save before ExecuteUpdateSQL.
        /// </summary>
        private Int64 lngNext_PO_Number = 0;

        #endregion

        #region Properties
        /// <summary>
        /// Exposes the table from the last load. Callers can read other rows or columns from it
        /// that the fields do not cover.
        /// </summary>
        public DataTable DataOut
        {
            // Replacing the table through this setter refreshes no field. Only SelectSettings
            // copies row values into the fields, and its next successful load overwrites this
            // table.
            set { dtDataOut = value; }
            get { return dtDataOut; }
        }
        /// <summary>
        /// Callers should check this after SelectSettings or UpdateSettings. Neither method returns
        /// a status or throws for data-layer errors reported through csD.ErrorReturn.
        /// </summary>
        public string ErrorReturn
        {
            // Neither method clears this, so a caller reusing an instance should set it to ""
            // before each call to tell a new failure from an old one.
            set { sErrorReturn = value; }
            get { return sErrorReturn; }
        }
        /// <summary>
        /// Each property from here on is a plain pass-through. Assigning one changes what
        /// UpdateSettings sends, with no validation, trimming or change tracking.
        /// </summary>
        public string Company_Name
        {
            set { strCompany_Name = value; }
            get { return strCompany_Name; }
        }
        public string Company_Address1
        {
            set { strCompany_Address1 = value; }
            get { return strCompany_Address1; }
        }
        public string Company_Address2
        {
            set { strCompany_Address2 = value; }
            get { return strCompany_Address2; }
        }
        public string Company_City
        {
            set { strCompany_City = value; }
            get { return strCompany_City; }
        }
        public string Company_State
        {
            set { strCompany_State = value; }
            get { return strCompany_State; }
        }
        public string Company_State_Other
        {
            set { strCompany_State_Other = value; }
            get { return strCompany_State_Other; }
        }
        public string Company_Zip
        {
            set { strCompany_Zip = value; }
            get { return strCompany_Zip; }
        }
        public string Company_Country
        {
            set { strCompany_Country = value; }
            get { return strCompany_Country; }
        }
        public string Company_Phone
        {
            set { strCompany_Phone = value; }
            get { return strCompany_Phone; }
        }
        public string Company_Fax
        {
            set { strCompany_Fax = value; }
            get { return strCompany_Fax; }
        }
        public string Company_Email
        {
            set { strCompany_Email = value; }
            get { return strCompany_Email; }
        }
        public string Company_Website
        {
            set { strCompany_Website = value; }
            get { return strCompany_Website; }
        }
        public string Contact_Name
        {
            set { strContact_Name = value; }
            get { return strContact_Name; }
        }
        public string Invoice_Banner
        {
            set { strInvoice_Banner = value; }
            get { return strInvoice_Banner; }
        }
        public string C_Search_Field
        {
            set { strC_Search_Field = value; }
            get { return strC_Search_Field; }
        }
        public string C_Search_Type
        {
            set { strC_Search_Type = value; }
            get { return strC_Search_Type; }
        }
        public string I_Search_Field
        {
            set { strI_Search_Field = value; }
            get { return strI_Search_Field; }
        }
        public string I_Search_Type
        {
            set { strI_Search_Type = value; }
            get { return strI_Search_Type; }
        }
        public string P_Search_Field
        {
            set { strP_Search_Field = value; }
            get { return strP_Search_Field; }
        }
        public string P_Search_Type
        {
            set { strP_Search_Type = value; }
            get { return strP_Search_Type; }
        }
        public string Q_Search_Field
        {
            set { strQ_Search_Field = value; }
            get { return strQ_Search_Field; }
        }
        public string Q_Search_Type
        {
            set { strQ_Search_Type = value; }
            get { return strQ_Search_Type; }
        }
        public string Invoice_Email_Subject
        {
            set { strInvoice_Email_Subject = value; }
            get { return strInvoice_Email_Subject; }
        }
        public string Invoice_Email_From
        {
            set { strInvoice_Email_From = value; }
            get { return strInvoice_Email_From; }
        }
        public string Invoice_Email_Server
        {
            set { strInvoice_Email_Server = value; }
            get { return strInvoice_Email_Server; }
        }
        public int Invoice_Email_Port
        {
            set { intInvoice_Email_Port = value; }
            get { return intInvoice_Email_Port; }
        }
        /// <summary>
        /// The setter takes any Int64, but UpdateSettings narrows it to Int32. Values up to
        /// 2,147,483,647 save; larger ones make the whole save throw.
        /// </summary>
        public Int64 Max_Customer_Number
        {
            set { lngMax_Customer_Number = value; }
            get { return lngMax_Customer_Number; }
        }
        public Int64 Max_Invoice_Number
        {
            set { lngMax_Invoice_Number = value; }
            get { return lngMax_Invoice_Number; }
        }
        public string Payment_Processor
        {
            set { strPayment_Processor = value; }
            get { return strPayment_Processor; }
        }
        public string CC_Username
        {
            set { strCC_Username = value; }
            get { return strCC_Username; }
        }
        public string CC_Password
        {
            set { strCC_Password = value; }
            get { return strCC_Password; }
        }
        public string CC_Email
        {
            set { strCC_Email = value; }
            get { return strCC_Email; }
        }
        public string CC_AVS_Match
        {
            set { strCC_AVS_Match = value; }
            get { return strCC_AVS_Match; }
        }
        public string CC_CVV2_Match
        {
            set { strCC_CVV2_Match = value; }
            get { return strCC_CVV2_Match; }
        }
        public string CC_Auto_Void_Mismatch
        {
            set { strCC_Auto_Void_Mismatch = value; }
            get { return strCC_Auto_Void_Mismatch; }
        }
        /// <summary>
        /// Takes any double with no range check. A caller may store a rate as 7.5 or as 0.075, and
        /// the class saves whichever it is given.
        /// </summary>
        public double Tax_Rate
        {
            set { dblTax_Rate = value; }
            get { return dblTax_Rate; }
        }
        public string Invoice_Email_Body
        {
            set { strInvoice_Email_Body = value; }
            get { return strInvoice_Email_Body; }
        }
        public bool Text_Invoice
        {
            set { blText_Invoice = value; }
            get { return blText_Invoice; }
        }
        public string Invoice_Footer
        {
            set { strInvoice_Footer = value; }
            get { return strInvoice_Footer; }
        }
        public string Email_Username
        {
            set { strEmail_Username = value; }
            get { return strEmail_Username; }
        }
        public string Email_Password
        {
            set { strEmail_Password = value; }
            get { return strEmail_Password; }
        }
        public bool Check_Updates
        {
            set { blCheck_Updates = value; }
            get { return blCheck_Updates; }
        }
        public bool Invoice_Random
        {
            set { blInvoice_Random = value; }
            get { return blInvoice_Random; }
        }
        public bool Customer_Random
        {
            set { blCustomer_Random = value; }
            get { return blCustomer_Random; }
        }
        public bool Email_Paid_Invoices
        {
            set { blEmail_Paid_Invoices = value; }
            get { return blEmail_Paid_Invoices; }
        }
        public bool Email_Unpaid_Invoices
        {
            set { blEmail_Unpaid_Invoices = value; }
            get { return blEmail_Unpaid_Invoices; }
        }
        public bool Auto_Charge_Cards
        {
            set { blAuto_Charge_Cards = value; }
            get { return blAuto_Charge_Cards; }
        }
        public string Invoice_Note
        {
            set { strInvoice_Note = value; }
            get { return strInvoice_Note; }
        }
        public string Tax_Text 
        {
            set { strTax_Text = value; }
            get { return strTax_Text; }
        }
        public string Invoice_Prefix
        {
            set { strInvoice_Prefix = value; }
            get { return strInvoice_Prefix; }
        }
        public string Customer_Prefix
        {
            set { strCustomer_Prefix = value; }
            get { return strCustomer_Prefix; }
        }
        public string Invoice_Font
        {
            set { strInvoice_Font = value; }
            get { return strInvoice_Font; }
        }
        public bool Invoice_CC_Email
        {
            set { blInvoice_CC_Email = value; }
            get { return blInvoice_CC_Email; }
        }
        public bool Invoice_Payment_Print
        {
            set { blInvoice_Payment_Print = value; }
            get { return blInvoice_Payment_Print; }
        }
        public string Date_Mask
        {
            set { strDate_Mask = value; }
            get { return strDate_Mask; }
        }
        public string CC_Partner
        {
            set { strCC_Partner = value; }
            get { return strCC_Partner; }
        }
        public string Invoice_Mode
        {
            set { strInvoice_Mode = value; }
            get { return strInvoice_Mode; }
        }
        public string Email_Type
        {
            set { strEmail_Type = value; }
            get { return strEmail_Type; }
        }
        public string Email_Type_No_Prompt
        {
            set { strEmail_Type_No_Prompt = value; }
            get { return strEmail_Type_No_Prompt; }
        }
        public string Invoice_Text_Banner
        {
            set { strInvoice_Text_Banner = value; }
            get { return strInvoice_Text_Banner; }
        }
        public bool Inc_Name
        {
            set { blInc_Name = value; }
            get { return blInc_Name; }
        }
        public bool Inc_Address
        {
            set { blInc_Address = value; }
            get { return blInc_Address; }
        }
        public bool Inc_Contact
        {
            set { blInc_Contact = value; }
            get { return blInc_Contact; }
        }
        public bool Inc_Webpage
        {
            set { blInc_Webpage = value; }
            get { return blInc_Webpage; }
        }
        public bool Inc_Email
        {
            set { blInc_Email = value; }
            get { return blInc_Email; }
        }
        public bool Inc_Phone
        {
            set { blInc_Phone = value; }
            get { return blInc_Phone; }
        }
        public bool Inc_Fax
        {
            set { blInc_Fax = value; }
            get { return blInc_Fax; }
        }
        public bool Invoice_Save_Customer
        {
            set { blInvoice_Save_Customer = value; }
            get { return blInvoice_Save_Customer; }
        }
        public double Tax_Rate2
        {
            set { dblTax_Rate2 = value; }
            get { return dblTax_Rate2; }
        }
        public string Tax_Text2
        {
            set { strTax_Text2 = value; }
            get { return strTax_Text2; }
        }
        public bool Always_Show_Tax2
        {
            set { blAlways_Show_Tax2 = value; }
            get { return blAlways_Show_Tax2; }
        }
        public bool Apply_Tax2_Tax1
        {
            set { blApply_Tax2_Tax1 = value; }
            get { return blApply_Tax2_Tax1; }
        }
        public bool Tax_shipping
        {
            set { blTax_shipping = value; }
            get { return blTax_shipping; }
        }
        public string Default_Invoice_Template 
        {
            set { strDefault_Invoice_Template = value; }
            get { return strDefault_Invoice_Template; }
        }
        public string Default_Payment_Type 
        {
            set { strDefault_Payment_Type = value; }
            get { return strDefault_Payment_Type; }
        }
        /// <summary>
        /// Inside this class the simple name Encoding refers to this string property, not to
        /// System.Text.Encoding, so code here that needs the encoding type must write the namespace
        /// out in full.
        /// </summary>
        public string Encoding
        {
            set { strEncoding = value; }
            get { return strEncoding; }
        }
        public string Default_Payment_terms
        {
            set { strDefault_Payment_terms = value; }
            get { return strDefault_Payment_terms; }
        }
        public string SMTP_Auth_Type
        {
            set { strSMTP_Auth_Type = value; }
            get { return strSMTP_Auth_Type; }
        }
        public string Invoice_Title
        {
            set { strInvoice_Title = value; }
            get { return strInvoice_Title; }
        }
        public string BillTo_Format
        {
            set { strBillTo_Format = value; }
            get { return strBillTo_Format; }
        }
        public string ShipTo_Format
        {
            set { strShipTo_Format = value; }
            get { return strShipTo_Format; }
        }
        public string Currency_Symbol
        {
            set { strCurrency_Symbol = value; }
            get { return strCurrency_Symbol; }
        }
        /// <summary>
        /// Any decimal is accepted. It is sent with SetParameterDecimal, so the value is passed
        /// without formatting it as text.
        /// </summary>
        public decimal Default_Ship_Rate
        {
            set { decDefault_Ship_Rate = value; }
            get { return decDefault_Ship_Rate; }
        }
        public string Default_Ship_Option
        {
            set { strDefault_Ship_Option = value; }
            get { return strDefault_Ship_Option; }
        }
        public string SKU_Header
        {
            set { strSKU_Header = value; }
            get { return strSKU_Header; }
        }
        public string Description_Header
        {
            set { strDescription_Header = value; }
            get { return strDescription_Header; }
        }
        public string Quantity_Header
        {
            set { strQuantity_Header = value; }
            get { return strQuantity_Header; }
        }
        public string Price_Header
        {
            set { strPrice_Header = value; }
            get { return strPrice_Header; }
        }
        public string Total_Header
        {
            set { strTotal_Header = value; }
            get { return strTotal_Header; }
        }
        public string Invoice_Text_Banner2
        {
            set { strInvoice_Text_Banner2 = value; }
            get { return strInvoice_Text_Banner2; }
        }
        public string Return_Receipt
        {
            set { strReturn_Receipt = value; }
            get { return strReturn_Receipt; }
        }
        public bool Email_Format_Text
        {
            set { blEmail_Format_Text = value; }
            get { return blEmail_Format_Text; }
        }
        public bool Email_Format_Embedded
        {
            set { blEmail_Format_Embedded = value; }
            get { return blEmail_Format_Embedded; }
        }
        public bool Email_Format_PDF
        {
            set { blEmail_Format_PDF = value; }
            get { return blEmail_Format_PDF; }
        }
        public bool Email_Format_Image
        {
            set { blEmail_Format_Image = value; }
            get { return blEmail_Format_Image; }
        }
        public string Ttitle2
        {
            set { strTtitle2 = value; }
            get { return strTtitle2; }
        }
        public bool Link_Addresses
        {
            set { blLink_Addresses = value; }
            get { return blLink_Addresses; }
        }
        public bool Cust_Default_Paper_Invoice
        {
            set { blCust_Default_Paper_Invoice = value; }
            get { return blCust_Default_Paper_Invoice; }
        }
        public bool Cust_Default_Email_Invoice
        {
            set { blCust_Default_Email_Invoice = value; }
            get { return blCust_Default_Email_Invoice; }
        }
        public bool Cust_Default_mailing_List
        {
            set { blCust_Default_mailing_List = value; }
            get { return blCust_Default_mailing_List; }
        }
        public bool Cust_Default_Always_Penalize
        {
            set { blCust_Default_Always_Penalize = value; }
            get { return blCust_Default_Always_Penalize; }
        }
        public bool Cust_Default_Always_Forward
        {
            set { blCust_Default_Always_Forward = value; }
            get { return blCust_Default_Always_Forward; }
        }
        public string Default_Country
        {
            set { strDefault_Country = value; }
            get { return strDefault_Country; }
        }
        public bool Save_State_List
        {
            set { blSave_State_List = value; }
            get { return blSave_State_List; }
        }
        public bool Always_Display_ShipTo
        {
            set { blAlways_Display_ShipTo = value; }
            get { return blAlways_Display_ShipTo; }
        }
        public bool Disable_Product_Combo
        {
            set { blDisable_Product_Combo = value; }
            get { return blDisable_Product_Combo; }
        }
        public string Product_Combo_Sort
        {
            set { strProduct_Combo_Sort = value; }
            get { return strProduct_Combo_Sort; }
        }
        public bool SMTP_SSL
        {
            set { blSMTP_SSL = value; }
            get { return blSMTP_SSL; }
        }
        public string SMTP_Preset
        {
            set { strSMTP_Preset = value; }
            get { return strSMTP_Preset; }
        }
        public bool Email_Custom_Server
        {
            set { blEmail_Custom_Server = value; }
            get { return blEmail_Custom_Server; }
        }
        public bool Email_CC_Myself
        {
            set { blEmail_CC_Myself = value; }
            get { return blEmail_CC_Myself; }
        }
        public string Account_Num_Header
        {
            set { strAccount_Num_Header = value; }
            get { return strAccount_Num_Header; }
        }
        public string Date_Header
        {
            set { strDate_Header = value; }
            get { return strDate_Header; }
        }
        public string Due_Date_Header
        {
            set { strDue_Date_Header = value; }
            get { return strDue_Date_Header; }
        }
        public string BillTo_Header
        {
            set { strBillTo_Header = value; }
            get { return strBillTo_Header; }
        }
        public string ShipTo_Header
        {
            set { strShipTo_Header = value; }
            get { return strShipTo_Header; }
        }
        public string Subtotal_Header
        {
            set { strSubtotal_Header = value; }
            get { return strSubtotal_Header; }
        }
        public string Invoice_Total_Header
        {
            set { strInvoice_Total_Header = value; }
            get { return strInvoice_Total_Header; }
        }
        public string Payments_Header
        {
            set { strPayments_Header = value; }
            get { return strPayments_Header; }
        }
        public string Balance_Header
        {
            set { strBalance_Header = value; }
            get { return strBalance_Header; }
        }
        public string PO_Header
        {
            set { strPO_Header = value; }
            get { return strPO_Header; }
        }
        public string Sales_Rep_Header
        {
            set { strSales_Rep_Header = value; }
            get { return strSales_Rep_Header; }
        }
        public string Invoice_Num_Header
        {
            set { strInvoice_Num_Header = value; }
            get { return strInvoice_Num_Header; }
        }
        public string Terms_Header
        {
            set { strTerms_Header = value; }
            get { return strTerms_Header; }
        }
        public string Past_Due_Header
        {
            set { strPast_Due_Header = value; }
            get { return strPast_Due_Header; }
        }
        public string Shipping_Header
        {
            set { strShipping_Header = value; }
            get { return strShipping_Header; }
        }
        public bool Default_Tax_Exempt
        {
            set { blDefault_Tax_Exempt = value; }
            get { return blDefault_Tax_Exempt; }
        }
        public bool Use_CRAM
        {
            set { blUse_CRAM = value; }
            get { return blUse_CRAM; }
        }
        /// <summary>
        /// Assigning "" here is the only way to store an empty statement detail that also survives
        /// the next load, because the load check for this column skips only two single quotes.
        /// </summary>
        public string Statement_detail
        {
            set { strStatement_detail = value; }
            get { return strStatement_detail; }
        }
        public string Invoice_Printer
        {
            set { strInvoice_Printer = value; }
            get { return strInvoice_Printer; }
        }
        public string Statement_Printer
        {
            set { strStatement_Printer = value; }
            get { return strStatement_Printer; }
        }
        public string Statement_Email_From
        {
            set { strStatement_Email_From = value; }
            get { return strStatement_Email_From; }
        }
        public string Statement_Email_Subject
        {
            set { strStatement_Email_Subject = value; }
            get { return strStatement_Email_Subject; }
        }
        public string Statement_Email_Body
        {
            set { strStatement_Email_Body = value; }
            get { return strStatement_Email_Body; }
        }
        /// <summary>
        /// The setter allows any Int64. The grace value must still fit Int32 for UpdateSettings to
        /// finish.
        /// </summary>
        public Int64 Past_Due_Grace
        {
            set { lngPast_Due_Grace = value; }
            get { return lngPast_Due_Grace; }
        }
        public bool Tax_Shipping_Tax2
        {
            set { blTax_Shipping_Tax2 = value; }
            get { return blTax_Shipping_Tax2; }
        }
        public bool Use_Taxable_Total
        {
            set { blUse_Taxable_Total = value; }
            get { return blUse_Taxable_Total; }
        }
        public bool Product_Tax_1_Default
        {
            set { blProduct_Tax_1_Default = value; }
            get { return blProduct_Tax_1_Default; }
        }
        public bool Product_Tax_2_Default
        {
            set { blProduct_Tax_2_Default = value; }
            get { return blProduct_Tax_2_Default; }
        }
        public bool Unpaid_Statements
        {
            set { blUnpaid_Statements = value; }
            get { return blUnpaid_Statements; }
        }
        public bool Print_Due_Dates
        {
            set { blPrint_Due_Dates = value; }
            get { return blPrint_Due_Dates; }
        }
        public bool No_Credit_Use
        {
            set { blNo_Credit_Use = value; }
            get { return blNo_Credit_Use; }
        }
        public string Default_Quote_Note
        {
            set { strDefault_Quote_Note = value; }
            get { return strDefault_Quote_Note; }
        }
        public string Default_Quote_Template
        {
            set { strDefault_Quote_Template = value; }
            get { return strDefault_Quote_Template; }
        }
        /// <summary>
        /// Any Int64 can be set here. The range check happens only when UpdateSettings converts it,
        /// so an oversized value is found at save time, not here.
        /// </summary>
        public Int64 Next_Quote_Number 
        {
            set { lngNext_Quote_Number = value; }
            get { return lngNext_Quote_Number; }
        }
        public string Quote_Prefix
        {
            set { strQuote_Prefix = value; }
            get { return strQuote_Prefix; }
        }
        public bool Quote_Random
        {
            set { blQuote_Random = value; }
            get { return blQuote_Random; }
        }
        public bool Customer_Sync
        {
            set { blCustomer_Sync = value; }
            get { return blCustomer_Sync; }
        }
        public string Quote_Printer
        {
            set { strQuote_Printer = value; }
            get { return strQuote_Printer; }
        }
        public string Quote_Email_From
        {
            set { strQuote_Email_From = value; }
            get { return strQuote_Email_From; }
        }
        public string Quote_Email_Subject
        {
            set { strQuote_Email_Subject = value; }
            get { return strQuote_Email_Subject; }
        }
        public string Quote_Email_Body
        {
            set { strQuote_Email_Body = value; }
            get { return strQuote_Email_Body; }
        }
        public string Quote_Account_Num_Header
        {
            set { strQuote_Account_Num_Header = value; }
            get { return strQuote_Account_Num_Header; }
        }
        public string Quote_Date_Header
        {
            set { strQuote_Date_Header = value; }
            get { return strQuote_Date_Header; }
        }
        public string Quote_Subtotal_Header
        {
            set { strQuote_Subtotal_Header = value; }
            get { return strQuote_Subtotal_Header; }
        }
        public string Quote_Total_Header
        {
            set { strQuote_Total_Header = value; }
            get { return strQuote_Total_Header; }
        }
        public string Quote_Num_Header
        {
            set { strQuote_Num_Header = value; }
            get { return strQuote_Num_Header; }
        }
        public string Quote_Quantity_Header
        {
            set { strQuote_Quantity_Header = value; }
            get { return strQuote_Quantity_Header; }
        }
        public string Quote_SKU_Header
        {
            set { strQuote_SKU_Header = value; }
            get { return strQuote_SKU_Header; }
        }
        public string Quote_Description_Header
        {
            set { strQuote_Description_Header = value; }
            get { return strQuote_Description_Header; }
        }
        public string Quote_Price_Header
        {
            set { strQuote_Price_Header = value; }
            get { return strQuote_Price_Header; }
        }
        public string Quote_Line_Total_Header
        {
            set { strQuote_Line_Total_Header = value; }
            get { return strQuote_Line_Total_Header; }
        }
        public string Quote_Title
        {
            set { strQuote_Title = value; }
            get { return strQuote_Title; }
        }
        public string Quote_Footer
        {
            set { strQuote_Footer = value; }
            get { return strQuote_Footer; }
        }
        public string Quote_Valid_Until_Header
        {
            set { strQuote_Valid_Until_Header = value; }
            get { return strQuote_Valid_Until_Header; }
        }
        public bool Quote_Show_Valid_Date
        {
            set { blQuote_Show_Valid_Date = value; }
            get { return blQuote_Show_Valid_Date; }
        }
        public bool Print_Valid_Until
        {
            set { blPrint_Valid_Until = value; }
            get { return blPrint_Valid_Until; }
        }
        public string Late_Fee_Type
        {
            set { strLate_Fee_Type = value; }
            get { return strLate_Fee_Type; }
        }
        public string Late_Fee_SKU
        {
            set { strLate_Fee_SKU = value; }
            get { return strLate_Fee_SKU; }
        }
        public string Late_Fee_Name
        {
            set { strLate_Fee_Name = value; }
            get { return strLate_Fee_Name; }
        }
        public string Late_Fee_Desc
        {
            set { strLate_Fee_Desc = value; }
            get { return strLate_Fee_Desc; }
        }
        /// <summary>
        /// A string, not a number. Callers that need an amount must parse it themselves, and
        /// whatever text is set is saved unchanged.
        /// </summary>
        public string Late_Fee_Value 
        {
            set { strLate_Fee_Value = value; }
            get { return strLate_Fee_Value; }
        }
        public bool Late_Fee_Taxable1
        {
            set { blLate_Fee_Taxable1 = value; }
            get { return blLate_Fee_Taxable1; }
        }
        public bool Late_Fee_Taxable2
        {
            set { blLate_Fee_Taxable2 = value; }
            get { return blLate_Fee_Taxable2; }
        }
        public string Late_Fee_From
        {
            set { strLate_Fee_From = value; }
            get { return strLate_Fee_From; }
        }
        public string Late_Fee_To
        {
            set { strLate_Fee_To = value; }
            get { return strLate_Fee_To; }
        }
        public bool Late_Fee_Apply_Multiple
        {
            set { blLate_Fee_Apply_Multiple = value; }
            get { return blLate_Fee_Apply_Multiple; }
        }
        public string Late_Fee_Memo_Item
        {
            set { strLate_Fee_Memo_Item = value; }
            get { return strLate_Fee_Memo_Item; }
        }
        public string Envelope_Printer
        {
            set { strEnvelope_Printer = value; }
            get { return strEnvelope_Printer; }
        }
        public string Envelope_Address
        {
            set { strEnvelope_Address = value; }
            get { return strEnvelope_Address; }
        }
        public bool Invoice_Payment_Email
        {
            set { blInvoice_Payment_Email = value; }
            get { return blInvoice_Payment_Email; }
        }
        public string Envelope_Return_Address
        {
            set { strEnvelope_Return_Address = value; }
            get { return strEnvelope_Return_Address; }
        }
        public string Bin_location_Header
        {
            set { strBin_location_Header = value; }
            get { return strBin_location_Header; }
        }
        public bool Paid_Statements
        {
            set { blPaid_Statements = value; }
            get { return blPaid_Statements; }
        }
        /// <summary>
        /// Held as Int64 but narrowed to Int32 on save. A value such as 2 round-trips unchanged.
        /// </summary>
        public Int64 Round_Setting
        {
            set { lngRound_Setting = value; }
            get { return lngRound_Setting; }
        }
        public bool Confirm_Exit
        {
            set { blConfirm_Exit = value; }
            get { return blConfirm_Exit; }
        }
        public Int64 Next_Invoice_Number
        {
            set { lngNext_Invoice_Number = value; }
            get { return lngNext_Invoice_Number; }
        }
        public Int64 Next_Customer_Number
        {
            set { lngNext_Customer_Number = value; }
            get { return lngNext_Customer_Number; }
        }
        /// <summary>
        /// The mark-up bound setters are independent. Setting ProductMarkUp1Low above
        /// ProductMarkUp1High is accepted and saved as given.
        /// </summary>
        public decimal ProductMarkUp1Low
        {
            set { decProductMarkUp1Low = value; }
            get { return decProductMarkUp1Low; }
        }
        public decimal ProductMarkUp1High
        {
            set { decProductMarkUp1High = value; }
            get { return decProductMarkUp1High; }
        }
        public decimal ProductMarkUp1Percent
        {
            set { decProductMarkUp1Percent = value; }
            get { return decProductMarkUp1Percent; }
        }
        public decimal ProductMarkUp2Low
        {
            set { decProductMarkUp2Low = value; }
            get { return decProductMarkUp2Low; }
        }
        public decimal ProductMarkUp2High
        {
            set { decProductMarkUp2High = value; }
            get { return decProductMarkUp2High; }
        }
        public decimal ProductMarkUp2Percent
        {
            set { decProductMarkUp2Percent = value; }
            get { return decProductMarkUp2Percent; }
        }
        public decimal ProductMarkUp3Low
        {
            set { decProductMarkUp3Low = value; }
            get { return decProductMarkUp3Low; }
        }
        public decimal ProductMarkUp3High
        {
            set { decProductMarkUp3High = value; }
            get { return decProductMarkUp3High; }
        }
        public decimal ProductMarkUp3Percent
        {
            set { decProductMarkUp3Percent = value; }
            get { return decProductMarkUp3Percent; }
        }
        public decimal ProductMarkUp4Low
        {
            set { decProductMarkUp4Low = value; }
            get { return decProductMarkUp4Low; }
        }
        public decimal ProductMarkUp4High
        {
            set { decProductMarkUp4High = value; }
            get { return decProductMarkUp4High; }
        }
        public decimal ProductMarkUp4Percent
        {
            set { decProductMarkUp4Percent = value; }
            get { return decProductMarkUp4Percent; }
        }
        public decimal ProductMarkUp5Low
        {
            set { decProductMarkUp5Low = value; }
            get { return decProductMarkUp5Low; }
        }
        public decimal ProductMarkUp5High
        {
            set { decProductMarkUp5High = value; }
            get { return decProductMarkUp5High; }
        }
        public decimal ProductMarkUp5Percent
        {
            set { decProductMarkUp5Percent = value; }
            get { return decProductMarkUp5Percent; }
        }
        /// <summary>
        /// Setting "" here and saving stores an empty value. On the next load into a fresh instance
        /// the empty column is skipped, so this property reads "Retail" again.
        /// </summary>
        public string ProductDiscCalcFrom
        {
            set { strProductDiscCalcFrom = value; }
            get { return strProductDiscCalcFrom; }
        }
        public string ProductDiscUpDown
        {
            set { strProductDiscUpDown = value; }
            get { return strProductDiscUpDown; }
        }
        /// <summary>
        /// The discount levels are decimals with defaults 10, 15 and 25. Setting one does not
        /// adjust the others or check their order.
        /// </summary>
        public decimal ProductDiscB
        {
            set { decProductDiscB = value; }
            get { return decProductDiscB; }
        }
        public decimal ProductDiscC
        {
            set { decProductDiscC = value; }
            get { return decProductDiscC; }
        }
        public decimal ProductDiscD
        {
            set { decProductDiscD = value; }
            get { return decProductDiscD; }
        }
        public string PO_Prefix
        {
            set { strPO_Prefix = value; }
            get { return strPO_Prefix; }
        }
        /// <summary>
        /// Any Int64 is accepted, but the save narrows it to Int32 like the other counters.
        /// </summary>
        public Int64 Next_PO_Number
        {
            set { lngNext_PO_Number = value; }
            get { return lngNext_PO_Number; }
        }
        #endregion

        #region Methods
        /// <summary>
        /// Loads settings from the stored procedure into the fields. It reads only row 0. When
        /// there are no rows, every field keeps its current value and no error is set. Each column
        /// is indexed by name, so a column missing from the procedure's result throws
        /// ArgumentException. A non-empty value that cannot be converted throws FormatException
        /// partway through, which leaves the earlier fields updated and the later ones unchanged.
        /// </summary>
        public void SelectSettings()
        {
            // The procedure takes no parameters and is passed as the SQL text, so the call string
            // is just its name.
            string strSQL = "sp_Settings_Select_All";

            // A new csGlobal is built on each call, and only its Conn value is read, to point
            // csData at the database.
            GarnoNex.csGlobal csG = new GarnoNex.csGlobal();
            // A fresh csData per call keeps the DataOut and ErrorReturn of one load out of the
            // next.
            PCData.csData csD = new PCData.csData();
            // Stays null when the result has no rows, in which case no column is read.
            DataRow dr = null;

            // setup the search parmeters
            csD.ConnVistaDB = csG.Conn;
            csD.SQL = strSQL;

            // run the search
            csD.FillDataTableVistaDB();
            // The fields are touched only when the data layer reports no error. On failure, the
            // existing values stay as they were.
            if (csD.ErrorReturn == "")
            {
                // setup the data
                dtDataOut = csD.DataOut;
                // An empty result is treated as "nothing to load", not as an error.
                if (dtDataOut.Rows.Count > 0)
                {
                    // Rows after the first are ignored by the field mapping but stay in dtDataOut,
                    // where DataOut exposes them.
                    dr = dtDataOut.Rows[0];
                    // A DBNull column gives "" from ToString(), so null and empty columns both
                    // keep the field's existing value or default. As a result, a setting cannot be
                    // cleared to empty by load alone.
                    if (dr["Company_Name"].ToString() != "") { Company_Name = dr["Company_Name"].ToString(); }
                    // Each line reads its column twice, once for the empty check and once for the
                    // value. Nothing changes the row between the two reads, so the result is the
                    // same as reading once.
                    if (dr["Company_Address1"].ToString() != "") { Company_Address1 = dr["Company_Address1"].ToString(); }
                    if (dr["Company_Address2"].ToString() != "") { Company_Address2 = dr["Company_Address2"].ToString(); }
                    if (dr["Company_City"].ToString() != "") { Company_City = dr["Company_City"].ToString(); }
                    if (dr["Company_State"].ToString() != "") { Company_State = dr["Company_State"].ToString(); }
                    // Loaded independently of Company_State. Either can be filled while the other
                    // is empty.
                    if (dr["Company_State_Other"].ToString() != "") { Company_State_Other = dr["Company_State_Other"].ToString(); }
                    if (dr["Company_Zip"].ToString() != "") { Company_Zip = dr["Company_Zip"].ToString(); }
                    if (dr["Company_Country"].ToString() != "") { Company_Country = dr["Company_Country"].ToString(); }
                    if (dr["Company_Phone"].ToString() != "") { Company_Phone = dr["Company_Phone"].ToString(); }
                    if (dr["Company_Fax"].ToString() != "") { Company_Fax = dr["Company_Fax"].ToString(); }
                    if (dr["Company_Email"].ToString() != "") { Company_Email = dr["Company_Email"].ToString(); }
                    if (dr["Company_Website"].ToString() != "") { Company_Website = dr["Company_Website"].ToString(); }
                    if (dr["Contact_Name"].ToString() != "") { Contact_Name = dr["Contact_Name"].ToString(); }
                    if (dr["Invoice_Banner"].ToString() != "") { Invoice_Banner = dr["Invoice_Banner"].ToString(); }
                    if (dr["C_Search_Field"].ToString() != "") { C_Search_Field = dr["C_Search_Field"].ToString(); }
                    if (dr["C_Search_Type"].ToString() != "") { C_Search_Type = dr["C_Search_Type"].ToString(); }
                    if (dr["I_Search_Field"].ToString() != "") { I_Search_Field = dr["I_Search_Field"].ToString(); }
                    if (dr["I_Search_Type"].ToString() != "") { I_Search_Type = dr["I_Search_Type"].ToString(); }
                    if (dr["P_Search_Field"].ToString() != "") { P_Search_Field = dr["P_Search_Field"].ToString(); }
                    if (dr["P_Search_Type"].ToString() != "") { P_Search_Type = dr["P_Search_Type"].ToString(); }
                    if (dr["Q_Search_Field"].ToString() != "") { Q_Search_Field = dr["Q_Search_Field"].ToString(); }
                    if (dr["Q_Search_Type"].ToString() != "") { Q_Search_Type = dr["Q_Search_Type"].ToString(); }
                    if (dr["Invoice_Email_Subject"].ToString() != "") { Invoice_Email_Subject = dr["Invoice_Email_Subject"].ToString(); }
                    if (dr["Invoice_Email_From"].ToString() != "") { Invoice_Email_From = dr["Invoice_Email_From"].ToString(); }
                    if (dr["Invoice_Email_Server"].ToString() != "") { Invoice_Email_Server = dr["Invoice_Email_Server"].ToString(); }
                    // Integer columns go through their string form. A non-numeric stored value
                    // throws instead of defaulting.
                    if (dr["Invoice_Email_Port"].ToString() != "") { Invoice_Email_Port = Convert.ToInt32(dr["Invoice_Email_Port"].ToString()); }
                    // Parsed as Int64, so a stored 3,000,000,000 loads without error here. The
                    // same value later makes UpdateSettings throw OverflowException before
                    // anything is saved.
                    if (dr["Max_Customer_Number"].ToString() != "") { Max_Customer_Number = Convert.ToInt64(dr["Max_Customer_Number"].ToString()); }
                    if (dr["Max_Invoice_Number"].ToString() != "") { Max_Invoice_Number = Convert.ToInt64(dr["Max_Invoice_Number"].ToString()); }
                    if (dr["Payment_Processor"].ToString() != "") { Payment_Processor = dr["Payment_Processor"].ToString(); }
                    if (dr["CC_Username"].ToString() != "") { CC_Username = dr["CC_Username"].ToString(); }
                    if (dr["CC_Password"].ToString() != "") { CC_Password = dr["CC_Password"].ToString(); }
                    if (dr["CC_Email"].ToString() != "") { CC_Email = dr["CC_Email"].ToString(); }
                    if (dr["CC_AVS_Match"].ToString() != "") { CC_AVS_Match = dr["CC_AVS_Match"].ToString(); }
                    if (dr["CC_CVV2_Match"].ToString() != "") { CC_CVV2_Match = dr["CC_CVV2_Match"].ToString(); }
                    // Copied as text, so a bit column arrives here as the string "True" or "False"
                    // rather than as a bool.
                    if (dr["CC_Auto_Void_Mismatch"].ToString() != "") { CC_Auto_Void_Mismatch = dr["CC_Auto_Void_Mismatch"].ToString(); }
                    if (dr["Tax_Rate"].ToString() != "") { Tax_Rate = Convert.ToDouble(dr["Tax_Rate"].ToString()); }
                    if (dr["Invoice_Email_Body"].ToString() != "") { Invoice_Email_Body = dr["Invoice_Email_Body"].ToString(); }
                    // Convert.ToBoolean on a string accepts only "True" or "False", ignoring case.
                    // A bit column's ToString() gives exactly that, but a stored "1" or "0" text
                    // would throw FormatException.
                    if (dr["Text_Invoice"].ToString() != "") { Text_Invoice = Convert.ToBoolean(dr["Text_Invoice"].ToString()); }
                    if (dr["Invoice_Footer"].ToString() != "") { Invoice_Footer = dr["Invoice_Footer"].ToString(); }
                    if (dr["Email_Username"].ToString() != "") { Email_Username = dr["Email_Username"].ToString(); }
                    if (dr["Email_Password"].ToString() != "") { Email_Password = dr["Email_Password"].ToString(); }
                    // Like Text_Invoice, a DBNull flag gives "" and is skipped, so it keeps false
                    // on a fresh instance rather than failing the load.
                    if (dr["Check_Updates"].ToString() != "") { Check_Updates = Convert.ToBoolean(dr["Check_Updates"].ToString()); }
                    if (dr["Invoice_Random"].ToString() != "") { Invoice_Random = Convert.ToBoolean(dr["Invoice_Random"].ToString()); }
                    if (dr["Customer_Random"].ToString() != "") { Customer_Random = Convert.ToBoolean(dr["Customer_Random"].ToString()); }
                    if (dr["Email_Paid_Invoices"].ToString() != "") { Email_Paid_Invoices = Convert.ToBoolean(dr["Email_Paid_Invoices"].ToString()); }
                    if (dr["Email_Unpaid_Invoices"].ToString() != "") { Email_Unpaid_Invoices = Convert.ToBoolean(dr["Email_Unpaid_Invoices"].ToString()); }
                    if (dr["Auto_Charge_Cards"].ToString() != "") { Auto_Charge_Cards = Convert.ToBoolean(dr["Auto_Charge_Cards"].ToString()); }
                    if (dr["Invoice_Note"].ToString() != "") { Invoice_Note = dr["Invoice_Note"].ToString(); }
                    if (dr["Tax_Text"].ToString() != "") { Tax_Text = dr["Tax_Text"].ToString(); }
                    if (dr["Invoice_Prefix"].ToString() != "") { Invoice_Prefix = dr["Invoice_Prefix"].ToString(); }
                    if (dr["Customer_Prefix"].ToString() != "") { Customer_Prefix = dr["Customer_Prefix"].ToString(); }
                    if (dr["Invoice_Font"].ToString() != "") { Invoice_Font = dr["Invoice_Font"].ToString(); }
                    if (dr["Invoice_CC_Email"].ToString() != "") { Invoice_CC_Email = Convert.ToBoolean(dr["Invoice_CC_Email"].ToString()); }
                    if (dr["Invoice_Payment_Print"].ToString() != "") { Invoice_Payment_Print = Convert.ToBoolean(dr["Invoice_Payment_Print"].ToString()); }
                    if (dr["Date_Mask"].ToString() != "") { Date_Mask = dr["Date_Mask"].ToString(); }
                    if (dr["CC_Partner"].ToString() != "") { CC_Partner = dr["CC_Partner"].ToString(); }
                    if (dr["Invoice_Mode"].ToString() != "") { Invoice_Mode = dr["Invoice_Mode"].ToString(); }
                    if (dr["Email_Type"].ToString() != "") { Email_Type = dr["Email_Type"].ToString(); }
                    if (dr["Email_Type_No_Prompt"].ToString() != "") { Email_Type_No_Prompt = dr["Email_Type_No_Prompt"].ToString(); }
                    if (dr["Invoice_Text_Banner"].ToString() != "") { Invoice_Text_Banner = dr["Invoice_Text_Banner"].ToString(); }
                    // A stored false replaces a true already in the field, because "False" is
                    // non-empty. Only null or empty text leaves a flag alone.
                    if (dr["Inc_Name"].ToString() != "") { Inc_Name = Convert.ToBoolean(dr["Inc_Name"].ToString()); }
                    if (dr["Inc_Address"].ToString() != "") { Inc_Address = Convert.ToBoolean(dr["Inc_Address"].ToString()); }
                    if (dr["Inc_Contact"].ToString() != "") { Inc_Contact = Convert.ToBoolean(dr["Inc_Contact"].ToString()); }
                    if (dr["Inc_Webpage"].ToString() != "") { Inc_Webpage = Convert.ToBoolean(dr["Inc_Webpage"].ToString()); }
                    if (dr["Inc_Email"].ToString() != "") { Inc_Email = Convert.ToBoolean(dr["Inc_Email"].ToString()); }
                    if (dr["Inc_Phone"].ToString() != "") { Inc_Phone = Convert.ToBoolean(dr["Inc_Phone"].ToString()); }
                    if (dr["Inc_Fax"].ToString() != "") { Inc_Fax = Convert.ToBoolean(dr["Inc_Fax"].ToString()); }
                    if (dr["Invoice_Save_Customer"].ToString() != "") { Invoice_Save_Customer = Convert.ToBoolean(dr["Invoice_Save_Customer"].ToString()); }
                    // Parsed in the current culture like Tax_Rate. A non-numeric text throws
                    // FormatException and stops the load at this column.
                    if (dr["Tax_Rate2"].ToString() != "") { Tax_Rate2 = Convert.ToDouble(dr["Tax_Rate2"].ToString()); }
                    if (dr["Tax_Text2"].ToString() != "") { Tax_Text2 = dr["Tax_Text2"].ToString(); }
                    if (dr["Always_Show_Tax2"].ToString() != "") { Always_Show_Tax2 = Convert.ToBoolean(dr["Always_Show_Tax2"].ToString()); }
                    if (dr["Apply_Tax2_Tax1"].ToString() != "") { Apply_Tax2_Tax1 = Convert.ToBoolean(dr["Apply_Tax2_Tax1"].ToString()); }
                    if (dr["Tax_shipping"].ToString() != "") { Tax_shipping = Convert.ToBoolean(dr["Tax_shipping"].ToString()); }
                    if (dr["Default_Invoice_Template"].ToString() != "") { Default_Invoice_Template = dr["Default_Invoice_Template"].ToString(); }
                    if (dr["Default_Payment_Type"].ToString() != "") { Default_Payment_Type = dr["Default_Payment_Type"].ToString(); }
                    // The left-hand Encoding here is this class's string property, so the column
                    // text is stored as-is.
                    if (dr["Encoding"].ToString() != "") { Encoding = dr["Encoding"].ToString(); }
                    if (dr["Default_Payment_terms"].ToString() != "") { Default_Payment_terms = dr["Default_Payment_terms"].ToString(); }
                    if (dr["SMTP_Auth_Type"].ToString() != "") { SMTP_Auth_Type = dr["SMTP_Auth_Type"].ToString(); }
                    if (dr["Invoice_Title"].ToString() != "") { Invoice_Title = dr["Invoice_Title"].ToString(); }
                    if (dr["BillTo_Format"].ToString() != "") { BillTo_Format = dr["BillTo_Format"].ToString(); }
                    if (dr["ShipTo_Format"].ToString() != "") { ShipTo_Format = dr["ShipTo_Format"].ToString(); }
                    if (dr["Currency_Symbol"].ToString() != "") { Currency_Symbol = dr["Currency_Symbol"].ToString(); }
                    // This column is converted from the boxed value itself rather than from its
                    // string, so a numeric column type is used directly without string parsing.
                    if (dr["Default_Ship_Rate"].ToString() != "") { Default_Ship_Rate = Convert.ToDecimal(dr["Default_Ship_Rate"]); }
                    if (dr["Default_Ship_Option"].ToString() != "") { Default_Ship_Option = dr["Default_Ship_Option"].ToString(); }
                    if (dr["SKU_Header"].ToString() != "") { SKU_Header = dr["SKU_Header"].ToString(); }
                    if (dr["Description_Header"].ToString() != "") { Description_Header = dr["Description_Header"].ToString(); }
                    if (dr["Quantity_Header"].ToString() != "") { Quantity_Header = dr["Quantity_Header"].ToString(); }
                    if (dr["Price_Header"].ToString() != "") { Price_Header = dr["Price_Header"].ToString(); }
                    if (dr["Total_Header"].ToString() != "") { Total_Header = dr["Total_Header"].ToString(); }
                    if (dr["Invoice_Text_Banner2"].ToString() != "") { Invoice_Text_Banner2 = dr["Invoice_Text_Banner2"].ToString(); }
                    if (dr["Return_Receipt"].ToString() != "") { Return_Receipt = dr["Return_Receipt"].ToString(); }
                    // The four format flags are read one by one. Any combination of true and false
                    // in the row is kept as given.
                    if (dr["Email_Format_Text"].ToString() != "") { Email_Format_Text = Convert.ToBoolean(dr["Email_Format_Text"].ToString()); }
                    if (dr["Email_Format_Embedded"].ToString() != "") { Email_Format_Embedded = Convert.ToBoolean(dr["Email_Format_Embedded"].ToString()); }
                    if (dr["Email_Format_PDF"].ToString() != "") { Email_Format_PDF = Convert.ToBoolean(dr["Email_Format_PDF"].ToString()); }
                    if (dr["Email_Format_Image"].ToString() != "") { Email_Format_Image = Convert.ToBoolean(dr["Email_Format_Image"].ToString()); }
                    // Column name and property share the Ttitle2 spelling, which is also used for
                    // the save parameter.
                    if (dr["Ttitle2"].ToString() != "") { Ttitle2 = dr["Ttitle2"].ToString(); }
                    if (dr["Link_Addresses"].ToString() != "") { Link_Addresses = Convert.ToBoolean(dr["Link_Addresses"].ToString()); }
                    if (dr["Cust_Default_Paper_Invoice"].ToString() != "") { Cust_Default_Paper_Invoice = Convert.ToBoolean(dr["Cust_Default_Paper_Invoice"].ToString()); }
                    if (dr["Cust_Default_Email_Invoice"].ToString() != "") { Cust_Default_Email_Invoice = Convert.ToBoolean(dr["Cust_Default_Email_Invoice"].ToString()); }
                    if (dr["Cust_Default_mailing_List"].ToString() != "") { Cust_Default_mailing_List = Convert.ToBoolean(dr["Cust_Default_mailing_List"].ToString()); }
                    if (dr["Cust_Default_Always_Penalize"].ToString() != "") { Cust_Default_Always_Penalize = Convert.ToBoolean(dr["Cust_Default_Always_Penalize"].ToString()); }
                    if (dr["Cust_Default_Always_Forward"].ToString() != "") { Cust_Default_Always_Forward = Convert.ToBoolean(dr["Cust_Default_Always_Forward"].ToString()); }
                    if (dr["Default_Country"].ToString() != "") { Default_Country = dr["Default_Country"].ToString(); }
                    if (dr["Save_State_List"].ToString() != "") { Save_State_List = Convert.ToBoolean(dr["Save_State_List"].ToString()); }
                    if (dr["Always_Display_ShipTo"].ToString() != "") { Always_Display_ShipTo = Convert.ToBoolean(dr["Always_Display_ShipTo"].ToString()); }
                    if (dr["Disable_Product_Combo"].ToString() != "") { Disable_Product_Combo = Convert.ToBoolean(dr["Disable_Product_Combo"].ToString()); }
                    if (dr["Product_Combo_Sort"].ToString() != "") { Product_Combo_Sort = dr["Product_Combo_Sort"].ToString(); }
                    if (dr["SMTP_SSL"].ToString() != "") { SMTP_SSL = Convert.ToBoolean(dr["SMTP_SSL"].ToString()); }
                    if (dr["SMTP_Preset"].ToString() != "") { SMTP_Preset = dr["SMTP_Preset"].ToString(); }
                    if (dr["Email_Custom_Server"].ToString() != "") { Email_Custom_Server = Convert.ToBoolean(dr["Email_Custom_Server"].ToString()); }
                    if (dr["Email_CC_Myself"].ToString() != "") { Email_CC_Myself = Convert.ToBoolean(dr["Email_CC_Myself"].ToString()); }
                    if (dr["Account_Num_Header"].ToString() != "") { Account_Num_Header = dr["Account_Num_Header"].ToString(); }
                    if (dr["Date_Header"].ToString() != "") { Date_Header = dr["Date_Header"].ToString(); }
                    if (dr["Due_Date_Header"].ToString() != "") { Due_Date_Header = dr["Due_Date_Header"].ToString(); }
                    if (dr["BillTo_Header"].ToString() != "") { BillTo_Header = dr["BillTo_Header"].ToString(); }
                    if (dr["ShipTo_Header"].ToString() != "") { ShipTo_Header = dr["ShipTo_Header"].ToString(); }
                    if (dr["Subtotal_Header"].ToString() != "") { Subtotal_Header = dr["Subtotal_Header"].ToString(); }
                    if (dr["Invoice_Total_Header"].ToString() != "") { Invoice_Total_Header = dr["Invoice_Total_Header"].ToString(); }
                    if (dr["Payments_Header"].ToString() != "") { Payments_Header = dr["Payments_Header"].ToString(); }
                    if (dr["Balance_Header"].ToString() != "") { Balance_Header = dr["Balance_Header"].ToString(); }
                    if (dr["PO_Header"].ToString() != "") { PO_Header = dr["PO_Header"].ToString(); }
                    if (dr["Sales_Rep_Header"].ToString() != "") { Sales_Rep_Header = dr["Sales_Rep_Header"].ToString(); }
                    if (dr["Invoice_Num_Header"].ToString() != "") { Invoice_Num_Header = dr["Invoice_Num_Header"].ToString(); }
                    if (dr["Terms_Header"].ToString() != "") { Terms_Header = dr["Terms_Header"].ToString(); }
                    if (dr["Past_Due_Header"].ToString() != "") { Past_Due_Header = dr["Past_Due_Header"].ToString(); }
                    if (dr["Shipping_Header"].ToString() != "") { Shipping_Header = dr["Shipping_Header"].ToString(); }
                    if (dr["Default_Tax_Exempt"].ToString() != "") { Default_Tax_Exempt = Convert.ToBoolean(dr["Default_Tax_Exempt"].ToString()); }
                    // Use_CRAM is read like any other flag, so a bit column gives "True" or
                    // "False" to Convert.ToBoolean.
                    if (dr["Use_CRAM"].ToString() != "") { Use_CRAM = Convert.ToBoolean(dr["Use_CRAM"].ToString()); }
                    // The empty check here compares against a two-character string of quotes, so
                    // an empty column still overwrites Statement_detail with "".
                    if (dr["Statement_detail"].ToString() != "''") { Statement_detail = dr["Statement_detail"].ToString(); }
                    if (dr["Invoice_Printer"].ToString() != "") { Invoice_Printer = dr["Invoice_Printer"].ToString(); }
                    if (dr["Statement_Printer"].ToString() != "") { Statement_Printer = dr["Statement_Printer"].ToString(); }
                    if (dr["Statement_Email_From"].ToString() != "") { Statement_Email_From = dr["Statement_Email_From"].ToString(); }
                    if (dr["Statement_Email_Subject"].ToString() != "") { Statement_Email_Subject = dr["Statement_Email_Subject"].ToString(); }
                    if (dr["Statement_Email_Body"].ToString() != "") { Statement_Email_Body = dr["Statement_Email_Body"].ToString(); }
                    // Loaded as Int64, so a stored 30 becomes 30. A fractional text such as "30.5"
                    // throws FormatException and stops the load at this column.
                    if (dr["Past_Due_Grace"].ToString() != "") { Past_Due_Grace = Convert.ToInt64(dr["Past_Due_Grace"].ToString()); }
                    if (dr["Tax_Shipping_Tax2"].ToString() != "") { Tax_Shipping_Tax2 = Convert.ToBoolean(dr["Tax_Shipping_Tax2"].ToString()); }
                    if (dr["Use_Taxable_Total"].ToString() != "") { Use_Taxable_Total = Convert.ToBoolean(dr["Use_Taxable_Total"].ToString()); }
                    if (dr["Product_Tax_1_Default"].ToString() != "") { Product_Tax_1_Default = Convert.ToBoolean(dr["Product_Tax_1_Default"].ToString()); }
                    if (dr["Product_Tax_2_Default"].ToString() != "") { Product_Tax_2_Default = Convert.ToBoolean(dr["Product_Tax_2_Default"].ToString()); }
                    if (dr["Unpaid_Statements"].ToString() != "") { Unpaid_Statements = Convert.ToBoolean(dr["Unpaid_Statements"].ToString()); }
                    if (dr["Print_Due_Dates"].ToString() != "") { Print_Due_Dates = Convert.ToBoolean(dr["Print_Due_Dates"].ToString()); }
                    if (dr["No_Credit_Use"].ToString() != "") { No_Credit_Use = Convert.ToBoolean(dr["No_Credit_Use"].ToString()); }
                    if (dr["Default_Quote_Note"].ToString() != "") { Default_Quote_Note = dr["Default_Quote_Note"].ToString(); }
                    if (dr["Default_Quote_Template"].ToString() != "") { Default_Quote_Template = dr["Default_Quote_Template"].ToString(); }
                    // Parsed to Int64 without a range check here. The Int32 limit is enforced only
                    // when UpdateSettings converts it.
                    if (dr["Next_Quote_Number"].ToString() != "") { Next_Quote_Number = Convert.ToInt64(dr["Next_Quote_Number"].ToString()); }
                    if (dr["Quote_Prefix"].ToString() != "") { Quote_Prefix = dr["Quote_Prefix"].ToString(); }
                    if (dr["Quote_Random"].ToString() != "") { Quote_Random = Convert.ToBoolean(dr["Quote_Random"].ToString()); }
                    if (dr["Customer_Sync"].ToString() != "") { Customer_Sync = Convert.ToBoolean(dr["Customer_Sync"].ToString()); }
                    if (dr["Quote_Printer"].ToString() != "") { Quote_Printer = dr["Quote_Printer"].ToString(); }
                    if (dr["Quote_Email_From"].ToString() != "") { Quote_Email_From = dr["Quote_Email_From"].ToString(); }
                    if (dr["Quote_Email_Subject"].ToString() != "") { Quote_Email_Subject = dr["Quote_Email_Subject"].ToString(); }
                    if (dr["Quote_Email_Body"].ToString() != "") { Quote_Email_Body = dr["Quote_Email_Body"].ToString(); }
                    if (dr["Quote_Account_Num_Header"].ToString() != "") { Quote_Account_Num_Header = dr["Quote_Account_Num_Header"].ToString(); }
                    if (dr["Quote_Date_Header"].ToString() != "") { Quote_Date_Header = dr["Quote_Date_Header"].ToString(); }
                    if (dr["Quote_Subtotal_Header"].ToString() != "") { Quote_Subtotal_Header = dr["Quote_Subtotal_Header"].ToString(); }
                    if (dr["Quote_Total_Header"].ToString() != "") { Quote_Total_Header = dr["Quote_Total_Header"].ToString(); }
                    if (dr["Quote_Num_Header"].ToString() != "") { Quote_Num_Header = dr["Quote_Num_Header"].ToString(); }
                    if (dr["Quote_Quantity_Header"].ToString() != "") { Quote_Quantity_Header = dr["Quote_Quantity_Header"].ToString(); }
                    if (dr["Quote_SKU_Header"].ToString() != "") { Quote_SKU_Header = dr["Quote_SKU_Header"].ToString(); }
                    if (dr["Quote_Description_Header"].ToString() != "") { Quote_Description_Header = dr["Quote_Description_Header"].ToString(); }
                    if (dr["Quote_Price_Header"].ToString() != "") { Quote_Price_Header = dr["Quote_Price_Header"].ToString(); }
                    if (dr["Quote_Line_Total_Header"].ToString() != "") { Quote_Line_Total_Header = dr["Quote_Line_Total_Header"].ToString(); }
                    if (dr["Quote_Title"].ToString() != "") { Quote_Title = dr["Quote_Title"].ToString(); }
                    if (dr["Quote_Footer"].ToString() != "") { Quote_Footer = dr["Quote_Footer"].ToString(); }
                    if (dr["Quote_Valid_Until_Header"].ToString() != "") { Quote_Valid_Until_Header = dr["Quote_Valid_Until_Header"].ToString(); }
                    if (dr["Quote_Show_Valid_Date"].ToString() != "") { Quote_Show_Valid_Date = Convert.ToBoolean(dr["Quote_Show_Valid_Date"].ToString()); }
                    if (dr["Print_Valid_Until"].ToString() != "") { Print_Valid_Until = Convert.ToBoolean(dr["Print_Valid_Until"].ToString()); }
                    if (dr["Late_Fee_Type"].ToString() != "") { Late_Fee_Type = dr["Late_Fee_Type"].ToString(); }
                    if (dr["Late_Fee_SKU"].ToString() != "") { Late_Fee_SKU = dr["Late_Fee_SKU"].ToString(); }
                    if (dr["Late_Fee_Name"].ToString() != "") { Late_Fee_Name = dr["Late_Fee_Name"].ToString(); }
                    if (dr["Late_Fee_Desc"].ToString() != "") { Late_Fee_Desc = dr["Late_Fee_Desc"].ToString(); }
                    // Copied as text with no numeric parse, so a value such as "5%" loads without
                    // error.
                    if (dr["Late_Fee_Value"].ToString() != "") { Late_Fee_Value = dr["Late_Fee_Value"].ToString(); }
                    if (dr["Late_Fee_Taxable1"].ToString() != "") { Late_Fee_Taxable1 = Convert.ToBoolean(dr["Late_Fee_Taxable1"].ToString()); }
                    if (dr["Late_Fee_Taxable2"].ToString() != "") { Late_Fee_Taxable2 = Convert.ToBoolean(dr["Late_Fee_Taxable2"].ToString()); }
                    if (dr["Late_Fee_From"].ToString() != "") { Late_Fee_From = dr["Late_Fee_From"].ToString(); }
                    if (dr["Late_Fee_To"].ToString() != "") { Late_Fee_To = dr["Late_Fee_To"].ToString(); }
                    if (dr["Late_Fee_Apply_Multiple"].ToString() != "") { Late_Fee_Apply_Multiple = Convert.ToBoolean(dr["Late_Fee_Apply_Multiple"].ToString()); }
                    if (dr["Late_Fee_Memo_Item"].ToString() != "") { Late_Fee_Memo_Item = dr["Late_Fee_Memo_Item"].ToString(); }
                    if (dr["Envelope_Printer"].ToString() != "") { Envelope_Printer = dr["Envelope_Printer"].ToString(); }
                    if (dr["Envelope_Address"].ToString() != "") { Envelope_Address = dr["Envelope_Address"].ToString(); }
                    if (dr["Invoice_Payment_Email"].ToString() != "") { Invoice_Payment_Email = Convert.ToBoolean(dr["Invoice_Payment_Email"].ToString()); }
                    if (dr["Envelope_Return_Address"].ToString() != "") { Envelope_Return_Address = dr["Envelope_Return_Address"].ToString(); }
                    if (dr["Bin_location_Header"].ToString() != "") { Bin_location_Header = dr["Bin_location_Header"].ToString(); }
                    if (dr["Paid_Statements"].ToString() != "") { Paid_Statements = Convert.ToBoolean(dr["Paid_Statements"].ToString()); }
                    // A stored 2 loads as 2. Non-integer text throws, leaving the fields that
                    // follow unchanged.
                    if (dr["Round_Setting"].ToString() != "") { Round_Setting = Convert.ToInt64(dr["Round_Setting"].ToString()); }
                    if (dr["Confirm_Exit"].ToString() != "") { Confirm_Exit = Convert.ToBoolean(dr["Confirm_Exit"].ToString()); }
                    // Same parse as Next_Quote_Number. Values above Int32 range load here but
                    // block a later save.
                    if (dr["Next_Invoice_Number"].ToString() != "") { Next_Invoice_Number = Convert.ToInt64(dr["Next_Invoice_Number"].ToString()); }
                    if (dr["Next_Customer_Number"].ToString() != "") { Next_Customer_Number = Convert.ToInt64(dr["Next_Customer_Number"].ToString()); }
                    // The mark-up bounds and percents are parsed from strings in the current
                    // culture, the same way as the tax rates.
                    if (dr["ProductMarkUp1Low"].ToString() != "") { ProductMarkUp1Low = Convert.ToDecimal(dr["ProductMarkUp1Low"].ToString()); }
                    // A stored "49.99" parses to 49.99M in a culture that uses a period as decimal
                    // separator.
                    if (dr["ProductMarkUp1High"].ToString() != "") { ProductMarkUp1High = Convert.ToDecimal(dr["ProductMarkUp1High"].ToString()); }
                    if (dr["ProductMarkUp1Percent"].ToString() != "") { ProductMarkUp1Percent = Convert.ToDecimal(dr["ProductMarkUp1Percent"].ToString()); }
                    if (dr["ProductMarkUp2Low"].ToString() != "") { ProductMarkUp2Low = Convert.ToDecimal(dr["ProductMarkUp2Low"].ToString()); }
                    if (dr["ProductMarkUp2High"].ToString() != "") { ProductMarkUp2High = Convert.ToDecimal(dr["ProductMarkUp2High"].ToString()); }
                    if (dr["ProductMarkUp2Percent"].ToString() != "") { ProductMarkUp2Percent = Convert.ToDecimal(dr["ProductMarkUp2Percent"].ToString()); }
                    if (dr["ProductMarkUp3Low"].ToString() != "") { ProductMarkUp3Low = Convert.ToDecimal(dr["ProductMarkUp3Low"].ToString()); }
                    if (dr["ProductMarkUp3High"].ToString() != "") { ProductMarkUp3High = Convert.ToDecimal(dr["ProductMarkUp3High"].ToString()); }
                    if (dr["ProductMarkUp3Percent"].ToString() != "") { ProductMarkUp3Percent = Convert.ToDecimal(dr["ProductMarkUp3Percent"].ToString()); }
                    if (dr["ProductMarkUp4Low"].ToString() != "") { ProductMarkUp4Low = Convert.ToDecimal(dr["ProductMarkUp4Low"].ToString()); }
                    if (dr["ProductMarkUp4High"].ToString() != "") { ProductMarkUp4High = Convert.ToDecimal(dr["ProductMarkUp4High"].ToString()); }
                    if (dr["ProductMarkUp4Percent"].ToString() != "") { ProductMarkUp4Percent = Convert.ToDecimal(dr["ProductMarkUp4Percent"].ToString()); }
                    if (dr["ProductMarkUp5Low"].ToString() != "") { ProductMarkUp5Low = Convert.ToDecimal(dr["ProductMarkUp5Low"].ToString()); }
                    if (dr["ProductMarkUp5High"].ToString() != "") { ProductMarkUp5High = Convert.ToDecimal(dr["ProductMarkUp5High"].ToString()); }
                    // The last mark-up value. If any earlier mark-up column throws, this one and
                    // the discount settings keep their defaults.
                    if (dr["ProductMarkUp5Percent"].ToString() != "") { ProductMarkUp5Percent = Convert.ToDecimal(dr["ProductMarkUp5Percent"].ToString()); }
                    // When non-empty, these replace the "Retail" and "Mark Down" defaults given in
                    // the field declarations.
                    if (dr["ProductDiscCalcFrom"].ToString() != "") { ProductDiscCalcFrom = dr["ProductDiscCalcFrom"].ToString(); }
                    if (dr["ProductDiscUpDown"].ToString() != "") { ProductDiscUpDown = dr["ProductDiscUpDown"].ToString(); }
                    // A stored "0" replaces the default of 10, because only empty text is skipped.
                    if (dr["ProductDiscB"].ToString() != "") { ProductDiscB = Convert.ToDecimal(dr["ProductDiscB"].ToString()); }
                    if (dr["ProductDiscC"].ToString() != "") { ProductDiscC = Convert.ToDecimal(dr["ProductDiscC"].ToString()); }
                    if (dr["ProductDiscD"].ToString() != "") { ProductDiscD = Convert.ToDecimal(dr["ProductDiscD"].ToString()); }
                    // Read before PO_Prefix. If this conversion throws, PO_Prefix keeps its
                    // previous value.
                    if (dr["Next_PO_Number"].ToString() != "") { Next_PO_Number = Convert.ToInt64(dr["Next_PO_Number"].ToString()); }
                    // The last column read. Reaching it means every conversion above succeeded.
                    if (dr["PO_Prefix"].ToString() != "") { PO_Prefix = dr["PO_Prefix"].ToString(); }
                }
            }
            // set the error state and clean up memory
            if (csD.ErrorReturn != "") { ErrorReturn = csD.ErrorReturn; }
            // Only drops the local reference, which would go out of scope anyway.
            csD = null;
        }

        /// <summary>
        /// Saves every field through sp_Settings_Update in a single call. Each parameter name must
        /// match the procedure's parameters. Because all fields are sent, load with SelectSettings
        /// first, or unloaded fields will overwrite the stored values with their defaults.
        /// </summary>
        public void UpdateSettings()
        {
            // A fresh csGlobal on each save, used only for its Conn value.
            GarnoNex.csGlobal csG = new GarnoNex.csGlobal();
            // A new csData per save, so no parameters from an earlier call are carried into this
            // one.
            PCData.csData csD = new PCData.csData();

            // setup the search parmeters
            csD.ConnVistaDB = csG.Conn;

            // run the search
            csD.SetCommandUpdate("sp_Settings_Update");
            // Parameters are added after SetCommandUpdate names the procedure and before
            // ExecuteUpdateSQL. A new setting needs a line in this span whose name matches the
            // procedure's parameter.
            csD.SetParameterVarChar("@Company_Name", strCompany_Name);
            csD.SetParameterVarChar("@Company_Address1", strCompany_Address1);
            csD.SetParameterVarChar("@Company_Address2", strCompany_Address2);
            csD.SetParameterVarChar("@Company_City", strCompany_City);
            csD.SetParameterVarChar("@Company_State", strCompany_State);
            csD.SetParameterVarChar("@Company_State_Other", strCompany_State_Other);
            csD.SetParameterVarChar("@Company_Zip", strCompany_Zip);
            csD.SetParameterVarChar("@Company_Country", strCompany_Country);
            csD.SetParameterVarChar("@Company_Phone", strCompany_Phone);
            csD.SetParameterVarChar("@Company_Fax", strCompany_Fax);
            csD.SetParameterVarChar("@Company_Email", strCompany_Email);
            csD.SetParameterVarChar("@Company_Website", strCompany_Website);
            csD.SetParameterVarChar("@Contact_Name", strContact_Name);
            csD.SetParameterVarChar("@Invoice_Banner", strInvoice_Banner);
            csD.SetParameterVarChar("@C_Search_Field", strC_Search_Field);
            csD.SetParameterVarChar("@C_Search_Type", strC_Search_Type);
            csD.SetParameterVarChar("@I_Search_Field", strI_Search_Field);
            csD.SetParameterVarChar("@I_Search_Type", strI_Search_Type);
            csD.SetParameterVarChar("@P_Search_Field", strP_Search_Field);
            csD.SetParameterVarChar("@P_Search_Type", strP_Search_Type);
            csD.SetParameterVarChar("@Q_Search_Field", strQ_Search_Field);
            csD.SetParameterVarChar("@Q_Search_Type", strQ_Search_Type);
            csD.SetParameterVarChar("@Invoice_Email_Subject", strInvoice_Email_Subject);
            csD.SetParameterVarChar("@Invoice_Email_From", strInvoice_Email_From);
            // The server name is sent as given, including empty, since nothing here checks it.
            csD.SetParameterVarChar("@Invoice_Email_Server", strInvoice_Email_Server);
            // The port is already an int, so it is passed without narrowing.
            csD.SetParameterInt("@Invoice_Email_Port", intInvoice_Email_Port);
            // Narrowing from Int64 to Int32. Values above 2,147,483,647 throw OverflowException
            // here, and ExecuteUpdateSQL is never reached.
            csD.SetParameterInt("@Max_Customer_Number", Convert.ToInt32(lngMax_Customer_Number));
            // Same narrowing. It runs after @Max_Customer_Number, so an overflow here leaves the
            // earlier parameters built but unsent.
            csD.SetParameterInt("@Max_Invoice_Number", Convert.ToInt32(lngMax_Invoice_Number));
            csD.SetParameterVarChar("@Payment_Processor", strPayment_Processor);
            csD.SetParameterVarChar("@CC_Username", strCC_Username);
            csD.SetParameterVarChar("@CC_Password", strCC_Password);
            csD.SetParameterVarChar("@CC_Email", strCC_Email);
            csD.SetParameterVarChar("@CC_AVS_Match", strCC_AVS_Match);
            csD.SetParameterVarChar("@CC_CVV2_Match", strCC_CVV2_Match);
            csD.SetParameterVarChar("@CC_Auto_Void_Mismatch", strCC_Auto_Void_Mismatch);
            // The double is passed as a double, so no culture formatting happens on save, unlike
            // the string parsing on load.
            csD.SetParameterDouble("@Tax_Rate", dblTax_Rate);
            csD.SetParameterVarChar("@Invoice_Email_Body", strInvoice_Email_Body);
            // Flags go out through SetParameterBit. On load, a column that comes back as Boolean
            // gives "True" or "False" from ToString, which Convert.ToBoolean accepts, so flags
            // round-trip.
            csD.SetParameterBit("@Text_Invoice", blText_Invoice);
            csD.SetParameterVarChar("@Invoice_Footer", strInvoice_Footer);
            csD.SetParameterVarChar("@Email_Username", strEmail_Username);
            csD.SetParameterVarChar("@Email_Password", strEmail_Password);
            csD.SetParameterBit("@Check_Updates", blCheck_Updates);
            csD.SetParameterBit("@Invoice_Random", blInvoice_Random);
            csD.SetParameterBit("@Customer_Random", blCustomer_Random);
            csD.SetParameterBit("@Email_Paid_Invoices", blEmail_Paid_Invoices);
            csD.SetParameterBit("@Email_Unpaid_Invoices", blEmail_Unpaid_Invoices);
            csD.SetParameterBit("@Auto_Charge_Cards", blAuto_Charge_Cards);
            csD.SetParameterVarChar("@Invoice_Note", strInvoice_Note);
            csD.SetParameterVarChar("@Tax_Text", strTax_Text);
            csD.SetParameterVarChar("@Invoice_Prefix", strInvoice_Prefix);
            csD.SetParameterVarChar("@Customer_Prefix", strCustomer_Prefix);
            csD.SetParameterVarChar("@Invoice_Font", strInvoice_Font);
            csD.SetParameterBit("@Invoice_CC_Email", blInvoice_CC_Email);
            csD.SetParameterBit("@Invoice_Payment_Print", blInvoice_Payment_Print);
            csD.SetParameterVarChar("@Date_Mask", strDate_Mask);
            csD.SetParameterVarChar("@CC_Partner", strCC_Partner);
            csD.SetParameterVarChar("@Invoice_Mode", strInvoice_Mode);
            csD.SetParameterVarChar("@Email_Type", strEmail_Type);
            csD.SetParameterVarChar("@Email_Type_No_Prompt", strEmail_Type_No_Prompt);
            csD.SetParameterVarChar("@Invoice_Text_Banner", strInvoice_Text_Banner);
            csD.SetParameterBit("@Inc_Name", blInc_Name);
            csD.SetParameterBit("@Inc_Address", blInc_Address);
            csD.SetParameterBit("@Inc_Contact", blInc_Contact);
            csD.SetParameterBit("@Inc_Webpage", blInc_Webpage);
            csD.SetParameterBit("@Inc_Email", blInc_Email);
            csD.SetParameterBit("@Inc_Phone", blInc_Phone);
            csD.SetParameterBit("@Inc_Fax", blInc_Fax);
            csD.SetParameterBit("@Invoice_Save_Customer", blInvoice_Save_Customer);
            // Sent as a double like Tax_Rate, with no culture formatting on this side.
            csD.SetParameterDouble("@Tax_Rate2", dblTax_Rate2);
            csD.SetParameterVarChar("@Tax_Text2", strTax_Text2);
            csD.SetParameterBit("@Always_Show_Tax2", blAlways_Show_Tax2);
            csD.SetParameterBit("@Apply_Tax2_Tax1", blApply_Tax2_Tax1);
            csD.SetParameterBit("@Tax_shipping", blTax_shipping);
            csD.SetParameterVarChar("@Default_Invoice_Template", strDefault_Invoice_Template);
            csD.SetParameterVarChar("@Default_Payment_Type", strDefault_Payment_Type);
            // Reads the backing field directly, so the property-name clash with
            // System.Text.Encoding does not arise here.
            csD.SetParameterVarChar("@Encoding", strEncoding);
            csD.SetParameterVarChar("@Default_Payment_terms", strDefault_Payment_terms);
            csD.SetParameterVarChar("@SMTP_Auth_Type", strSMTP_Auth_Type);
            csD.SetParameterVarChar("@Invoice_Title", strInvoice_Title);
            csD.SetParameterVarChar("@BillTo_Format", strBillTo_Format);
            csD.SetParameterVarChar("@ShipTo_Format", strShipTo_Format);
            csD.SetParameterVarChar("@Currency_Symbol", strCurrency_Symbol);
            // Decimal values are sent as decimals.
            csD.SetParameterDecimal("@Default_Ship_Rate", decDefault_Ship_Rate);
            csD.SetParameterVarChar("@Default_Ship_Option", strDefault_Ship_Option);
            csD.SetParameterVarChar("@SKU_Header", strSKU_Header);
            csD.SetParameterVarChar("@Description_Header", strDescription_Header);
            csD.SetParameterVarChar("@Quantity_Header", strQuantity_Header);
            csD.SetParameterVarChar("@Price_Header", strPrice_Header);
            csD.SetParameterVarChar("@Total_Header", strTotal_Header);
            csD.SetParameterVarChar("@Invoice_Text_Banner2", strInvoice_Text_Banner2);
            csD.SetParameterVarChar("@Return_Receipt", strReturn_Receipt);
            csD.SetParameterBit("@Email_Format_Text", blEmail_Format_Text);
            csD.SetParameterBit("@Email_Format_Embedded", blEmail_Format_Embedded);
            csD.SetParameterBit("@Email_Format_PDF", blEmail_Format_PDF);
            csD.SetParameterBit("@Email_Format_Image", blEmail_Format_Image);
            // Parameter name keeps the Ttitle2 spelling so it matches the procedure.
            csD.SetParameterVarChar("@Ttitle2", strTtitle2);
            csD.SetParameterBit("@Link_Addresses", blLink_Addresses);
            csD.SetParameterBit("@Cust_Default_Paper_Invoice", blCust_Default_Paper_Invoice);
            csD.SetParameterBit("@Cust_Default_Email_Invoice", blCust_Default_Email_Invoice);
            csD.SetParameterBit("@Cust_Default_mailing_List", blCust_Default_mailing_List);
            csD.SetParameterBit("@Cust_Default_Always_Penalize", blCust_Default_Always_Penalize);
            csD.SetParameterBit("@Cust_Default_Always_Forward", blCust_Default_Always_Forward);
            csD.SetParameterVarChar("@Default_Country", strDefault_Country);
            csD.SetParameterBit("@Save_State_List", blSave_State_List);
            csD.SetParameterBit("@Always_Display_ShipTo", blAlways_Display_ShipTo);
            csD.SetParameterBit("@Disable_Product_Combo", blDisable_Product_Combo);
            csD.SetParameterVarChar("@Product_Combo_Sort", strProduct_Combo_Sort);
            csD.SetParameterBit("@SMTP_SSL", blSMTP_SSL);
            csD.SetParameterVarChar("@SMTP_Preset", strSMTP_Preset);
            csD.SetParameterBit("@Email_Custom_Server", blEmail_Custom_Server);
            csD.SetParameterBit("@Email_CC_Myself", blEmail_CC_Myself);
            csD.SetParameterVarChar("@Account_Num_Header", strAccount_Num_Header);
            csD.SetParameterVarChar("@Date_Header", strDate_Header);
            csD.SetParameterVarChar("@Due_Date_Header", strDue_Date_Header);
            csD.SetParameterVarChar("@BillTo_Header", strBillTo_Header);
            csD.SetParameterVarChar("@ShipTo_Header", strShipTo_Header);
            csD.SetParameterVarChar("@Subtotal_Header", strSubtotal_Header);
            csD.SetParameterVarChar("@Invoice_Total_Header", strInvoice_Total_Header);
            csD.SetParameterVarChar("@Payments_Header", strPayments_Header);
            csD.SetParameterVarChar("@Balance_Header", strBalance_Header);
            csD.SetParameterVarChar("@PO_Header", strPO_Header);
            csD.SetParameterVarChar("@Sales_Rep_Header", strSales_Rep_Header);
            csD.SetParameterVarChar("@Invoice_Num_Header", strInvoice_Num_Header);
            csD.SetParameterVarChar("@Terms_Header", strTerms_Header);
            csD.SetParameterVarChar("@Past_Due_Header", strPast_Due_Header);
            csD.SetParameterVarChar("@Shipping_Header", strShipping_Header);
            csD.SetParameterBit("@Default_Tax_Exempt", blDefault_Tax_Exempt);
            csD.SetParameterBit("@Use_CRAM", blUse_CRAM);
            // Saved as-is. After a load this may be "" even when the column was null, because of
            // the check used when loading it.
            csD.SetParameterVarChar("@Statement_detail", strStatement_detail);
            // The printer and statement strings are sent as given, so empty values are stored as
            // empty.
            csD.SetParameterVarChar("@Invoice_Printer", strInvoice_Printer);
            csD.SetParameterVarChar("@Statement_Printer", strStatement_Printer);
            csD.SetParameterVarChar("@Statement_Email_From", strStatement_Email_From);
            csD.SetParameterVarChar("@Statement_Email_Subject", strStatement_Email_Subject);
            csD.SetParameterVarChar("@Statement_Email_Body", strStatement_Email_Body);
            // Narrowing from Int64 to Int32, which throws when out of range.
            csD.SetParameterInt("@Past_Due_Grace", Convert.ToInt32(lngPast_Due_Grace));
            csD.SetParameterBit("@Tax_Shipping_Tax2", blTax_Shipping_Tax2);
            csD.SetParameterBit("@Use_Taxable_Total", blUse_Taxable_Total);
            csD.SetParameterBit("@Product_Tax_1_Default", blProduct_Tax_1_Default);
            csD.SetParameterBit("@Product_Tax_2_Default", blProduct_Tax_2_Default);
            csD.SetParameterBit("@Unpaid_Statements", blUnpaid_Statements);
            csD.SetParameterBit("@Print_Due_Dates", blPrint_Due_Dates);
            csD.SetParameterBit("@No_Credit_Use", blNo_Credit_Use);
            csD.SetParameterVarChar("@Default_Quote_Note", strDefault_Quote_Note);
            csD.SetParameterVarChar("@Default_Quote_Template", strDefault_Quote_Template);
            // The number counters below are all narrowed to Int32, so each must stay at or below
            // 2,147,483,647 for the save to run.
            csD.SetParameterInt("@Next_Quote_Number", Convert.ToInt32(lngNext_Quote_Number));
            csD.SetParameterVarChar("@Quote_Prefix", strQuote_Prefix);
            csD.SetParameterBit("@Quote_Random", blQuote_Random);
            csD.SetParameterBit("@Customer_Sync", blCustomer_Sync);
            csD.SetParameterVarChar("@Quote_Printer", strQuote_Printer);
            csD.SetParameterVarChar("@Quote_Email_From", strQuote_Email_From);
            csD.SetParameterVarChar("@Quote_Email_Subject", strQuote_Email_Subject);
            csD.SetParameterVarChar("@Quote_Email_Body", strQuote_Email_Body);
            csD.SetParameterVarChar("@Quote_Account_Num_Header", strQuote_Account_Num_Header);
            csD.SetParameterVarChar("@Quote_Date_Header", strQuote_Date_Header);
            csD.SetParameterVarChar("@Quote_Subtotal_Header", strQuote_Subtotal_Header);
            csD.SetParameterVarChar("@Quote_Total_Header", strQuote_Total_Header);
            csD.SetParameterVarChar("@Quote_Num_Header", strQuote_Num_Header);
            csD.SetParameterVarChar("@Quote_Quantity_Header", strQuote_Quantity_Header);
            csD.SetParameterVarChar("@Quote_SKU_Header", strQuote_SKU_Header);
            csD.SetParameterVarChar("@Quote_Description_Header", strQuote_Description_Header);
            csD.SetParameterVarChar("@Quote_Price_Header", strQuote_Price_Header);
            csD.SetParameterVarChar("@Quote_Line_Total_Header", strQuote_Line_Total_Header);
            csD.SetParameterVarChar("@Quote_Title", strQuote_Title);
            csD.SetParameterVarChar("@Quote_Footer", strQuote_Footer);
            csD.SetParameterVarChar("@Quote_Valid_Until_Header", strQuote_Valid_Until_Header);
            csD.SetParameterBit("@Quote_Show_Valid_Date", blQuote_Show_Valid_Date);
            csD.SetParameterBit("@Print_Valid_Until", blPrint_Valid_Until);
            csD.SetParameterVarChar("@Late_Fee_Type", strLate_Fee_Type);
            csD.SetParameterVarChar("@Late_Fee_SKU", strLate_Fee_SKU);
            csD.SetParameterVarChar("@Late_Fee_Name", strLate_Fee_Name);
            csD.SetParameterVarChar("@Late_Fee_Desc", strLate_Fee_Desc);
            csD.SetParameterVarChar("@Late_Fee_Value", strLate_Fee_Value);
            csD.SetParameterBit("@Late_Fee_Taxable1", blLate_Fee_Taxable1);
            csD.SetParameterBit("@Late_Fee_Taxable2", blLate_Fee_Taxable2);
            csD.SetParameterVarChar("@Late_Fee_From", strLate_Fee_From);
            csD.SetParameterVarChar("@Late_Fee_To", strLate_Fee_To);
            csD.SetParameterBit("@Late_Fee_Apply_Multiple", blLate_Fee_Apply_Multiple);
            csD.SetParameterVarChar("@Late_Fee_Memo_Item", strLate_Fee_Memo_Item);
            csD.SetParameterVarChar("@Envelope_Printer", strEnvelope_Printer);
            csD.SetParameterVarChar("@Envelope_Address", strEnvelope_Address);
            csD.SetParameterBit("@Invoice_Payment_Email", blInvoice_Payment_Email);
            csD.SetParameterVarChar("@Envelope_Return_Address", strEnvelope_Return_Address);
            csD.SetParameterVarChar("@Bin_location_Header", strBin_location_Header);
            csD.SetParameterBit("@Paid_Statements", blPaid_Statements);
            // Narrowing from Int64 to Int32. A value out of range throws here, and
            // ExecuteUpdateSQL is never reached.
            csD.SetParameterInt("@Round_Setting", Convert.ToInt32(lngRound_Setting));
            csD.SetParameterBit("@Confirm_Exit", blConfirm_Exit);
            // A stored 1500 goes out as 1500. Above 2,147,483,647 it throws and nothing is saved.
            csD.SetParameterInt("@Next_Invoice_Number", Convert.ToInt32(lngNext_Invoice_Number));
            // Same narrowing as Next_Invoice_Number, one line later in the sequence.
            csD.SetParameterInt("@Next_Customer_Number", Convert.ToInt32(lngNext_Customer_Number));
            // The five tiers are saved bound by bound. The procedure receives whatever ranges are
            // set, even if they overlap or leave gaps.
            csD.SetParameterDecimal("@ProductMarkUp1Low", decProductMarkUp1Low);
            csD.SetParameterDecimal("@ProductMarkUp1High", decProductMarkUp1High);
            csD.SetParameterDecimal("@ProductMarkUp1Percent", decProductMarkUp1Percent);
            csD.SetParameterDecimal("@ProductMarkUp2Low", decProductMarkUp2Low);
            csD.SetParameterDecimal("@ProductMarkUp2High", decProductMarkUp2High);
            csD.SetParameterDecimal("@ProductMarkUp2Percent", decProductMarkUp2Percent);
            csD.SetParameterDecimal("@ProductMarkUp3Low", decProductMarkUp3Low);
            csD.SetParameterDecimal("@ProductMarkUp3High", decProductMarkUp3High);
            csD.SetParameterDecimal("@ProductMarkUp3Percent", decProductMarkUp3Percent);
            csD.SetParameterDecimal("@ProductMarkUp4Low", decProductMarkUp4Low);
            csD.SetParameterDecimal("@ProductMarkUp4High", decProductMarkUp4High);
            csD.SetParameterDecimal("@ProductMarkUp4Percent", decProductMarkUp4Percent);
            csD.SetParameterDecimal("@ProductMarkUp5Low", decProductMarkUp5Low);
            csD.SetParameterDecimal("@ProductMarkUp5High", decProductMarkUp5High);
            csD.SetParameterDecimal("@ProductMarkUp5Percent", decProductMarkUp5Percent);
            // A fresh instance that was never loaded sends "Retail" here and "Mark Down" on the
            // next line, from the field defaults.
            csD.SetParameterVarChar("@ProductDiscCalcFrom", strProductDiscCalcFrom);
            csD.SetParameterVarChar("@ProductDiscUpDown", strProductDiscUpDown);
            // The discount levels go out as decimals: 10, 15 and 25 on a fresh instance.
            csD.SetParameterDecimal("@ProductDiscB", decProductDiscB);
            csD.SetParameterDecimal("@ProductDiscC", decProductDiscC);
            csD.SetParameterDecimal("@ProductDiscD", decProductDiscD);
            // The last Int32 narrowing. An overflow anywhere up to here prevents the update.
            csD.SetParameterInt("@Next_PO_Number", Convert.ToInt32(lngNext_PO_Number));
            // The last parameter added before the update runs.
            csD.SetParameterVarChar("@PO_Prefix", strPO_Prefix);
            // Runs the update. Failures come back through csD.ErrorReturn, not as an exception
            // from this method.
            csD.ExecuteUpdateSQL();

            // set the error state and clean up memory
            if (csD.ErrorReturn != "") { ErrorReturn = csD.ErrorReturn; }
            // Only drops the local reference.
            csD = null;
        }

        #endregion

    }
}
