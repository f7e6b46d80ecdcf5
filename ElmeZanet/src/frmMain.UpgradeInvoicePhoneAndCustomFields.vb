' Brings an existing invoicing database up to date from the main form by adding a Customer_Phone
' column to tblInvoices, rewriting the invoice procedures to carry it, and creating the
' custom-field tables and their procedures. Every change is plain T-SQL built by string
' concatenation and handed to runSQLUpdate or runTryCatchSQLUpdate. The steps depend on order. The
' phone column must exist before the procedures that name it are altered. CustomFieldType,
' CustomField and CustomFieldValue must be created in that sequence, because each later table
' holds foreign keys to the earlier ones. Custom-field procedures are dropped and then created
' rather than altered, so the CREATE never meets a procedure of the same name.
Imports System.Xml.XPath
Imports Library
Imports Library.Tools
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports C1.C1Report
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.Win32
Imports ElmeZa.net.Library.Tools
Imports System.Threading.Thread

Imports SoftwareLock
Imports DevExpress.Utils
Imports System.Web.Mail
Imports System.Web

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Adds the Customer_Phone column to tblInvoices and then re-issues sp_Invoice_Select_Print,
    ''' sp_Invoices_Insert, sp_Invoices_Select, sp_Invoices_Select_All and sp_Invoices_Update with
    ''' that column. The column step comes first because SQL Server refuses to compile a procedure
    ''' that names a column missing from an existing table, so reversing the order would make the
    ''' print, insert and update ALTERs fail. ALTER PROCEDURE also requires each procedure to exist
    ''' already, and nothing here creates them.
    ''' </summary>
    Private Sub UpdateInvoicePhone()
        'Add additional fields to invoice table
        runTryCatchSQLUpdate("select Customer_Phone from tblInvoices", "ALTER TABLE [tblInvoices] ADD [Customer_Phone] NVARCHAR(255);")

        ' Rebuilds the print query as one wide row set of invoice header, item, settings, customer
        ' and salesperson columns. tblSettings is cross joined, so with one settings row an
        ' invoice of 3 items returns 3 rows, each repeating the header and settings; a second
        ' settings row doubles that to 6. Items, customers and employees are left joined, so an
        ' invoice with no items still returns one row with NULL item columns. Bill_CSZ, Ship_CSZ
        ' and Salesperson_Name are joined with +, which gives NULL if any part is NULL; City
        ' 'Town', State 'ST', Zip '12345' gives 'Town, ST 12345'.
        runSQLUpdate( _
"ALTER PROCEDURE [sp_Invoice_Select_Print]" & ControlChars.NewLine & _
"@Invoice_ID int" & ControlChars.NewLine & _
"AS" & ControlChars.NewLine & _
"BEGIN" & ControlChars.NewLine & _
"Select" & ControlChars.NewLine & _
"	tblInvoices.Invoice_ID" & ControlChars.NewLine & _
"	, tblInvoices.Customer_ID" & ControlChars.NewLine & _
"	, Date_Created" & ControlChars.NewLine & _
"	, Invoice_Number" & ControlChars.NewLine & _
"	, Date_Updated" & ControlChars.NewLine & _
"	, tblInvoices.Customer_Number" & ControlChars.NewLine & _
"	, Status" & ControlChars.NewLine & _
"	, Customer_Email" & ControlChars.NewLine & _
"	, tblInvoices.Customer_Name" & ControlChars.NewLine & _
"	, tblInvoices.Customer_Phone" & ControlChars.NewLine & _
"	, tblInvoices.Bill_Street1" & ControlChars.NewLine & _
"	, tblInvoices.Bill_City" & ControlChars.NewLine & _
"	, tblInvoices.Bill_Street2" & ControlChars.NewLine & _
"	, tblInvoices.Bill_State" & ControlChars.NewLine & _
"	, tblInvoices.Bill_State_Other" & ControlChars.NewLine & _
"	, tblInvoices.Bill_Country" & ControlChars.NewLine & _
"	, tblInvoices.Bill_Zip" & ControlChars.NewLine & _
"        , tblInvoices.Bill_City + ', ' + tblInvoices.Bill_State + ' ' + tblInvoices.Bill_Zip as [Bill_CSZ]" & ControlChars.NewLine & _
"	, tblInvoices.Ship_Name" & ControlChars.NewLine & _
"	, tblInvoices.Ship_Street1" & ControlChars.NewLine & _
"	, tblInvoices.Ship_City" & ControlChars.NewLine & _
"	, tblInvoices.Ship_Street2" & ControlChars.NewLine & _
"	, tblInvoices.Ship_State" & ControlChars.NewLine & _
"	, tblInvoices.Ship_State_Other" & ControlChars.NewLine & _
"	, tblInvoices.Ship_Country" & ControlChars.NewLine & _
"	, tblInvoices.Ship_Zi" & ControlChars.NewLine & _
"        , tblInvoices.Ship_City + ', ' + tblInvoices.Ship_State + ' ' + tblInvoices.Ship_Zi as [Ship_CSZ]" & ControlChars.NewLine & _
"	, Invoice_Notes" & ControlChars.NewLine & _
"	, SubTotal" & ControlChars.NewLine & _
"	, Shipping" & ControlChars.NewLine & _
"	, Tax" & ControlChars.NewLine & _
"	, Tax2" & ControlChars.NewLine & _
"	, BalanceDue" & ControlChars.NewLine & _
"	, Total" & ControlChars.NewLine & _
"	, Recur_Master" & ControlChars.NewLine & _
"	, Next_Invoice" & ControlChars.NewLine & _
"	, Recur_Type" & ControlChars.NewLine & _
"	, Past_Due" & ControlChars.NewLine & _
"	, Recur_Error" & ControlChars.NewLine & _
"	, PO" & ControlChars.NewLine & _
"	, Ship_Option" & ControlChars.NewLine & _
"	, tblInvoices.EmployeeID" & ControlChars.NewLine & _
"	, Terms" & ControlChars.NewLine & _
"	, Invoice_Date" & ControlChars.NewLine & _
"	, Pay_By" & ControlChars.NewLine & _
"	, Emailed_On" & ControlChars.NewLine & _
"	, Ship_Other" & ControlChars.NewLine & _
"	, Printed_On" & ControlChars.NewLine & _
"	, tblInvoices.Ship_Address_Same" & ControlChars.NewLine & _
"	, tblInvoices.Tax_Rate" & ControlChars.NewLine & _
"	, tblInvoices.Tax_Rate2" & ControlChars.NewLine & _
"	, Last_Invoice" & ControlChars.NewLine & _
"	, Template" & ControlChars.NewLine & _
"	, Print_Due_Date" & ControlChars.NewLine & _
"	, Recur_Days" & ControlChars.NewLine & _
"	, BillTo_Text" & ControlChars.NewLine & _
"	, No_Batch_Print" & ControlChars.NewLine & _
"	, ShipTo_Text" & ControlChars.NewLine & _
"	, tblInvoices.Bill_Name" & ControlChars.NewLine & _
"	, Recur_Autopay" & ControlChars.NewLine & _
"--Invoice tems" & ControlChars.NewLine & _
"	, Item_ID" & ControlChars.NewLine & _
"	, Product_ID" & ControlChars.NewLine & _
"	, Product_Number" & ControlChars.NewLine & _
"	, Product_Name" & ControlChars.NewLine & _
"	, SKU" & ControlChars.NewLine & _
"	, Description" & ControlChars.NewLine & _
"	, Quantity" & ControlChars.NewLine & _
"	, Price" & ControlChars.NewLine & _
"	, Cost" & ControlChars.NewLine & _
"	, Taxable" & ControlChars.NewLine & _
"	, Taxable2" & ControlChars.NewLine & _
"	, Item_Order" & ControlChars.NewLine & _
"	, Memo_Item" & ControlChars.NewLine & _
"	, Bin_Location" & ControlChars.NewLine & _
"--System Settings" & ControlChars.NewLine & _
"        , Company_Name" & ControlChars.NewLine & _
"	, Company_Address1" & ControlChars.NewLine & _
"	, Company_Address2" & ControlChars.NewLine & _
"	, Company_City" & ControlChars.NewLine & _
"	, Company_State" & ControlChars.NewLine & _
"	, Company_State_Other" & ControlChars.NewLine & _
"	, Company_Zip" & ControlChars.NewLine & _
"	, Company_Country" & ControlChars.NewLine & _
"	, Company_Phone" & ControlChars.NewLine & _
"	, Company_Fax" & ControlChars.NewLine & _
"	, Company_Email" & ControlChars.NewLine & _
"	, Company_Website" & ControlChars.NewLine & _
"	, Invoice_Email_Body" & ControlChars.NewLine & _
"	, Text_Invoice" & ControlChars.NewLine & _
"	, Invoice_Footer" & ControlChars.NewLine & _
"	, Invoice_Note" & ControlChars.NewLine & _
"	, Tax_Text" & ControlChars.NewLine & _
"	, Invoice_Font" & ControlChars.NewLine & _
"	, Invoice_CC_Email" & ControlChars.NewLine & _
"	, Invoice_Payment_Print" & ControlChars.NewLine & _
"	, Date_Mask" & ControlChars.NewLine & _
"	, CC_Partner" & ControlChars.NewLine & _
"	, Invoice_Mode" & ControlChars.NewLine & _
"	, Invoice_Text_Banner" & ControlChars.NewLine & _
"	, Inc_Name" & ControlChars.NewLine & _
"	, Inc_Address" & ControlChars.NewLine & _
"	, Inc_Contact" & ControlChars.NewLine & _
"	, Inc_Webpage" & ControlChars.NewLine & _
"	, Inc_Email" & ControlChars.NewLine & _
"	, Inc_Phone" & ControlChars.NewLine & _
"	, Inc_Fax" & ControlChars.NewLine & _
"	, Invoice_Save_Customer" & ControlChars.NewLine & _
"	, Tax_Text2" & ControlChars.NewLine & _
"	, Tax_Number" & ControlChars.NewLine & _
"	, Tax_Number2" & ControlChars.NewLine & _
"	, Always_Show_Tax2" & ControlChars.NewLine & _
"	, Invoice_Title" & ControlChars.NewLine & _
"	, BillTo_Format" & ControlChars.NewLine & _
"	, ShipTo_Format" & ControlChars.NewLine & _
"	, Currency_Symbol" & ControlChars.NewLine & _
"	, Default_Ship_Rate" & ControlChars.NewLine & _
"	, Default_Ship_Option" & ControlChars.NewLine & _
"	, SKU_Header" & ControlChars.NewLine & _
"	, Description_Header" & ControlChars.NewLine & _
"	, Quantity_Header" & ControlChars.NewLine & _
"	, Price_Header" & ControlChars.NewLine & _
"	, Total_Header" & ControlChars.NewLine & _
"	, Invoice_Text_Banner2" & ControlChars.NewLine & _
"	, Return_Receipt" & ControlChars.NewLine & _
"	, Email_Format_Text" & ControlChars.NewLine & _
"	, Email_Format_Embedded" & ControlChars.NewLine & _
"	, Email_Format_PDF" & ControlChars.NewLine & _
"	, Email_Format_Image" & ControlChars.NewLine & _
"	, Ttitle2" & ControlChars.NewLine & _
"	, Link_Addresses" & ControlChars.NewLine & _
"	, Cust_Default_Paper_Invoice" & ControlChars.NewLine & _
"	, Cust_Default_Email_Invoice" & ControlChars.NewLine & _
"	, Cust_Default_mailing_List" & ControlChars.NewLine & _
"	, Cust_Default_Always_Penalize" & ControlChars.NewLine & _
"	, Cust_Default_Always_Forward" & ControlChars.NewLine & _
"	, Default_Country" & ControlChars.NewLine & _
"	, Save_State_List" & ControlChars.NewLine & _
"	, Always_Display_ShipTo" & ControlChars.NewLine & _
"	, Disable_Product_Combo" & ControlChars.NewLine & _
"	, Account_Num_Header" & ControlChars.NewLine & _
"	, Date_Header" & ControlChars.NewLine & _
"	, Due_Date_Header" & ControlChars.NewLine & _
"	, BillTo_Header" & ControlChars.NewLine & _
"	, ShipTo_Header" & ControlChars.NewLine & _
"	, Subtotal_Header" & ControlChars.NewLine & _
"	, Invoice_Total_Header" & ControlChars.NewLine & _
"	, Payments_Header" & ControlChars.NewLine & _
"	, Balance_Header" & ControlChars.NewLine & _
"	, PO_Header" & ControlChars.NewLine & _
"	, Sales_Rep_Header" & ControlChars.NewLine & _
"	, Invoice_Num_Header" & ControlChars.NewLine & _
"	, Terms_Header" & ControlChars.NewLine & _
"	, Past_Due_Header" & ControlChars.NewLine & _
"	, Shipping_Header" & ControlChars.NewLine & _
"	, Use_CRAM" & ControlChars.NewLine & _
"	, Statement_detail" & ControlChars.NewLine & _
"	, Invoice_Printer" & ControlChars.NewLine & _
"	, Statement_Printer" & ControlChars.NewLine & _
"	, Statement_Email_From" & ControlChars.NewLine & _
"	, Statement_Email_Subject" & ControlChars.NewLine & _
"	, Statement_Email_Body" & ControlChars.NewLine & _
"	, Past_Due_Grace" & ControlChars.NewLine & _
"	, Tax_Shipping_Tax2" & ControlChars.NewLine & _
"	, Use_Taxable_Total" & ControlChars.NewLine & _
"	, Product_Tax_1_Default" & ControlChars.NewLine & _
"	, Product_Tax_2_Default" & ControlChars.NewLine & _
"	, Unpaid_Statements" & ControlChars.NewLine & _
"	, Print_Due_Dates" & ControlChars.NewLine & _
"	, No_Credit_Use" & ControlChars.NewLine & _
"	, Default_Quote_Note" & ControlChars.NewLine & _
"	, Default_Quote_Template" & ControlChars.NewLine & _
"	, Next_Quote_Number" & ControlChars.NewLine & _
"	, Quote_Prefix" & ControlChars.NewLine & _
"	, Quote_Random" & ControlChars.NewLine & _
"	, Customer_Sync" & ControlChars.NewLine & _
"	, Quote_Printer" & ControlChars.NewLine & _
"	, Quote_Email_From" & ControlChars.NewLine & _
"	, Quote_Email_Subject" & ControlChars.NewLine & _
"	, Quote_Email_Body" & ControlChars.NewLine & _
"	, Quote_Account_Num_Header" & ControlChars.NewLine & _
"	, Quote_Date_Header" & ControlChars.NewLine & _
"	, Quote_Subtotal_Header" & ControlChars.NewLine & _
"	, Quote_Total_Header" & ControlChars.NewLine & _
"	, Quote_Num_Header" & ControlChars.NewLine & _
"	, Quote_Quantity_Header" & ControlChars.NewLine & _
"	, Quote_SKU_Header" & ControlChars.NewLine & _
"	, Quote_Description_Header" & ControlChars.NewLine & _
"	, Quote_Price_Header" & ControlChars.NewLine & _
"	, Quote_Line_Total_Header" & ControlChars.NewLine & _
"	, Quote_Title" & ControlChars.NewLine & _
"	, Quote_Footer" & ControlChars.NewLine & _
"	, Quote_Valid_Until_Header" & ControlChars.NewLine & _
"	, Quote_Show_Valid_Date" & ControlChars.NewLine & _
"	, Print_Valid_Until" & ControlChars.NewLine & _
"	, Late_Fee_Type" & ControlChars.NewLine & _
"	, Late_Fee_SKU" & ControlChars.NewLine & _
"	, Late_Fee_Name" & ControlChars.NewLine & _
"	, Late_Fee_Desc" & ControlChars.NewLine & _
"	, Late_Fee_Value" & ControlChars.NewLine & _
"	, Late_Fee_Taxable1" & ControlChars.NewLine & _
"	, Late_Fee_Taxable2" & ControlChars.NewLine & _
"	, Late_Fee_From" & ControlChars.NewLine & _
"	, Late_Fee_To" & ControlChars.NewLine & _
"	, Late_Fee_Apply_Multiple" & ControlChars.NewLine & _
"	, Late_Fee_Memo_Item" & ControlChars.NewLine & _
"	, Envelope_Printer" & ControlChars.NewLine & _
"	, Envelope_Address" & ControlChars.NewLine & _
"	, Invoice_Payment_Email" & ControlChars.NewLine & _
"	, Envelope_Return_Address" & ControlChars.NewLine & _
"	, Bin_location_Header" & ControlChars.NewLine & _
"--Customer Detals" & ControlChars.NewLine & _
"	, tblCustomers.Contact_Name" & ControlChars.NewLine & _
"	, tblCustomers.Contact_Title" & ControlChars.NewLine & _
"	, tblCustomers.Contact_Email" & ControlChars.NewLine & _
"	, tblCustomers.Contact_Phone1" & ControlChars.NewLine & _
"	, tblCustomers.Contact_Phone2" & ControlChars.NewLine & _
"	, tblCustomers.Contact_Fax" & ControlChars.NewLine & _
"	, tblCustomers.Customer_Notes" & ControlChars.NewLine & _
"	, tblCustomers.Balance_Forward" & ControlChars.NewLine & _
"	, tblCustomers.Credit" & ControlChars.NewLine & _
"	, tblCustomers.Invoice_Template" & ControlChars.NewLine & _
"	, tblCustomers.Tax_Rate" & ControlChars.NewLine & _
"	, tblCustomers.Tax_Rate2" & ControlChars.NewLine & _
"	, tblCustomers.Tax_Number_Customer" & ControlChars.NewLine & _
"	, tblCustomers.Past_Due_30" & ControlChars.NewLine & _
"	, tblCustomers.Past_Due_60" & ControlChars.NewLine & _
"	, tblCustomers.Past_Due_90" & ControlChars.NewLine & _
"	, tblCustomers.Past_Due_120" & ControlChars.NewLine & _
"	, tblCustomers.Tax_Exempt" & ControlChars.NewLine & _
"	, tblCustomers.Bill_Name" & ControlChars.NewLine & _
"	, tblCustomers.Default_Terms" & ControlChars.NewLine & _
"	, tblCustomers.Default_Payment_Type" & ControlChars.NewLine & _
"	, tblCustomers.Cust_Balance" & ControlChars.NewLine & _
"--Employee Detals" & ControlChars.NewLine & _
"   , tblEmployees.Firstname + ' ' + tblEmployees.Lastname as [Salesperson_Name]" & ControlChars.NewLine & _
"From tblInvoices Cross Join tblSettings" & ControlChars.NewLine & _
"Left Outer Join tblInvoiceItems On tblInvoices.Invoice_ID  = tblInvoiceItems.Invoice_ID" & ControlChars.NewLine & _
"Left Outer Join tblCustomers On tblInvoices.Customer_ID  = tblCustomers.Customer_ID" & ControlChars.NewLine & _
"Left Outer Join tblEmployees On tblInvoices.EmployeeID  = tblEmployees.EmployeeId" & ControlChars.NewLine & _
"Where tblInvoices.Invoice_ID = @Invoice_ID" & ControlChars.NewLine & _
"END;" _
            )

        ' Recreates the insert with @Customer_Phone placed between @Customer_Name and
        ' @Bill_Street1. No parameter has a default, so every caller must now pass @Customer_Phone
        ' as well. A call built for the old parameter list fails with a missing-parameter error
        ' instead of inserting a row without a phone. Invoice_ID comes from the caller and is
        ' written as given. RETURN passes back @@identity, the last identity value produced in the
        ' session, as the procedure's integer return value, which the caller reads through a
        ' return-value parameter rather than a result set.
        runSQLUpdate("ALTER PROCEDURE [sp_Invoices_Insert]" & ControlChars.NewLine & _
"@Invoice_ID Int" & ControlChars.NewLine & _
", 	@Customer_ID Float" & ControlChars.NewLine & _
", 	@Date_Created DateTime" & ControlChars.NewLine & _
", 	@Invoice_Number NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Date_Updated DateTime" & ControlChars.NewLine & _
", 	@Customer_Number NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Status NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Customer_Email NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Customer_Name NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Customer_Phone NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_Street1 NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_City NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_Street2 NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_State NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_State_Other NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_Country NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_Zip NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_Name NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_Street1 NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_City NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_Street2 NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_State NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_State_Other NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_Country NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_Zi NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Invoice_Notes NVarChar(MAX)" & ControlChars.NewLine & _
", 	@SubTotal Money" & ControlChars.NewLine & _
", 	@Shipping Money" & ControlChars.NewLine & _
", 	@Tax Money" & ControlChars.NewLine & _
", 	@Tax2 Money" & ControlChars.NewLine & _
", 	@BalanceDue Money" & ControlChars.NewLine & _
", 	@Total Money" & ControlChars.NewLine & _
", 	@Recur_Master Float" & ControlChars.NewLine & _
", 	@Next_Invoice DateTime" & ControlChars.NewLine & _
", 	@Recur_Type NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Past_Due Bit" & ControlChars.NewLine & _
", 	@Recur_Error Bit" & ControlChars.NewLine & _
", 	@PO NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_Option Float" & ControlChars.NewLine & _
", 	@EmployeeID Int" & ControlChars.NewLine & _
", 	@Terms NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Invoice_Date DateTime" & ControlChars.NewLine & _
", 	@Pay_By DateTime" & ControlChars.NewLine & _
", 	@Emailed_On DateTime" & ControlChars.NewLine & _
", 	@Ship_Other NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Printed_On DateTime" & ControlChars.NewLine & _
", 	@Ship_Address_Same Bit" & ControlChars.NewLine & _
", 	@Tax_Rate Float" & ControlChars.NewLine & _
", 	@Tax_Rate2 Float" & ControlChars.NewLine & _
", 	@Last_Invoice DateTime" & ControlChars.NewLine & _
", 	@Template NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Print_Due_Date Bit" & ControlChars.NewLine & _
", 	@Recur_Days Float" & ControlChars.NewLine & _
", 	@BillTo_Text NVarChar(MAX)" & ControlChars.NewLine & _
", 	@No_Batch_Print Bit" & ControlChars.NewLine & _
", 	@ShipTo_Text NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_Name NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Recur_Autopay Bit" & ControlChars.NewLine & _
"AS" & ControlChars.NewLine & _
"BEGIN" & ControlChars.NewLine & _
"Insert Into tblInvoices" & ControlChars.NewLine & _
"( " & ControlChars.NewLine & _
"	Invoice_ID" & ControlChars.NewLine & _
"	, Customer_ID" & ControlChars.NewLine & _
"	, Date_Created" & ControlChars.NewLine & _
"	, Invoice_Number" & ControlChars.NewLine & _
"	, Date_Updated" & ControlChars.NewLine & _
"	, Customer_Number" & ControlChars.NewLine & _
"	, Status" & ControlChars.NewLine & _
"	, Customer_Email" & ControlChars.NewLine & _
"	, Customer_Name" & ControlChars.NewLine & _
"	, Customer_Phone" & ControlChars.NewLine & _
"	, Bill_Street1" & ControlChars.NewLine & _
"	, Bill_City" & ControlChars.NewLine & _
"	, Bill_Street2" & ControlChars.NewLine & _
"	, Bill_State" & ControlChars.NewLine & _
"	, Bill_State_Other" & ControlChars.NewLine & _
"	, Bill_Country" & ControlChars.NewLine & _
"	, Bill_Zip" & ControlChars.NewLine & _
"	, Ship_Name" & ControlChars.NewLine & _
"	, Ship_Street1" & ControlChars.NewLine & _
"	, Ship_City" & ControlChars.NewLine & _
"	, Ship_Street2" & ControlChars.NewLine & _
"	, Ship_State" & ControlChars.NewLine & _
"	, Ship_State_Other" & ControlChars.NewLine & _
"	, Ship_Country" & ControlChars.NewLine & _
"	, Ship_Zi" & ControlChars.NewLine & _
"	, Invoice_Notes" & ControlChars.NewLine & _
"	, SubTotal" & ControlChars.NewLine & _
"	, Shipping" & ControlChars.NewLine & _
"	, Tax" & ControlChars.NewLine & _
"	, Tax2" & ControlChars.NewLine & _
"	, BalanceDue" & ControlChars.NewLine & _
"	, Total" & ControlChars.NewLine & _
"	, Recur_Master" & ControlChars.NewLine & _
"	, Next_Invoice" & ControlChars.NewLine & _
"	, Recur_Type" & ControlChars.NewLine & _
"	, Past_Due" & ControlChars.NewLine & _
"	, Recur_Error" & ControlChars.NewLine & _
"	, PO" & ControlChars.NewLine & _
"	, Ship_Option" & ControlChars.NewLine & _
"	, EmployeeID" & ControlChars.NewLine & _
"	, Terms" & ControlChars.NewLine & _
"	, Invoice_Date" & ControlChars.NewLine & _
"	, Pay_By" & ControlChars.NewLine & _
"	, Emailed_On" & ControlChars.NewLine & _
"	, Ship_Other" & ControlChars.NewLine & _
"	, Printed_On" & ControlChars.NewLine & _
"	, Ship_Address_Same" & ControlChars.NewLine & _
"	, Tax_Rate" & ControlChars.NewLine & _
"	, Tax_Rate2" & ControlChars.NewLine & _
"	, Last_Invoice" & ControlChars.NewLine & _
"	, Template" & ControlChars.NewLine & _
"	, Print_Due_Date" & ControlChars.NewLine & _
"	, Recur_Days" & ControlChars.NewLine & _
"	, BillTo_Text" & ControlChars.NewLine & _
"	, No_Batch_Print" & ControlChars.NewLine & _
"	, ShipTo_Text" & ControlChars.NewLine & _
"	, Bill_Name" & ControlChars.NewLine & _
"	, Recur_Autopay" & ControlChars.NewLine & _
")" & ControlChars.NewLine & _
"VALUES " & ControlChars.NewLine & _
"( " & ControlChars.NewLine & _
"@Invoice_ID" & ControlChars.NewLine & _
", @Customer_ID" & ControlChars.NewLine & _
", @Date_Created" & ControlChars.NewLine & _
", @Invoice_Number" & ControlChars.NewLine & _
", @Date_Updated" & ControlChars.NewLine & _
", @Customer_Number" & ControlChars.NewLine & _
", @Status" & ControlChars.NewLine & _
", @Customer_Email" & ControlChars.NewLine & _
", @Customer_Name" & ControlChars.NewLine & _
", @Customer_Phone" & ControlChars.NewLine & _
", @Bill_Street1" & ControlChars.NewLine & _
", @Bill_City" & ControlChars.NewLine & _
", @Bill_Street2" & ControlChars.NewLine & _
", @Bill_State" & ControlChars.NewLine & _
", @Bill_State_Other" & ControlChars.NewLine & _
", @Bill_Country" & ControlChars.NewLine & _
", @Bill_Zip" & ControlChars.NewLine & _
", @Ship_Name" & ControlChars.NewLine & _
", @Ship_Street1" & ControlChars.NewLine & _
", @Ship_City" & ControlChars.NewLine & _
", @Ship_Street2" & ControlChars.NewLine & _
", @Ship_State" & ControlChars.NewLine & _
", @Ship_State_Other" & ControlChars.NewLine & _
", @Ship_Country" & ControlChars.NewLine & _
", @Ship_Zi" & ControlChars.NewLine & _
", @Invoice_Notes" & ControlChars.NewLine & _
", @SubTotal" & ControlChars.NewLine & _
", @Shipping" & ControlChars.NewLine & _
", @Tax" & ControlChars.NewLine & _
", @Tax2" & ControlChars.NewLine & _
", @BalanceDue" & ControlChars.NewLine & _
", @Total" & ControlChars.NewLine & _
", @Recur_Master" & ControlChars.NewLine & _
", @Next_Invoice" & ControlChars.NewLine & _
", @Recur_Type" & ControlChars.NewLine & _
", @Past_Due" & ControlChars.NewLine & _
", @Recur_Error" & ControlChars.NewLine & _
", @PO" & ControlChars.NewLine & _
", @Ship_Option" & ControlChars.NewLine & _
", @EmployeeID" & ControlChars.NewLine & _
", @Terms" & ControlChars.NewLine & _
", @Invoice_Date" & ControlChars.NewLine & _
", @Pay_By" & ControlChars.NewLine & _
", @Emailed_On" & ControlChars.NewLine & _
", @Ship_Other" & ControlChars.NewLine & _
", @Printed_On" & ControlChars.NewLine & _
", @Ship_Address_Same" & ControlChars.NewLine & _
", @Tax_Rate" & ControlChars.NewLine & _
", @Tax_Rate2" & ControlChars.NewLine & _
", @Last_Invoice" & ControlChars.NewLine & _
", @Template" & ControlChars.NewLine & _
", @Print_Due_Date" & ControlChars.NewLine & _
", @Recur_Days" & ControlChars.NewLine & _
", @BillTo_Text" & ControlChars.NewLine & _
", @No_Batch_Print" & ControlChars.NewLine & _
", @ShipTo_Text" & ControlChars.NewLine & _
", @Bill_Name" & ControlChars.NewLine & _
", @Recur_Autopay" & ControlChars.NewLine & _
");" & ControlChars.NewLine & _
ControlChars.NewLine & _
"RETURN @@identity;" & ControlChars.NewLine & _
"END;")

        ' Select * expands to every column of tblInvoices when the procedure runs, so
        ' Customer_Phone is returned without being named. ALTER TABLE ADD appends the column after
        ' the existing ones, so code reading by position sees it last. An Invoice_ID with no match
        ' returns an empty result set, not an error.
        runSQLUpdate("ALTER PROCEDURE [sp_Invoices_Select]" & ControlChars.NewLine & _
"@Invoice_ID Int" & ControlChars.NewLine & _
"AS" & ControlChars.NewLine & _
"BEGIN" & ControlChars.NewLine & _
"Select *" & ControlChars.NewLine & _
"From tblInvoices" & ControlChars.NewLine & _
"Where Invoice_ID = @Invoice_ID" & ControlChars.NewLine & _
"END;")

        ' Returns every invoice row with every column, Customer_Phone included, with no filter and
        ' no ORDER BY, so row order is whatever the server produces.
        runSQLUpdate("ALTER PROCEDURE [sp_Invoices_Select_All]" & ControlChars.NewLine & _
"AS" & ControlChars.NewLine & _
"BEGIN" & ControlChars.NewLine & _
"Select" & ControlChars.NewLine & _
"    *" & ControlChars.NewLine & _
"From tblInvoices" & ControlChars.NewLine & _
"END;")

        ' Overwrites every listed column of the row whose Invoice_ID matches, Customer_Phone
        ' included; Invoice_ID only locates the row and is never changed. Nothing is conditional,
        ' so a caller must pass the current value of each field it does not mean to change, and a
        ' NULL argument clears that column. As with the insert, no parameter has a default, so
        ' @Customer_Phone is now required. An unknown Invoice_ID updates zero rows without raising
        ' an error.
        runSQLUpdate("ALTER PROCEDURE [sp_Invoices_Update]" & ControlChars.NewLine & _
"@Invoice_ID Int" & ControlChars.NewLine & _
", 	@Customer_ID Float" & ControlChars.NewLine & _
", 	@Date_Created DateTime" & ControlChars.NewLine & _
", 	@Invoice_Number NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Date_Updated DateTime" & ControlChars.NewLine & _
", 	@Customer_Number NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Status NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Customer_Email NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Customer_Name NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Customer_Phone NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_Street1 NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_City NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_Street2 NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_State NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_State_Other NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_Country NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_Zip NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_Name NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_Street1 NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_City NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_Street2 NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_State NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_State_Other NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_Country NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_Zi NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Invoice_Notes NVarChar(MAX)" & ControlChars.NewLine & _
", 	@SubTotal Money" & ControlChars.NewLine & _
", 	@Shipping Money" & ControlChars.NewLine & _
", 	@Tax Money" & ControlChars.NewLine & _
", 	@Tax2 Money" & ControlChars.NewLine & _
", 	@BalanceDue Money" & ControlChars.NewLine & _
", 	@Total Money" & ControlChars.NewLine & _
", 	@Recur_Master Float" & ControlChars.NewLine & _
", 	@Next_Invoice DateTime" & ControlChars.NewLine & _
", 	@Recur_Type NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Past_Due Bit" & ControlChars.NewLine & _
", 	@Recur_Error Bit" & ControlChars.NewLine & _
", 	@PO NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Ship_Option Float" & ControlChars.NewLine & _
", 	@EmployeeID Int" & ControlChars.NewLine & _
", 	@Terms NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Invoice_Date DateTime" & ControlChars.NewLine & _
", 	@Pay_By DateTime" & ControlChars.NewLine & _
", 	@Emailed_On DateTime" & ControlChars.NewLine & _
", 	@Ship_Other NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Printed_On DateTime" & ControlChars.NewLine & _
", 	@Ship_Address_Same Bit" & ControlChars.NewLine & _
", 	@Tax_Rate Float" & ControlChars.NewLine & _
", 	@Tax_Rate2 Float" & ControlChars.NewLine & _
", 	@Last_Invoice DateTime" & ControlChars.NewLine & _
", 	@Template NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Print_Due_Date Bit" & ControlChars.NewLine & _
", 	@Recur_Days Float" & ControlChars.NewLine & _
", 	@BillTo_Text NVarChar(MAX)" & ControlChars.NewLine & _
", 	@No_Batch_Print Bit" & ControlChars.NewLine & _
", 	@ShipTo_Text NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Bill_Name NVarChar(MAX)" & ControlChars.NewLine & _
", 	@Recur_Autopay Bit" & ControlChars.NewLine & _
"AS" & ControlChars.NewLine & _
"BEGIN" & ControlChars.NewLine & _
"Update tblInvoices" & ControlChars.NewLine & _
"Set " & ControlChars.NewLine & _
"	Customer_ID = @Customer_ID" & ControlChars.NewLine & _
"	, Date_Created = @Date_Created" & ControlChars.NewLine & _
"	, Invoice_Number = @Invoice_Number" & ControlChars.NewLine & _
"	, Date_Updated = @Date_Updated" & ControlChars.NewLine & _
"	, Customer_Number = @Customer_Number" & ControlChars.NewLine & _
"	, Status = @Status" & ControlChars.NewLine & _
"	, Customer_Email = @Customer_Email" & ControlChars.NewLine & _
"	, Customer_Name = @Customer_Name" & ControlChars.NewLine & _
"	, Customer_Phone = @Customer_Phone" & ControlChars.NewLine & _
"	, Bill_Street1 = @Bill_Street1" & ControlChars.NewLine & _
"	, Bill_City = @Bill_City" & ControlChars.NewLine & _
"	, Bill_Street2 = @Bill_Street2" & ControlChars.NewLine & _
"	, Bill_State = @Bill_State" & ControlChars.NewLine & _
"	, Bill_State_Other = @Bill_State_Other" & ControlChars.NewLine & _
"	, Bill_Country = @Bill_Country" & ControlChars.NewLine & _
"	, Bill_Zip = @Bill_Zip" & ControlChars.NewLine & _
"	, Ship_Name = @Ship_Name" & ControlChars.NewLine & _
"	, Ship_Street1 = @Ship_Street1" & ControlChars.NewLine & _
"	, Ship_City = @Ship_City" & ControlChars.NewLine & _
"	, Ship_Street2 = @Ship_Street2" & ControlChars.NewLine & _
"	, Ship_State = @Ship_State" & ControlChars.NewLine & _
"	, Ship_State_Other = @Ship_State_Other" & ControlChars.NewLine & _
"	, Ship_Country = @Ship_Country" & ControlChars.NewLine & _
"	, Ship_Zi = @Ship_Zi" & ControlChars.NewLine & _
"	, Invoice_Notes = @Invoice_Notes" & ControlChars.NewLine & _
"	, SubTotal = @SubTotal" & ControlChars.NewLine & _
"	, Shipping = @Shipping" & ControlChars.NewLine & _
"	, Tax = @Tax" & ControlChars.NewLine & _
"	, Tax2 = @Tax2" & ControlChars.NewLine & _
"	, BalanceDue = @BalanceDue" & ControlChars.NewLine & _
"	, Total = @Total" & ControlChars.NewLine & _
"	, Recur_Master = @Recur_Master" & ControlChars.NewLine & _
"	, Next_Invoice = @Next_Invoice" & ControlChars.NewLine & _
"	, Recur_Type = @Recur_Type" & ControlChars.NewLine & _
"	, Past_Due = @Past_Due" & ControlChars.NewLine & _
"	, Recur_Error = @Recur_Error" & ControlChars.NewLine & _
"	, PO = @PO" & ControlChars.NewLine & _
"	, Ship_Option = @Ship_Option" & ControlChars.NewLine & _
"	, EmployeeID = @EmployeeID" & ControlChars.NewLine & _
"	, Terms = @Terms" & ControlChars.NewLine & _
"	, Invoice_Date = @Invoice_Date" & ControlChars.NewLine & _
"	, Pay_By = @Pay_By" & ControlChars.NewLine & _
"	, Emailed_On = @Emailed_On" & ControlChars.NewLine & _
"	, Ship_Other = @Ship_Other" & ControlChars.NewLine & _
"	, Printed_On = @Printed_On" & ControlChars.NewLine & _
"	, Ship_Address_Same = @Ship_Address_Same" & ControlChars.NewLine & _
"	, Tax_Rate = @Tax_Rate" & ControlChars.NewLine & _
"	, Tax_Rate2 = @Tax_Rate2" & ControlChars.NewLine & _
"	, Last_Invoice = @Last_Invoice" & ControlChars.NewLine & _
"	, Template = @Template" & ControlChars.NewLine & _
"	, Print_Due_Date = @Print_Due_Date" & ControlChars.NewLine & _
"	, Recur_Days = @Recur_Days" & ControlChars.NewLine & _
"	, BillTo_Text = @BillTo_Text" & ControlChars.NewLine & _
"	, No_Batch_Print = @No_Batch_Print" & ControlChars.NewLine & _
"	, ShipTo_Text = @ShipTo_Text" & ControlChars.NewLine & _
"	, Bill_Name = @Bill_Name" & ControlChars.NewLine & _
"	, Recur_Autopay = @Recur_Autopay" & ControlChars.NewLine & _
"Where Invoice_ID = @Invoice_ID " & ControlChars.NewLine & _
"END;")
    End Sub

    ''' <summary>
    ''' Creates the lookup table of custom-field kinds and seeds its three rows. The Ids 1, 2 and 3
    ''' are literal values, not identity values. sp_CustomFieldAndValue_Select_Active_By_Type_And_Id
    ''' hard-codes the same numbers for customer, product and invoice, so changing an Id here means
    ''' changing it there too. CustomField's foreign key points at this table, so this table has to
    ''' exist before Create_table_CustomField runs.
    ''' </summary>
    Private Sub Create_table_CustomFieldType()
        ' Reading from the table succeeds only when the table already exists, so this query serves
        ' as the existence test for the create batch below.
        Dim testSQLStatement As String = "SELECT * FROM [CustomFieldType]"
        ' Creation and the three seed INSERTs form one batch. Because Id is the primary key,
        ' running the INSERTs against an already seeded table would fail on a duplicate key, for
        ' example a second (1, 'Customer').
        Dim createSQLStatement As String = ("CREATE TABLE [CustomFieldType](                                      " & ControlChars.NewLine & _
        "       [Id] [int] NOT NULL,                                            " & ControlChars.NewLine & _
        "       [Name] [varchar](30) NOT NULL,                                  " & ControlChars.NewLine & _
        "   CONSTRAINT [PK_CustomFieldType] PRIMARY KEY CLUSTERED ([Id] ASC))   " & ControlChars.NewLine & _
        "                                                                       " & ControlChars.NewLine & _
        "INSERT INTO [CustomFieldType] ([Id],[Name]) VALUES (1, 'Customer')     " & ControlChars.NewLine & _
        "INSERT INTO [CustomFieldType] ([Id],[Name]) VALUES (2, 'Product')      " & ControlChars.NewLine & _
        "INSERT INTO [CustomFieldType] ([Id],[Name]) VALUES (3, 'Invoice')")

        ' Passes the existence test as the first argument and the create-and-seed batch as the
        ' second, the same pairing UpdateInvoicePhone uses for its column check. The seed rows
        ' live only inside the create batch, so nothing in this method inserts them into a table
        ' that already exists.
        runTryCatchSQLUpdate(testSQLStatement, createSQLStatement)
    End Sub

    ''' <summary>
    ''' Creates the table of user-defined fields. CustomFieldId is an identity starting at 1 and
    ''' stepping by 1, so the server assigns each new field its Id. The foreign key to
    ''' CustomFieldType means CustomFieldTypeId must be one of the seeded Ids, so a field of type 4
    ''' is rejected. It also means CustomFieldType must already exist when this batch runs.
    ''' IsSelected is NOT NULL, while FieldDisplayName may be NULL.
    ''' </summary>
    Private Sub Create_table_CustomField()
        ' CREATE TABLE and the ALTER that adds FK_CustomField_CustomFieldType travel in one batch,
        ' so the key is set up in the same round trip as the table. Without the ALTER,
        ' CustomFieldTypeId would go unchecked against the three seeded kinds.
        Dim statement As String = ("CREATE TABLE [CustomField](                                                      " & ControlChars.NewLine & _
        "       [CustomFieldId] [int] IDENTITY(1,1) NOT NULL,                               " & ControlChars.NewLine & _
        "       [CustomFieldTypeId] [int] NOT NULL,                                         " & ControlChars.NewLine & _
        "       [FieldDisplayName] [nvarchar](255) NULL,                                    " & ControlChars.NewLine & _
        "       [IsSelected] [bit] NOT NULL,                                                " & ControlChars.NewLine & _
        "   CONSTRAINT [PK_CustomField] PRIMARY KEY CLUSTERED ([CustomFieldId] ASC))        " & ControlChars.NewLine & _
        "                                                                                   " & ControlChars.NewLine & _
        "   ALTER TABLE [CustomField]                                                       " & ControlChars.NewLine & _
        "   ADD                                                                             " & ControlChars.NewLine & _
        "   CONSTRAINT [FK_CustomField_CustomFieldType] FOREIGN KEY ([CustomFieldTypeId])   " & ControlChars.NewLine & _
        "   REFERENCES [CustomFieldType] ([Id])")

        ' Unlike the CustomFieldType step, the create batch itself goes in the first argument and
        ' the second is empty, so no separate existence query is paired with it.
        runTryCatchSQLUpdate(statement, "")
    End Sub

    ''' <summary>
    ''' Drops and recreates the procedure that lists custom-field definitions of one kind. It
    ''' returns both selected and unselected fields and no stored values. By contrast,
    ''' sp_CustomFieldAndValue_Select_Active_By_Type_And_Id keeps only IsSelected = 1 and attaches
    ''' values.
    ''' </summary>
    Private Sub Create_sp_CustomField_Select_By_Type()
        ' DROP PROCEDURE raises an error when the procedure does not exist, as on a database being
        ' upgraded for the first time. The drop goes through runTryCatchSQLUpdate with an empty
        ' second argument, while the CREATE below goes through runSQLUpdate. Dropping first
        ' matters because CREATE PROCEDURE fails on a name that is already taken.
        runTryCatchSQLUpdate("DROP PROCEDURE [sp_CustomField_Select_By_Type]", "")

        ' @TypeId = 0 acts as a wildcard: the OR makes the condition true for every row, so 0
        ' returns all custom fields of every kind, while 2 returns only product fields. A type Id
        ' with no fields, such as 5, returns an empty result set.
        Dim statement As String = ("CREATE PROCEDURE [sp_CustomField_Select_By_Type]         " & ControlChars.NewLine & _
        "      @TypeId [int]                                        " & ControlChars.NewLine & _
        "  AS                                                       " & ControlChars.NewLine & _
        "  BEGIN                                                    " & ControlChars.NewLine & _
        "      SELECT                                               " & ControlChars.NewLine & _
        "          CustomFieldId                                    " & ControlChars.NewLine & _
        "          , CustomFieldTypeId                              " & ControlChars.NewLine & _
        "          , FieldDisplayName                               " & ControlChars.NewLine & _
        "          , IsSelected                                     " & ControlChars.NewLine & _
        "      FROM [CustomField]                                   " & ControlChars.NewLine & _
        "      WHERE [CustomFieldTypeId] = @TypeId OR @TypeId = 0   " & ControlChars.NewLine & _
        "  END;")

        ' Runs after the drop above because CREATE PROCEDURE fails if a procedure of the same name
        ' is still present.
        runSQLUpdate(statement)
    End Sub

    ''' <summary>
    ''' Drops and recreates the procedure that adds one field definition, in the same
    ''' drop-then-create order as Create_sp_CustomField_Select_By_Type.
    ''' </summary>
    Private Sub Create_sp_CustomField_Insert()
        ' The drop must precede the CREATE below, since this procedure is created rather than
        ' altered.
        runTryCatchSQLUpdate("DROP PROCEDURE [sp_CustomField_Insert]", "")

        ' CustomFieldId is not a parameter because the identity column assigns it. RETURN
        ' @@identity passes back the last identity value made in the session, which after this
        ' insert is the new CustomFieldId unless a trigger inserts into another identity table. A
        ' caller reads it from a return-value parameter. @IsSelected must not be NULL because the
        ' column is NOT NULL. @CustomFieldTypeId must be 1, 2 or 3 to satisfy the foreign key.
        Dim statement As String = ("CREATE PROCEDURE [sp_CustomField_Insert] " & ControlChars.NewLine & _
        "     @CustomFieldTypeId [Int]              " & ControlChars.NewLine & _
        "     , @FieldDisplayName [NVarChar](255)   " & ControlChars.NewLine & _
        "     , @IsSelected [Bit]                   " & ControlChars.NewLine & _
        "AS                                         " & ControlChars.NewLine & _
        "BEGIN                                      " & ControlChars.NewLine & _
        "     INSERT INTO [CustomField]             " & ControlChars.NewLine & _
        "     (                                     " & ControlChars.NewLine & _
        "       CustomFieldTypeId                   " & ControlChars.NewLine & _
        "       , FieldDisplayName                  " & ControlChars.NewLine & _
        "       , IsSelected                        " & ControlChars.NewLine & _
        "     )                                     " & ControlChars.NewLine & _
        "     VALUES                                " & ControlChars.NewLine & _
        "     (                                     " & ControlChars.NewLine & _
        "       @CustomFieldTypeId                  " & ControlChars.NewLine & _
        "       , @FieldDisplayName                 " & ControlChars.NewLine & _
        "       , @IsSelected                       " & ControlChars.NewLine & _
        "     )                                     " & ControlChars.NewLine & _
        "RETURN @@identity;                         " & ControlChars.NewLine & _
        "END;")

        ' The procedure has no existence check of its own, so a second call with the same kind and
        ' display name adds a second, separate field definition.
        runSQLUpdate(statement)
    End Sub

    ''' <summary>
    ''' Drops and recreates the procedure that edits a field definition. Only the display name and
    ''' the selected flag can change. CustomFieldTypeId is not a parameter, so a field's kind stays
    ''' fixed, and moving a field between customer, product and invoice needs a new row.
    ''' </summary>
    Private Sub Create_sp_CustomField_Update()
        ' Dropped first for the same reason as the other custom-field procedures: the text below
        ' uses CREATE, which fails on an existing name.
        runTryCatchSQLUpdate("DROP PROCEDURE [sp_CustomField_Update]", "")

        ' Both columns are overwritten on every call. A caller that only toggles IsSelected must
        ' still pass the current display name, or the name becomes whatever is passed, NULL
        ' included. An unknown @CustomFieldId updates no row and raises no error.
        Dim statement As String = ("CREATE PROCEDURE [sp_CustomField_Update] " & ControlChars.NewLine & _
        "     @CustomFieldId [Int]                  " & ControlChars.NewLine & _
        "     , @FieldDisplayName [NVarChar](255)   " & ControlChars.NewLine & _
        "     , @IsSelected [Bit]                   " & ControlChars.NewLine & _
        "AS                                         " & ControlChars.NewLine & _
        "BEGIN                                      " & ControlChars.NewLine & _
        "     UPDATE [CustomField]                  " & ControlChars.NewLine & _
        "     SET                                   " & ControlChars.NewLine & _
        "       FieldDisplayName = @FieldDisplayName" & ControlChars.NewLine & _
        "       , IsSelected = @IsSelected          " & ControlChars.NewLine & _
        "     WHERE CustomFieldId = @CustomFieldId  " & ControlChars.NewLine & _
        "END;")

        ' Because of the drop-then-create pattern, each run replaces whatever procedure body is on
        ' the server with exactly this text.
        runSQLUpdate(statement)
    End Sub

    ''' <summary>
    ''' Creates the table that stores each field's value against a customer, product or invoice. It
    ''' has no primary key; UQ_CustomFieldValue covers FieldId together with the three entity
    ''' columns instead. SQL Server treats NULLs as equal in a unique constraint, so FieldId 5 with
    ''' CustomerId 7 and NULL ProductId and InvoiceId can be stored only once, giving one value per
    ''' field per customer. The foreign keys require CustomField, tblCustomers, tblProducts and
    ''' tblInvoices to exist before this batch runs, and every stored id must match a row there.
    ''' </summary>
    Private Sub Create_table_CustomFieldValue()
        ' Values are kept as nvarchar(255) text whatever the field represents, so a number or date
        ' must be converted by whoever writes it. Inserting more than 255 characters fails with a
        ' truncation error. The unique constraint is declared inside CREATE TABLE, while the four
        ' foreign keys are added by separate ALTERs in the same batch.
        Dim statement As String = ("CREATE TABLE [CustomFieldValue](                                                             " & ControlChars.NewLine & _
        "       [FieldId] [int] NOT NULL,                                                               " & ControlChars.NewLine & _
        "       [FieldValue] [nvarchar](255) NULL,                                                      " & ControlChars.NewLine & _
        "       [CustomerId] [int] NULL,                                                                " & ControlChars.NewLine & _
        "       [ProductId] [int] NULL,                                                                 " & ControlChars.NewLine & _
        "       [InvoiceId] [int] NULL,                                                                 " & ControlChars.NewLine & _
        "   CONSTRAINT [UQ_CustomFieldValue] UNIQUE ([FieldId], [CustomerId], [ProductId], [InvoiceId]))" & ControlChars.NewLine & _
        "                                                                                               " & ControlChars.NewLine & _
        "   ALTER TABLE [CustomFieldValue]                                                              " & ControlChars.NewLine & _
        "   ADD                                                                                         " & ControlChars.NewLine & _
        "   CONSTRAINT [FK_CustomFieldValue_CustomField] FOREIGN KEY ([FieldId])                        " & ControlChars.NewLine & _
        "   REFERENCES [CustomField] ([CustomFieldId])                                                  " & ControlChars.NewLine & _
        "                                                                                               " & ControlChars.NewLine & _
        "   ALTER TABLE [CustomFieldValue]                                                              " & ControlChars.NewLine & _
        "   ADD                                                                                         " & ControlChars.NewLine & _
        "   CONSTRAINT [FK_CustomFieldValue_tblCustomers] FOREIGN KEY ([CustomerId])                    " & ControlChars.NewLine & _
        "   REFERENCES [tblCustomers] ([Customer_ID])                                                   " & ControlChars.NewLine & _
        "                                                                                               " & ControlChars.NewLine & _
        "   ALTER TABLE [CustomFieldValue]                                                              " & ControlChars.NewLine & _
        "   ADD                                                                                         " & ControlChars.NewLine & _
        "   CONSTRAINT [FK_CustomFieldValue_tblProducts] FOREIGN KEY ([ProductId])                      " & ControlChars.NewLine & _
        "   REFERENCES [tblProducts] ([Product_ID])                                                     " & ControlChars.NewLine & _
        "                                                                                               " & ControlChars.NewLine & _
        "   ALTER TABLE [CustomFieldValue]                                                              " & ControlChars.NewLine & _
        "   ADD                                                                                         " & ControlChars.NewLine & _
        "   CONSTRAINT [FK_CustomFieldValue_tblInvoices] FOREIGN KEY ([InvoiceId])                      " & ControlChars.NewLine & _
        "   REFERENCES [tblInvoices] ([Invoice_ID])")

        ' As with CustomField, the whole create batch is the first argument and the second is
        ' empty.
        runTryCatchSQLUpdate(statement, "")
    End Sub

    Private Sub Create_sp_CustomFieldAndValue_Select_Active_By_Type_And_Id()
        ' The drop comes first because the text below creates the procedure rather than altering
        ' it.
        runTryCatchSQLUpdate("DROP PROCEDURE [sp_CustomFieldAndValue_Select_Active_By_Type_And_Id]", "")

        ' The three DECLAREs repeat the Ids seeded into CustomFieldType and must stay equal to
        ' them. The table variable first keeps only selected fields of the requested kind. Then
        ' the IF matching @TypeId joins it to CustomFieldValue on that kind's entity column. The
        ' LEFT JOIN keeps fields with no stored value: for TypeId 1 and EntityId 42, two selected
        ' customer fields with a value saved for only one return two rows, the second with Value
        ' NULL. Any other TypeId matches no IF, so no result set is returned at all.
        Dim statement As String = ("CREATE PROCEDURE [sp_CustomFieldAndValue_Select_Active_By_Type_And_Id]   " & ControlChars.NewLine & _
        "       @TypeId [int]                                                       " & ControlChars.NewLine & _
        "       , @EntityId [int]                                                   " & ControlChars.NewLine & _
        "AS                                                                         " & ControlChars.NewLine & _
        "BEGIN                                                                      " & ControlChars.NewLine & _
        "   DECLARE @customerTypeId int = 1                                         " & ControlChars.NewLine & _
        "   DECLARE @productTypeId int = 2                                          " & ControlChars.NewLine & _
        "   DECLARE @invoiceTypeId int = 3                                          " & ControlChars.NewLine & _
        "                                                                           " & ControlChars.NewLine & _
        "   DECLARE @CustomFieldTemp TABLE (                                        " & ControlChars.NewLine & _
        "       [Id] int,                                                           " & ControlChars.NewLine & _
        "       [TypeId] int,                                                       " & ControlChars.NewLine & _
        "       [DisplayName] varchar(255)                                          " & ControlChars.NewLine & _
        "   );                                                                      " & ControlChars.NewLine & _
        "                                                                           " & ControlChars.NewLine & _
        "   INSERT INTO @CustomFieldTemp (Id, TypeId, DisplayName)                  " & ControlChars.NewLine & _
        "       SELECT                                                              " & ControlChars.NewLine & _
        "           cf.CustomFieldId                                                " & ControlChars.NewLine & _
        "           , cf.CustomFieldTypeId                                          " & ControlChars.NewLine & _
        "           , cf.FieldDisplayName                                           " & ControlChars.NewLine & _
        "       FROM [CustomField] cf                                               " & ControlChars.NewLine & _
        "       WHERE cf.[CustomFieldTypeId] = @TypeId AND cf.[IsSelected] = 1      " & ControlChars.NewLine & _
        "                                                                           " & ControlChars.NewLine & _
        "   IF @TypeId = @customerTypeId                                            " & ControlChars.NewLine & _
        "   BEGIN                                                                   " & ControlChars.NewLine & _
        "       SELECT cf.*, cfv.FieldValue as [Value]                              " & ControlChars.NewLine & _
        "       FROM @CustomFieldTemp cf                                            " & ControlChars.NewLine & _
        "       LEFT JOIN [CustomFieldValue] cfv ON cfv.[CustomerId] = @EntityId    " & ControlChars.NewLine & _
        "                                       AND cfv.[FieldId] = cf.[Id]         " & ControlChars.NewLine & _
        "   END                                                                     " & ControlChars.NewLine & _
        "                                                                           " & ControlChars.NewLine & _
        "   IF @TypeId = @productTypeId                                             " & ControlChars.NewLine & _
        "   BEGIN                                                                   " & ControlChars.NewLine & _
        "       SELECT cf.*, cfv.FieldValue as [Value]                              " & ControlChars.NewLine & _
        "       FROM @CustomFieldTemp cf                                            " & ControlChars.NewLine & _
        "       LEFT JOIN [CustomFieldValue] cfv ON cfv.[ProductId] = @EntityId     " & ControlChars.NewLine & _
        "                                       AND cfv.[FieldId] = cf.[Id]         " & ControlChars.NewLine & _
        "   END                                                                     " & ControlChars.NewLine & _
        "                                                                           " & ControlChars.NewLine & _
        "   IF @TypeId = @invoiceTypeId                                             " & ControlChars.NewLine & _
        "   BEGIN                                                                   " & ControlChars.NewLine & _
        "       SELECT cf.*, cfv.FieldValue as [Value]                              " & ControlChars.NewLine & _
        "       FROM @CustomFieldTemp cf                                            " & ControlChars.NewLine & _
        "       LEFT JOIN [CustomFieldValue] cfv ON cfv.[InvoiceId] = @EntityId     " & ControlChars.NewLine & _
        "                                       AND cfv.[FieldId] = cf.[Id]         " & ControlChars.NewLine & _
        "   END                                                                     " & ControlChars.NewLine & _
        "END;")

        ' The result columns are Id, TypeId and DisplayName from the table variable plus Value.
        ' Code reading this result must use those names, not CustomFieldId or FieldDisplayName as
        ' returned by sp_CustomField_Select_By_Type.
        runSQLUpdate(statement)
    End Sub
End Class
