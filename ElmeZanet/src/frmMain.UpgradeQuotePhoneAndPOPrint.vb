' Brings an existing database forward by adding a customer phone column to tblQuotes and rewriting
' the stored procedures that read, write and print quotes and purchase orders.
' updateQuote_AddCustomerPhone adds the column first and then replaces six procedures in turn. The
' phone value then travels from the insert and update parameters into tblQuotes, back out through
' the quote selects, and in from customer edits that refresh open quotes and invoices.
' UpdatePOPrint separately replaces the purchase order print query. Every statement is an ALTER,
' so each procedure must already exist, and each statement text is sent whole through
' runSQLUpdate.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports System.Web.Mail
Imports Library.Tables
Imports Library.Filters
Imports Library.Adding
Imports Library.Editing
Imports Library.Deleting
Imports Library.Tool
Imports System.Data.DBConvert
Imports System.Data.SqlClient
Imports Library.Reports_Win

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


#Region " Menu Methods "
    ''' <summary>
    ''' Runs seven statements in a fixed order: the column addition, then one ALTER PROCEDURE each
    ''' for the print select, insert, single select, select-all, update and customer propagation
    ''' procedures. The order matters because, when a procedure is altered, SQL Server checks the
    ''' column names it uses against tables that already exist. The procedures naming Customer_Phone
    ''' on tblQuotes would be rejected if they ran before the column was added. Each ALTER replaces
    ''' the entire procedure text, so repeating one leaves the same definition rather than stacking
    ''' changes.
    ''' </summary>
    Private Sub updateQuote_AddCustomerPhone()

        ' The column is declared without NOT NULL or a default, so under the usual connection
        ' settings quotes that already exist hold NULL for the phone until an update writes one.
        ' The procedures below take @Customer_Phone as NVarChar(MAX). Under SQL Server's default
        ' ANSI_WARNINGS setting, a value longer than 255 characters makes the insert or update
        ' fail with a truncation error instead of being cut short. Widening the column means
        ' changing this type, since the parameters already accept any length.
        TryAddColumn("ALTER TABLE [tblQuotes] ADD [Customer_Phone] NVarChar(255);")

        ' Returns one row per item of the requested quote, each repeating the quote header and the
        ' tblSettings columns. tblSettings is joined by comma without a condition, so with one
        ' settings row a quote of three items yields three rows. The left outer join keeps a quote
        ' with no items as one row whose item columns are NULL. Bill_CSZ for city Austin, state TX
        ' and zip 78701 is 'Austin TX, 78701'; a NULL in any part makes the whole value NULL under
        ' default settings. Fragments end with vbCrLf because the inline -- remarks would
        ' otherwise swallow all following SQL.
        runSQLUpdate("ALTER PROCEDURE [sp_Quote_Select_Print]" & vbCrLf & _
       "       @Quote_ID int" & vbCrLf & _
       "   AS" & vbCrLf & _
       "   BEGIN" & vbCrLf & _
       "       Select" & vbCrLf & _
       "           tblQuotes.Quote_ID" & vbCrLf & _
       "           , Customer_ID" & vbCrLf & _
       "           , Date_Created" & vbCrLf & _
       "           , Quote_Number" & vbCrLf & _
       "           , Date_Updated" & vbCrLf & _
       "           , Customer_Number" & vbCrLf & _
       "           , Status" & vbCrLf & _
       "           , Customer_Email" & vbCrLf & _
       "           , Customer_Name" & vbCrLf & _
       "           , Bill_Street1" & vbCrLf & _
       "           , Bill_City" & vbCrLf & _
       "           , Bill_Street2" & vbCrLf & _
       "           , Bill_State" & vbCrLf & _
       "           , Bill_State_Other" & vbCrLf & _
       "           , Bill_Country" & vbCrLf & _
       "           , Bill_Zip" & vbCrLf & _
       "           , Bill_City + ' ' + Bill_State + ', ' + Bill_Zip as [Bill_CSZ]" & vbCrLf & _
       "           , Ship_Name" & vbCrLf & _
       "           , Ship_Street1" & vbCrLf & _
       "           , Ship_City" & vbCrLf & _
       "           , Ship_Street2" & vbCrLf & _
       "           , Ship_State" & vbCrLf & _
       "           , Ship_State_Other" & vbCrLf & _
       "           , Ship_Country" & vbCrLf & _
       "           , Ship_Zip" & vbCrLf & _
       "           , Ship_City + ' ' + Ship_State + ', ' + Ship_Zip as [Ship_CSZ]" & vbCrLf & _
       "           , Quote_Notes" & vbCrLf & _
       "           , SubTotal" & vbCrLf & _
       "           , Shipping" & vbCrLf & _
       "           , Tax" & vbCrLf & _
       "           , Tax2" & vbCrLf & _
       "           , BalanceDue" & vbCrLf & _
       "           , Total" & vbCrLf & _
       "           , Ship_Option" & vbCrLf & _
       "           , tblQuotes.EmployeeID" & vbCrLf & _
       "           , Terms" & vbCrLf & _
       "           , Quote_Date" & vbCrLf & _
       "           , Pay_By" & vbCrLf & _
       "           , Emailed_On" & vbCrLf & _
       "           , Ship_Other" & vbCrLf & _
       "           , Printed_On" & vbCrLf & _
       "           , Ship_Address_Same" & vbCrLf & _
       "           , tblQuotes.Tax_Rate" & vbCrLf & _
       "           , tblQuotes.Tax_Rate2" & vbCrLf & _
       "           , Template" & vbCrLf & _
       "           , Print_Due_Date" & vbCrLf & _
       "           , BillTo_Text" & vbCrLf & _
       "           , No_Batch_Print" & vbCrLf & _
       "           , ShipTo_Text" & vbCrLf & _
       "           , Bill_Name" & vbCrLf & _
       "           , Recur_Autopay" & vbCrLf & _
       "           , Valid_Until" & vbCrLf & _
       "      --Invoice tems" & vbCrLf & _
       "           , Item_ID" & vbCrLf & _
       "           , Product_ID" & vbCrLf & _
       "           , Product_Number" & vbCrLf & _
       "           , Product_Name" & vbCrLf & _
       "           , SKU" & vbCrLf & _
       "           , Description" & vbCrLf & _
       "           , Quantity" & vbCrLf & _
       "           , Price" & vbCrLf & _
       "           , Cost" & vbCrLf & _
       "           , Taxable" & vbCrLf & _
       "           , Taxable2" & vbCrLf & _
       "           , Item_Order" & vbCrLf & _
       "           , Memo_Item" & vbCrLf & _
       "           , Bin_Location" & vbCrLf & _
       "       --System Settings" & vbCrLf & _
       "           , Company_Name" & vbCrLf & _
       "           , Company_Address1" & vbCrLf & _
       "           , Company_Address2" & vbCrLf & _
       "           , Company_City" & vbCrLf & _
       "           , Company_State" & vbCrLf & _
       "           , Company_State_Other" & vbCrLf & _
       "           , Company_Zip" & vbCrLf & _
       "           , Company_Country" & vbCrLf & _
       "           , Company_Phone" & vbCrLf & _
       "           , Company_Fax" & vbCrLf & _
       "           , Company_Email" & vbCrLf & _
       "           , Company_Website" & vbCrLf & _
       "           , Invoice_Email_Body" & vbCrLf & _
       "           , Text_Invoice" & vbCrLf & _
       "           , Invoice_Footer" & vbCrLf & _
       "           , Invoice_Note" & vbCrLf & _
       "           , Tax_Text" & vbCrLf & _
       "           , Invoice_Font" & vbCrLf & _
       "           , Invoice_CC_Email" & vbCrLf & _
       "           , Invoice_Payment_Print" & vbCrLf & _
       "           , Date_Mask" & vbCrLf & _
       "           , CC_Partner" & vbCrLf & _
       "           , Invoice_Mode" & vbCrLf & _
       "           , Invoice_Text_Banner" & vbCrLf & _
       "           , Inc_Name" & vbCrLf & _
       "           , Inc_Address" & vbCrLf & _
       "           , Inc_Contact" & vbCrLf & _
       "           , Inc_Webpage" & vbCrLf & _
       "           , Inc_Email" & vbCrLf & _
       "           , Inc_Phone" & vbCrLf & _
       "           , Inc_Fax" & vbCrLf & _
       "           , Invoice_Save_Customer" & vbCrLf & _
       "           , Tax_Text2" & vbCrLf & _
       "           , Always_Show_Tax2" & vbCrLf & _
       "           , Invoice_Title" & vbCrLf & _
       "           , BillTo_Format" & vbCrLf & _
       "           , ShipTo_Format" & vbCrLf & _
       "           , Currency_Symbol" & vbCrLf & _
       "           , Default_Ship_Rate" & vbCrLf & _
       "           , Default_Ship_Option" & vbCrLf & _
       "           , SKU_Header" & vbCrLf & _
       "           , Description_Header" & vbCrLf & _
       "           , Quantity_Header" & vbCrLf & _
       "           , Price_Header" & vbCrLf & _
       "           , Total_Header" & vbCrLf & _
       "           , Invoice_Text_Banner2" & vbCrLf & _
       "           , Return_Receipt" & vbCrLf & _
       "           , Email_Format_Text" & vbCrLf & _
       "           , Email_Format_Embedded" & vbCrLf & _
       "           , Email_Format_PDF" & vbCrLf & _
       "           , Email_Format_Image" & vbCrLf & _
       "           , Ttitle2" & vbCrLf & _
       "           , Link_Addresses" & vbCrLf & _
       "           , Cust_Default_Paper_Invoice" & vbCrLf & _
       "           , Cust_Default_Email_Invoice" & vbCrLf & _
       "           , Cust_Default_mailing_List" & vbCrLf & _
       "           , Cust_Default_Always_Penalize" & vbCrLf & _
       "           , Cust_Default_Always_Forward" & vbCrLf & _
       "           , Default_Country" & vbCrLf & _
       "           , Save_State_List" & vbCrLf & _
       "           , Always_Display_ShipTo" & vbCrLf & _
       "           , Disable_Product_Combo" & vbCrLf & _
       "           , Account_Num_Header" & vbCrLf & _
       "           , Date_Header" & vbCrLf & _
       "           , Due_Date_Header" & vbCrLf & _
       "           , BillTo_Header" & vbCrLf & _
       "           , ShipTo_Header" & vbCrLf & _
       "           , Subtotal_Header" & vbCrLf & _
       "           , Invoice_Total_Header" & vbCrLf & _
       "           , Payments_Header" & vbCrLf & _
       "           , Balance_Header" & vbCrLf & _
       "           , PO_Header" & vbCrLf & _
       "           , Sales_Rep_Header" & vbCrLf & _
       "           , Invoice_Num_Header" & vbCrLf & _
       "           , Terms_Header" & vbCrLf & _
       "           , Past_Due_Header" & vbCrLf & _
       "           , Shipping_Header" & vbCrLf & _
       "           , Use_CRAM" & vbCrLf & _
       "           , Statement_detail" & vbCrLf & _
       "           , Invoice_Printer" & vbCrLf & _
       "           , Statement_Printer" & vbCrLf & _
       "           , Statement_Email_From" & vbCrLf & _
       "           , Statement_Email_Subject" & vbCrLf & _
       "           , Statement_Email_Body" & vbCrLf & _
       "           , Past_Due_Grace" & vbCrLf & _
       "           , Tax_Shipping_Tax2" & vbCrLf & _
       "           , Use_Taxable_Total" & vbCrLf & _
       "           , Product_Tax_1_Default" & vbCrLf & _
       "           , Product_Tax_2_Default" & vbCrLf & _
       "           , Unpaid_Statements" & vbCrLf & _
       "           , Print_Due_Dates" & vbCrLf & _
       "           , No_Credit_Use" & vbCrLf & _
       "           , Default_Quote_Note" & vbCrLf & _
       "           , Default_Quote_Template" & vbCrLf & _
       "           , Next_Quote_Number" & vbCrLf & _
       "           , Quote_Prefix" & vbCrLf & _
       "           , Quote_Random" & vbCrLf & _
       "           , Customer_Sync" & vbCrLf & _
       "           , Quote_Printer" & vbCrLf & _
       "           , Quote_Email_From" & vbCrLf & _
       "           , Quote_Email_Subject" & vbCrLf & _
       "           , Quote_Email_Body" & vbCrLf & _
       "           , Quote_Account_Num_Header" & vbCrLf & _
       "           , Quote_Date_Header" & vbCrLf & _
       "           , Quote_Subtotal_Header" & vbCrLf & _
       "           , Quote_Total_Header" & vbCrLf & _
       "           , Quote_Num_Header" & vbCrLf & _
       "           , Quote_Quantity_Header" & vbCrLf & _
       "           , Quote_SKU_Header" & vbCrLf & _
       "           , Quote_Description_Header" & vbCrLf & _
       "           , Quote_Price_Header" & vbCrLf & _
       "           , Quote_Line_Total_Header" & vbCrLf & _
       "           , Quote_Title" & vbCrLf & _
       "           , Quote_Footer" & vbCrLf & _
       "           , Quote_Valid_Until_Header" & vbCrLf & _
       "           , Quote_Show_Valid_Date" & vbCrLf & _
       "           , Print_Valid_Until" & vbCrLf & _
       "           , Late_Fee_Type" & vbCrLf & _
       "           , Late_Fee_SKU" & vbCrLf & _
       "           , Late_Fee_Name" & vbCrLf & _
       "           , Late_Fee_Desc" & vbCrLf & _
       "           , Late_Fee_Value" & vbCrLf & _
       "           , Late_Fee_Taxable1" & vbCrLf & _
       "           , Late_Fee_Taxable2" & vbCrLf & _
       "           , Late_Fee_From" & vbCrLf & _
       "           , Late_Fee_To" & vbCrLf & _
       "           , Late_Fee_Apply_Multiple" & vbCrLf & _
       "           , Late_Fee_Memo_Item" & vbCrLf & _
       "           , Envelope_Printer" & vbCrLf & _
       "           , Envelope_Address" & vbCrLf & _
       "           , Invoice_Payment_Email" & vbCrLf & _
       "           , Envelope_Return_Address" & vbCrLf & _
       "           , Bin_location_Header" & vbCrLf & _
       "       From tblSettings, tblQuotes" & vbCrLf & _
       "       Left Outer Join tblQuoteItems On tblQuotes.Quote_ID  = tblQuoteItems.Quote_ID " & vbCrLf & _
       "       Where tblQuotes.Quote_ID = @Quote_ID" & vbCrLf & _
       "   END;")

        ' Inserts one quote and hands back the new key through RETURN @@identity. That key arrives
        ' as the procedure's return value, not as a result set, so a caller must read the
        ' return-value parameter to learn the Quote_ID. @@identity reports the last identity made
        ' in the session, including one created by a trigger this insert fires. No parameter has a
        ' default, so every one must be supplied. The column list and VALUES list pair up by
        ' position, so a new field needs matching entries in the parameters, columns and values.
        ' Fragments join without line breaks, so each starts with spaces to keep tokens apart.
        runSQLUpdate("ALTER PROCEDURE [sp_Quotes_Insert]" & _
                    "       @Customer_ID Float" & _
                    "       , 	@Inhvoice_ID Int" & _
                    "       , 	@Date_Created DateTime" & _
                    "       , 	@Quote_Number NVarChar(MAX)" & _
                    "       , 	@Date_Updated DateTime" & _
                    "       , 	@Customer_Number NVarChar(MAX)" & _
                    "       , 	@Status NVarChar(MAX)" & _
                    "       , 	@Customer_Email NVarChar(MAX)" & _
                    "       , 	@Customer_Name NVarChar(MAX)" & _
                    "       , 	@Customer_Phone NVarChar(MAX)" & _
                    "       , 	@Bill_Street1 NVarChar(MAX)" & _
                    "       , 	@Bill_City NVarChar(MAX)" & _
                    "       , 	@Bill_Street2 NVarChar(MAX)" & _
                    "       , 	@Bill_State NVarChar(MAX)" & _
                    "       , 	@Bill_State_Other NVarChar(MAX)" & _
                    "       , 	@Bill_Country NVarChar(MAX)" & _
                    "       , 	@Bill_Zip NVarChar(MAX)" & _
                    "       , 	@Ship_Name NVarChar(MAX)" & _
                    "       , 	@Ship_Street1 NVarChar(MAX)" & _
                    "       , 	@Ship_City NVarChar(MAX)" & _
                    "       , 	@Ship_Street2 NVarChar(MAX)" & _
                    "       , 	@Ship_State NVarChar(MAX)" & _
                    "       , 	@Ship_State_Other NVarChar(MAX)" & _
                    "       , 	@Ship_Country NVarChar(MAX)" & _
                    "       , 	@Ship_Zip NVarChar(MAX)" & _
                    "       , 	@Quote_Notes NVarChar(MAX)" & _
                    "       , 	@SubTotal Money" & _
                    "       , 	@Shipping Money" & _
                    "       , 	@Tax Money" & _
                    "       , 	@Tax2 Money" & _
                    "       , 	@BalanceDue Money" & _
                    "       , 	@Total Money" & _
                    "       , 	@PO NVarChar(MAX)" & _
                    "       , 	@Ship_Option Float" & _
                    "       , 	@EmployeeID Int" & _
                    "       , 	@Terms NVarChar(MAX)" & _
                    "       , 	@Quote_Date DateTime" & _
                    "       , 	@Pay_By DateTime" & _
                    "       , 	@Emailed_On DateTime" & _
                    "       , 	@Ship_Other NVarChar(MAX)" & _
                    "       , 	@Printed_On DateTime" & _
                    "       , 	@Ship_Address_Same Bit" & _
                    "       , 	@Tax_Rate Float" & _
                    "       , 	@Tax_Rate2 Float" & _
                    "       , 	@Template NVarChar(MAX)" & _
                    "       , 	@Print_Due_Date Bit" & _
                    "       , 	@BillTo_Text NVarChar(MAX)" & _
                    "       , 	@No_Batch_Print Bit" & _
                    "       , 	@ShipTo_Text NVarChar(MAX)" & _
                    "       , 	@Bill_Name NVarChar(MAX)" & _
                    "       , 	@Recur_Autopay Bit" & _
                    "       , 	@Valid_Until DateTime" & _
                    "   AS" & _
                    "   BEGIN" & _
                    "       Insert Into tblQuotes" & _
                    "       (" & _
                        "            Customer_ID" & _
                        "           , Inhvoice_ID" & _
                        "           , Date_Created" & _
                        "           , Quote_Number" & _
                        "           , Date_Updated" & _
                        "           , Customer_Number" & _
                        "           , Status" & _
                        "           , Customer_Email" & _
                        "           , Customer_Name" & _
                        "           , Customer_Phone" & _
                        "           , Bill_Street1" & _
                        "           , Bill_City" & _
                        "           , Bill_Street2" & _
                        "           , Bill_State" & _
                        "           , Bill_State_Other" & _
                        "           , Bill_Country" & _
                        "           , Bill_Zip" & _
                        "           , Ship_Name" & _
                        "           , Ship_Street1" & _
                        "           , Ship_City" & _
                        "           , Ship_Street2" & _
                        "           , Ship_State" & _
                        "           , Ship_State_Other" & _
                        "           , Ship_Country" & _
                        "           , Ship_Zip" & _
                        "           , Quote_Notes" & _
                        "           , SubTotal" & _
                        "           , Shipping" & _
                        "           , Tax" & _
                        "           , Tax2" & _
                        "           , BalanceDue" & _
                        "           , Total" & _
                        "           , PO" & _
                        "           , Ship_Option" & _
                        "           , EmployeeID" & _
                        "           , Terms" & _
                        "           , Quote_Date" & _
                        "           , Pay_By" & _
                        "           , Emailed_On" & _
                        "           , Ship_Other" & _
                        "           , Printed_On" & _
                        "           , Ship_Address_Same" & _
                        "           , Tax_Rate" & _
                        "           , Tax_Rate2" & _
                        "           , Template" & _
                        "           , Print_Due_Date" & _
                        "           , BillTo_Text" & _
                        "           , No_Batch_Print" & _
                        "           , ShipTo_Text" & _
                        "           , Bill_Name" & _
                        "           , Recur_Autopay" & _
                        "           , Valid_Until" & _
                        "       )" & _
                        "       VALUES" & _
                        "        (" & _
                        "        @Customer_ID" & _
                        "       , @Inhvoice_ID" & _
                        "       , @Date_Created" & _
                        "       , @Quote_Number" & _
                        "       , @Date_Updated" & _
                        "       , @Customer_Number" & _
                        "       , @Status" & _
                        "       , @Customer_Email" & _
                        "       , @Customer_Name" & _
                        "       , @Customer_Phone" & _
                        "       , @Bill_Street1" & _
                        "       , @Bill_City" & _
                        "       , @Bill_Street2" & _
                        "       , @Bill_State" & _
                        "       , @Bill_State_Other" & _
                        "       , @Bill_Country" & _
                        "       , @Bill_Zip" & _
                        "       , @Ship_Name" & _
                        "       , @Ship_Street1" & _
                        "       , @Ship_City" & _
                        "       , @Ship_Street2" & _
                        "       , @Ship_State" & _
                        "       , @Ship_State_Other" & _
                        "       , @Ship_Country" & _
                        "       , @Ship_Zip" & _
                        "       , @Quote_Notes" & _
                        "       , @SubTotal" & _
                        "       , @Shipping" & _
                        "       , @Tax" & _
                        "       , @Tax2" & _
                        "       , @BalanceDue" & _
                        "       , @Total" & _
                        "       , @PO" & _
                        "       , @Ship_Option" & _
                        "       , @EmployeeID" & _
                        "       , @Terms" & _
                        "       , @Quote_Date" & _
                        "       , @Pay_By" & _
                        "       , @Emailed_On" & _
                        "       , @Ship_Other" & _
                        "       , @Printed_On" & _
                        "       , @Ship_Address_Same" & _
                        "       , @Tax_Rate" & _
                        "       , @Tax_Rate2" & _
                        "       , @Template" & _
                        "       , @Print_Due_Date" & _
                        "       , @BillTo_Text" & _
                        "       , @No_Batch_Print" & _
                        "       , @ShipTo_Text" & _
                        "       , @Bill_Name" & _
                        "       , @Recur_Autopay" & _
                        "       , @Valid_Until" & _
                        "       );" & _
                        "   RETURN @@identity;" & _
                        "   END;")

        ' Returns the stored columns of tblQuotes for one Quote_ID, now including Customer_Phone,
        ' with no item or settings data. An unknown ID gives an empty result rather than an error.
        ' Apart from Quote_ID, its column list matches the parameters of sp_Quotes_Insert and
        ' sp_Quotes_Update field for field, so a row read here carries exactly the values those
        ' procedures accept. A new tblQuotes column belongs in the insert, both selects and the
        ' update together. With no join, no column here needs a table prefix.
        runSQLUpdate("ALTER PROCEDURE [sp_Quotes_Select]" & _
                    "       @Quote_ID int" & _
                    "   AS" & _
                    "   BEGIN" & _
                    "       Select" & _
                        "           Quote_ID" & _
                        "           , Customer_ID" & _
                        "           , Inhvoice_ID" & _
                        "           , Date_Created" & _
                        "           , Quote_Number" & _
                        "           , Date_Updated" & _
                        "           , Customer_Number" & _
                        "           , Status" & _
                        "           , Customer_Email" & _
                        "           , Customer_Name" & _
                        "           , Customer_Phone" & _
                        "           , Bill_Street1" & _
                        "           , Bill_City" & _
                        "           , Bill_Street2" & _
                        "           , Bill_State" & _
                        "           , Bill_State_Other" & _
                        "           , Bill_Country" & _
                        "           , Bill_Zip" & _
                        "           , Ship_Name" & _
                        "           , Ship_Street1" & _
                        "           , Ship_City" & _
                        "           , Ship_Street2" & _
                        "           , Ship_State" & _
                        "           , Ship_State_Other" & _
                        "           , Ship_Country" & _
                        "           , Ship_Zip" & _
                        "           , Quote_Notes" & _
                        "           , SubTotal" & _
                        "           , Shipping" & _
                        "           , Tax" & _
                        "           , Tax2" & _
                        "           , BalanceDue" & _
                        "           , Total" & _
                        "           , PO" & _
                        "           , Ship_Option" & _
                        "           , EmployeeID" & _
                        "           , Terms" & _
                        "           , Quote_Date" & _
                        "           , Pay_By" & _
                        "           , Emailed_On" & _
                        "           , Ship_Other" & _
                        "           , Printed_On" & _
                        "           , Ship_Address_Same" & _
                        "           , Tax_Rate" & _
                        "           , Tax_Rate2" & _
                        "           , Template" & _
                        "           , Print_Due_Date" & _
                        "           , BillTo_Text" & _
                        "           , No_Batch_Print" & _
                        "           , ShipTo_Text" & _
                        "           , Bill_Name" & _
                        "           , Recur_Autopay" & _
                        "           , Valid_Until" & _
                        "       From tblQuotes" & _
                        "       Where Quote_ID = @Quote_ID" & _
                        "   END;")


        ' Returns the same columns as sp_Quotes_Select for every row of tblQuotes. There is no
        ' filter and no ORDER BY, so the row order is whatever SQL Server produces, and a consumer
        ' that needs an order must sort the rows itself. An empty table gives an empty result with
        ' the same columns. The whole table is read on each call, so the cost grows with the
        ' number of quotes. Keeping this column list identical to sp_Quotes_Select means any
        ' consumer reading columns by name sees the same schema from both, including
        ' Customer_Phone.
        runSQLUpdate("ALTER PROCEDURE [sp_Quotes_Select_All]" & _
                    "   AS" & _
                    "   BEGIN" & _
                    "       Select" & _
                        "           Quote_ID" & _
                        "           , Customer_ID" & _
                        "           , Inhvoice_ID" & _
                        "           , Date_Created" & _
                        "           , Quote_Number" & _
                        "           , Date_Updated" & _
                        "           , Customer_Number" & _
                        "           , Status" & _
                        "           , Customer_Email" & _
                        "           , Customer_Name" & _
                        "           , Customer_Phone" & _
                        "           , Bill_Street1" & _
                        "           , Bill_City" & _
                        "           , Bill_Street2" & _
                        "           , Bill_State" & _
                        "           , Bill_State_Other" & _
                        "           , Bill_Country" & _
                        "           , Bill_Zip" & _
                        "           , Ship_Name" & _
                        "           , Ship_Street1" & _
                        "           , Ship_City" & _
                        "           , Ship_Street2" & _
                        "           , Ship_State" & _
                        "           , Ship_State_Other" & _
                        "           , Ship_Country" & _
                        "           , Ship_Zip" & _
                        "           , Quote_Notes" & _
                        "           , SubTotal" & _
                        "           , Shipping" & _
                        "           , Tax" & _
                        "           , Tax2" & _
                        "           , BalanceDue" & _
                        "           , Total" & _
                        "           , PO" & _
                        "           , Ship_Option" & _
                        "           , EmployeeID" & _
                        "           , Terms" & _
                        "           , Quote_Date" & _
                        "           , Pay_By" & _
                        "           , Emailed_On" & _
                        "           , Ship_Other" & _
                        "           , Printed_On" & _
                        "           , Ship_Address_Same" & _
                        "           , Tax_Rate" & _
                        "           , Tax_Rate2" & _
                        "           , Template" & _
                        "           , Print_Due_Date" & _
                        "           , BillTo_Text" & _
                        "           , No_Batch_Print" & _
                        "           , ShipTo_Text" & _
                        "           , Bill_Name" & _
                        "           , Recur_Autopay" & _
                        "           , Valid_Until" & _
                        "       From tblQuotes" & _
                        "   END;")

        ' Overwrites every stored column of the quote named by @Quote_ID, including Date_Created
        ' and Customer_Phone. A caller changing one field must still pass the current values of
        ' all the others, or they are replaced by whatever it sends, NULL included. An ID with no
        ' matching row updates nothing and raises no error. @Quote_ID only selects the row and is
        ' never assigned, so the key cannot change through this procedure. Parameter types match
        ' sp_Quotes_Insert, and the 255-character limit on Customer_Phone applies here as well.
        runSQLUpdate("ALTER PROCEDURE [sp_Quotes_Update]" & _
                    "   @Quote_ID Int" & _
                    "   , 	@Customer_ID Float" & _
                    "   , 	@Inhvoice_ID Int" & _
                    "   , 	@Date_Created DateTime" & _
                    "   , 	@Quote_Number NVarChar(MAX)" & _
                    "   , 	@Date_Updated DateTime" & _
                    "   , 	@Customer_Number NVarChar(MAX)" & _
                    "   , 	@Status NVarChar(MAX)" & _
                    "   , 	@Customer_Email NVarChar(MAX)" & _
                    "   , 	@Customer_Name NVarChar(MAX)" & _
                    "   , 	@Customer_Phone NVarChar(MAX)" & _
                    "   , 	@Bill_Street1 NVarChar(MAX)" & _
                    "   , 	@Bill_City NVarChar(MAX)" & _
                    "   , 	@Bill_Street2 NVarChar(MAX)" & _
                    "   , 	@Bill_State NVarChar(MAX)" & _
                    "   , 	@Bill_State_Other NVarChar(MAX)" & _
                    "   , 	@Bill_Country NVarChar(MAX)" & _
                    "   , 	@Bill_Zip NVarChar(MAX)" & _
                    "   , 	@Ship_Name NVarChar(MAX)" & _
                    "   , 	@Ship_Street1 NVarChar(MAX)" & _
                    "   , 	@Ship_City NVarChar(MAX)" & _
                    "   , 	@Ship_Street2 NVarChar(MAX)" & _
                    "   , 	@Ship_State NVarChar(MAX)" & _
                    "   , 	@Ship_State_Other NVarChar(MAX)" & _
                    "   , 	@Ship_Country NVarChar(MAX)" & _
                    "   , 	@Ship_Zip NVarChar(MAX)" & _
                    "   , 	@Quote_Notes NVarChar(MAX)" & _
                    "   , 	@SubTotal Money" & _
                    "   , 	@Shipping Money" & _
                    "   , 	@Tax Money" & _
                    "   , 	@Tax2 Money" & _
                    "   , 	@BalanceDue Money" & _
                    "   , 	@Total Money" & _
                    "   , 	@PO NVarChar(MAX)" & _
                    "   , 	@Ship_Option Float" & _
                    "   , 	@EmployeeID Int" & _
                    "   , 	@Terms NVarChar(MAX)" & _
                    "   , 	@Quote_Date DateTime" & _
                    "   , 	@Pay_By DateTime" & _
                    "   , 	@Emailed_On DateTime" & _
                    "   , 	@Ship_Other NVarChar(MAX)" & _
                    "   , 	@Printed_On DateTime" & _
                    "   , 	@Ship_Address_Same Bit" & _
                    "   , 	@Tax_Rate Float" & _
                    "   , 	@Tax_Rate2 Float" & _
                    "   , 	@Template NVarChar(MAX)" & _
                    "   , 	@Print_Due_Date Bit" & _
                    "   , 	@BillTo_Text NVarChar(MAX)" & _
                    "   , 	@No_Batch_Print Bit" & _
                    "   , 	@ShipTo_Text NVarChar(MAX)" & _
                    "   , 	@Bill_Name NVarChar(MAX)" & _
                    "   , 	@Recur_Autopay Bit" & _
                    "   , 	@Valid_Until DateTime" & _
                    "   AS" & _
                    "   BEGIN" & _
                    "       Update tblQuotes" & _
                    "       Set" & _
                        "            Customer_ID = @Customer_ID" & _
                        "           , Inhvoice_ID = @Inhvoice_ID" & _
                        "           , Date_Created = @Date_Created" & _
                        "           , Quote_Number = @Quote_Number" & _
                        "           , Date_Updated = @Date_Updated" & _
                        "           , Customer_Number = @Customer_Number" & _
                        "           , Status = @Status" & _
                        "           , Customer_Email = @Customer_Email" & _
                        "           , Customer_Name = @Customer_Name" & _
                        "           , Customer_Phone = @Customer_Phone" & _
                        "           , Bill_Street1 = @Bill_Street1" & _
                        "           , Bill_City = @Bill_City" & _
                        "           , Bill_Street2 = @Bill_Street2" & _
                        "           , Bill_State = @Bill_State" & _
                        "           , Bill_State_Other = @Bill_State_Other" & _
                        "           , Bill_Country = @Bill_Country" & _
                        "           , Bill_Zip = @Bill_Zip" & _
                        "           , Ship_Name = @Ship_Name" & _
                        "           , Ship_Street1 = @Ship_Street1" & _
                        "           , Ship_City = @Ship_City" & _
                        "           , Ship_Street2 = @Ship_Street2" & _
                        "           , Ship_State = @Ship_State" & _
                        "           , Ship_State_Other = @Ship_State_Other" & _
                        "           , Ship_Country = @Ship_Country" & _
                        "           , Ship_Zip = @Ship_Zip" & _
                        "           , Quote_Notes = @Quote_Notes" & _
                        "           , SubTotal = @SubTotal" & _
                        "           , Shipping = @Shipping" & _
                        "           , Tax = @Tax" & _
                        "           , Tax2 = @Tax2" & _
                        "           , BalanceDue = @BalanceDue" & _
                        "           , Total = @Total" & _
                        "           , PO = @PO" & _
                        "           , Ship_Option = @Ship_Option" & _
                        "           , EmployeeID = @EmployeeID" & _
                        "           , Terms = @Terms" & _
                        "           , Quote_Date = @Quote_Date" & _
                        "           , Pay_By = @Pay_By" & _
                        "           , Emailed_On = @Emailed_On" & _
                        "           , Ship_Other = @Ship_Other" & _
                        "           , Printed_On = @Printed_On" & _
                        "           , Ship_Address_Same = @Ship_Address_Same" & _
                        "           , Tax_Rate = @Tax_Rate" & _
                        "           , Tax_Rate2 = @Tax_Rate2" & _
                        "           , Template = @Template" & _
                        "           , Print_Due_Date = @Print_Due_Date" & _
                        "           , BillTo_Text = @BillTo_Text" & _
                        "           , No_Batch_Print = @No_Batch_Print" & _
                        "           , ShipTo_Text = @ShipTo_Text" & _
                        "           , Bill_Name = @Bill_Name" & _
                        "           , Recur_Autopay = @Recur_Autopay" & _
                        "           , Valid_Until = @Valid_Until" & _
                        "       Where Quote_ID = @Quote_ID " & _
                        "   END;")



        ' Copies a customer's edited contact, address, tax and terms fields onto that customer's
        ' open documents in three statements. These cover Pending rows of tblInvoices, Pending
        ' rows of tblQuotes, and rows of tblRecurringInvoices whose Status is 'Recur'; rows with
        ' any other status keep their earlier values. The recurring statement does not set
        ' Customer_Phone. The zip arrives as @Ship_Zi. In tblQuotes it is written to Ship_Zip,
        ' while the other two tables receive it in a column named Ship_Zi, so renaming either
        ' column means editing only the matching statement.
        runSQLUpdate("ALTER PROCEDURE [sp_Customers_Update_All_Active]" & _
                        "       @Customer_ID int" & _
                        "       , 	@Customer_Email NVarChar(MAX)" & _
                        "       , 	@Customer_Name NVarChar(MAX)" & _
                        "       , 	@Customer_Phone NVarChar(MAX)" & _
                        "       , 	@Bill_Street1 NVarChar(MAX)" & _
                        "       , 	@Bill_City NVarChar(MAX)" & _
                        "       , 	@Bill_Street2 NVarChar(MAX)" & _
                        "       , 	@Bill_State NVarChar(MAX)" & _
                        "       , 	@Bill_State_Other NVarChar(MAX)" & _
                        "       , 	@Bill_Country NVarChar(MAX)" & _
                        "       , 	@Bill_Zip NVarChar(MAX)" & _
                        "       , 	@Ship_Name NVarChar(MAX)" & _
                        "       , 	@Ship_Street1 NVarChar(MAX)" & _
                        "       , 	@Ship_City NVarChar(MAX)" & _
                        "       , 	@Ship_Street2 NVarChar(MAX)" & _
                        "       , 	@Ship_State NVarChar(MAX)" & _
                        "       , 	@Ship_State_Other NVarChar(MAX)" & _
                        "       , 	@Ship_Country NVarChar(MAX)" & _
                        "       , 	@Ship_Zi NVarChar(MAX)" & _
                        "       , 	@Terms NVarChar(MAX)" & _
                        "       , 	@Ship_Address_Same Bit" & _
                        "       , 	@Tax_Rate Float" & _
                        "       , 	@Tax_Rate2 Float" & _
                        "       , 	@Tax_Number_Customer NVarChar(MAX)" & _
                        "       , 	@Bill_Name NVarChar(MAX)" & _
                        "   AS" & _
                        "   BEGIN" & _
                        "       Update tblInvoices" & _
                        "       Set" & _
                        "            Customer_Email = @Customer_Email" & _
                        "           , Customer_Name = @Customer_Name" & _
                        "           , Customer_Phone = @Customer_Phone" & _
                        "           , Bill_Street1 = @Bill_Street1" & _
                        "           , Bill_City = @Bill_City" & _
                        "           , Bill_Street2 = @Bill_Street2" & _
                        "           , Bill_State = @Bill_State" & _
                        "           , Bill_State_Other = @Bill_State_Other" & _
                        "           , Bill_Country = @Bill_Country" & _
                        "           , Bill_Zip = @Bill_Zip" & _
                        "           , Ship_Name = @Ship_Name" & _
                        "           , Ship_Street1 = @Ship_Street1" & _
                        "           , Ship_City = @Ship_City" & _
                        "           , Ship_Street2 = @Ship_Street2" & _
                        "           , Ship_State = @Ship_State" & _
                        "           , Ship_State_Other = @Ship_State_Other" & _
                        "           , Ship_Country = @Ship_Country" & _
                        "           , Ship_Zi = @Ship_Zi" & _
                        "           , Ship_Address_Same = @Ship_Address_Same" & _
                        "           , Tax_Rate = @Tax_Rate" & _
                        "           , Tax_Rate2 = @Tax_Rate2" & _
                        "           , Tax_Number_Customer = @Tax_Number_Customer" & _
                        "           , Bill_Name = @Bill_Name" & _
                        "           , Terms = @Terms" & _
                        "       Where Customer_ID = @Customer_ID and Status = 'Pending';" & _
                        "       Update tblQuotes" & _
                        "       Set" & _
                        "            Customer_Email = @Customer_Email" & _
                        "           , Customer_Name = @Customer_Name" & _
                        "           , Customer_Phone = @Customer_Phone" & _
                        "           , Bill_Street1 = @Bill_Street1" & _
                        "           , Bill_City = @Bill_City" & _
                        "           , Bill_Street2 = @Bill_Street2" & _
                        "           , Bill_State = @Bill_State" & _
                        "           , Bill_State_Other = @Bill_State_Other" & _
                        "           , Bill_Country = @Bill_Country" & _
                        "           , Bill_Zip = @Bill_Zip" & _
                        "           , Ship_Name = @Ship_Name" & _
                        "           , Ship_Street1 = @Ship_Street1" & _
                        "           , Ship_City = @Ship_City" & _
                        "           , Ship_Street2 = @Ship_Street2" & _
                        "           , Ship_State = @Ship_State" & _
                        "           , Ship_State_Other = @Ship_State_Other" & _
                        "           , Ship_Country = @Ship_Country" & _
                        "           , Ship_Zip = @Ship_Zi" & _
                        "           , Ship_Address_Same = @Ship_Address_Same" & _
                        "           , Tax_Rate = @Tax_Rate" & _
                        "           , Tax_Rate2 = @Tax_Rate2" & _
                        "           , Tax_Number_Customer = @Tax_Number_Customer" & _
                        "           , Bill_Name = @Bill_Name" & _
                        "           , Terms = @Terms" & _
                        "       Where Customer_ID = @Customer_ID and Status = 'Pending';" & _
                        "       Update tblRecurringInvoices" & _
                        "       Set" & _
                        "            Customer_Email = @Customer_Email" & _
                        "           , Customer_Name = @Customer_Name" & _
                        "           , Bill_Street1 = @Bill_Street1" & _
                        "           , Bill_City = @Bill_City" & _
                        "           , Bill_Street2 = @Bill_Street2" & _
                        "           , Bill_State = @Bill_State" & _
                        "           , Bill_State_Other = @Bill_State_Other" & _
                        "           , Bill_Country = @Bill_Country" & _
                        "           , Bill_Zip = @Bill_Zip" & _
                        "           , Ship_Name = @Ship_Name" & _
                        "           , Ship_Street1 = @Ship_Street1" & _
                        "           , Ship_City = @Ship_City" & _
                        "           , Ship_Street2 = @Ship_Street2" & _
                        "           , Ship_State = @Ship_State" & _
                        "           , Ship_State_Other = @Ship_State_Other" & _
                        "           , Ship_Country = @Ship_Country" & _
                        "           , Ship_Zi = @Ship_Zi" & _
                        "           , Ship_Address_Same = @Ship_Address_Same" & _
                        "           , Tax_Rate = @Tax_Rate" & _
                        "           , Tax_Rate2 = @Tax_Rate2" & _
                        "           , Tax_Number_Customer = @Tax_Number_Customer" & _
                        "           , Bill_Name = @Bill_Name" & _
                        "           , Terms = @Terms" & _
                        "       Where Customer_ID = @Customer_ID and Status = 'Recur';" & _
                        "   END;")

    End Sub

#End Region

    ''' <summary>
    ''' Replaces the purchase order print procedure in a single ALTER and changes no table. It
    ''' therefore needs tblPO, tblVendors, tblPOItemsOrdered, tblProducts and tblSettings, and every
    ''' column it names, to exist already. It neither reads nor depends on the quote column added by
    ''' updateQuote_AddCustomerPhone, so the two methods can run in either order.
    ''' </summary>
    Private Sub UpdatePOPrint()
        ' Returns one row per ordered item of the requested PO. Each row combines the PO header,
        ' its vendor record, the ordered item with product name, SKU and description from
        ' tblProducts, and the tblSettings company columns. The left outer joins keep a PO whose
        ' vendor, items or products are missing, with NULL in those columns, and the comma join
        ' repeats each row once per settings row. Terms, Company_Name and Contact_Name each come
        ' from two tables under one name, so only position tells them apart. Unqualified names
        ' must stay unique across the joined tables, or the ALTER is rejected as ambiguous.
        runSQLUpdate("ALTER PROCEDURE [sp_PO_Select_Print]" & vbCrLf & _
"@PO_ID int" & vbCrLf & _
"AS" & vbCrLf & _
"BEGIN" & vbCrLf & _
"Select" & vbCrLf & _
"	tblPO.PO_ID" & vbCrLf & _
"	, tblVendors.Vendor_ID" & vbCrLf & _
"	, Invoice_ID" & vbCrLf & _
"	, EmployeeID" & vbCrLf & _
"	, PO_Number" & vbCrLf & _
"	, Invoice_Number" & vbCrLf & _
"	, PO_Date_Created" & vbCrLf & _
"	, PO_Date_Updated" & vbCrLf & _
"	, PO_Status" & vbCrLf & _
"	, Vendor_Email" & vbCrLf & _
"	, Vendor_Name" & vbCrLf & _
"	, Vendor_Phone" & vbCrLf & _
"	, Bill_Street1" & vbCrLf & _
"	, Bill_City" & vbCrLf & _
"	, Bill_Street2" & vbCrLf & _
"	, Bill_State" & vbCrLf & _
"	, Bill_State_Other" & vbCrLf & _
"	, Bill_Country" & vbCrLf & _
"	, Bill_Zip" & vbCrLf & _
"	, Ship_Name" & vbCrLf & _
"	, Ship_Street1" & vbCrLf & _
"	, Ship_City" & vbCrLf & _
"	, Ship_Street2" & vbCrLf & _
"	, Ship_State" & vbCrLf & _
"	, Ship_State_Other" & vbCrLf & _
"	, Ship_Country" & vbCrLf & _
"	, Ship_Zip" & vbCrLf & _
"	, PO_Notes" & vbCrLf & _
"	, PO_SubTotal" & vbCrLf & _
"	, PO_Shipping" & vbCrLf & _
"	, PO_Tax" & vbCrLf & _
"	, PO_Tax2" & vbCrLf & _
"	, PO_BalanceDue" & vbCrLf & _
"	, PO_Total" & vbCrLf & _
"	, Ship_Option" & vbCrLf & _
"	, tblPO.Terms" & vbCrLf & _
"	, PO_Date" & vbCrLf & _
"	, PO_Pay_By" & vbCrLf & _
"	, Ship_Other" & vbCrLf & _
"	, PO_Printed_On" & vbCrLf & _
"	, Ship_Address_Same" & vbCrLf & _
"	, PO_Tax_Rate" & vbCrLf & _
"	, PO_Tax_Rate2" & vbCrLf & _
"	, Template" & vbCrLf & _
"	, BillTo_Text" & vbCrLf & _
"	, ShipTo_Text" & vbCrLf & _
"	, Bill_Name" & vbCrLf & _
"	, tblVendors.Terms" & vbCrLf & _
"	, Acct_Number" & vbCrLf & _
"	, tblVendors.Company_Name" & vbCrLf & _
"	, First_Name" & vbCrLf & _
"	, Last_Name" & vbCrLf & _
"	, Address" & vbCrLf & _
"	, City" & vbCrLf & _
"	, State" & vbCrLf & _
"	, Zip" & vbCrLf & _
"	, Phone" & vbCrLf & _
"	, Fax" & vbCrLf & _
"	, email" & vbCrLf & _
"	, website" & vbCrLf & _
"	, tblVendors.Contact_Name" & vbCrLf & _
"	, Date_Started" & vbCrLf & _
"	, FedTaxNo" & vbCrLf & _
"	, StateTaxNo" & vbCrLf & _
"	, LastCrg" & vbCrLf & _
"	, AmtLastCrg" & vbCrLf & _
"	, LastPayment" & vbCrLf & _
"	, AmtLastPayment" & vbCrLf & _
"	, CreditLimit" & vbCrLf & _
"	, Comments" & vbCrLf & _
"	, UserID" & vbCrLf & _
"	, PO_Order_Item_ID" & vbCrLf & _
"   , tblPOItemsOrdered.Product_ID" & vbCrLf & _
"   , tblPOItemsOrdered.Product_Number" & vbCrLf & _
"   , tblProducts.Product_Name" & vbCrLf & _
"   , tblProducts.SKU" & vbCrLf & _
"   , tblProducts.Description" & vbCrLf & _
"	, Vendor_Code" & vbCrLf & _
"	, Quantity" & vbCrLf & _
"	, Discount" & vbCrLf & _
"	, Unit_Price" & vbCrLf & _
"	, SubTotal" & vbCrLf & _
"	, DiscPercent" & vbCrLf & _
"	, tblSettings.Company_Name" & vbCrLf & _
"	, Invoice_Text_Banner" & vbCrLf & _
"	, Invoice_Text_Banner2" & vbCrLf & _
"	, Company_Address1" & vbCrLf & _
"	, Company_Address2" & vbCrLf & _
"	, Company_City" & vbCrLf & _
"	, Company_State" & vbCrLf & _
"	, Company_State_Other" & vbCrLf & _
"	, Company_Zip" & vbCrLf & _
"	, Company_Country" & vbCrLf & _
"	, Company_Phone" & vbCrLf & _
"	, Company_Fax" & vbCrLf & _
"	, Company_Email" & vbCrLf & _
"	, Company_Website" & vbCrLf & _
"	, tblSettings.Contact_Name" & vbCrLf & _
"	, Invoice_Banner" & vbCrLf & _
"From tblSettings, tblPO " & vbCrLf & _
"Left Outer Join tblVendors On tblPO.Vendor_ID = tblVendors.Vendor_ID" & vbCrLf & _
"Left Outer Join tblPOItemsOrdered" & vbCrLf & _
"On tblPO.PO_ID = tblPOItemsOrdered.PO_ID" & vbCrLf & _
"Left Outer Join tblProducts On tblPOItemsOrdered.Product_ID = tblProducts.Product_ID" & vbCrLf & _
"Where tblPO.PO_ID = @PO_ID" & vbCrLf & _
"END;")

    End Sub


End Class
