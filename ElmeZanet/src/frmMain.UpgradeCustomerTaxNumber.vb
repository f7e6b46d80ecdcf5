' Upgrades an existing customer database so it can store a tax number per customer.
' UpdateCustomerTaxNumber first adds a Tax_Number_Customer column to tblCustomers. It then
' rewrites the customer insert, update and propagation procedures so each carries an
' @Tax_Number_Customer parameter through to its tables, and finally restates the two customer
' select procedures. All work goes through the form's runTryCatchSQLUpdate and runSQLUpdate
' helpers as plain SQL text, and each step relies on the ones before it, so their order matters.
' Callers of the altered procedures must now supply the new parameter, because none of the
' parameters has a default.
Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Every ALTER PROCEDURE here replaces the body of a procedure that must already exist, since
    ''' ALTER fails on a missing procedure rather than creating it.
    ''' </summary>
    Private Sub UpdateCustomerTaxNumber()
        ' The select names the new column, so it raises an error exactly when tblCustomers lacks
        ' it, which marks a database that still needs the paired ALTER TABLE adding the column as
        ' NVARCHAR(255). This must come before the procedure changes below, because SQL Server
        ' rejects a procedure body that names a missing column of an existing table.
        runTryCatchSQLUpdate("select Tax_Number_Customer from tblCustomers", "ALTER TABLE [tblCustomers] ADD [Tax_Number_Customer] NVARCHAR(255);")
        ' Every column of the customer row is overwritten from a parameter, the tax number
        ' included, so a caller that wants to keep a field must pass its current value back;
        ' Customer_ID only selects the row and is never changed. The column holds at most 255
        ' characters, so a longer tax number passed through the NVARCHAR(MAX) parameter raises a
        ' truncation error under SQL Server's default ANSI_WARNINGS setting.
        runSQLUpdate("ALTER PROCEDURE [sp_Customers_Update]
@Customer_ID Int,@Created DateTime,@Updated DateTime,@Customer_Number NVarChar(MAX),@Customer_Name NVarChar(MAX),@Bill_Street1 NVarChar(MAX),@Bill_Street2 NVarChar(MAX),@Bill_City NVarChar(MAX),@Bill_State NVarChar(MAX),@Bill_State_Other NVarChar(MAX),@Bill_Zip NVarChar(MAX),@Bill_Country NVarChar(MAX),@Customer_Status NVarChar(MAX),@Ship_Address_Same Bit,@Ship_Name NVarChar(MAX),@Ship_Street1 NVarChar(MAX),@Ship_Street2 NVarChar(MAX),@Ship_City NVarChar(MAX),@Ship_State NVarChar(MAX),@Ship_State_Other NVarChar(MAX),@Ship_Zip NVarChar(MAX),@Ship_Country NVarChar(MAX),@CC_Name NVarChar(MAX),@CC_Number NVarChar(MAX),@CC_Exp_Month NVarChar(MAX),@CC_Exp_Year NVarChar(MAX),@CC_CVV2 NVarChar(MAX),@Contact_Name NVarChar(MAX),@Contact_Title NVarChar(MAX),@Contact_Email NVarChar(MAX),@Contact_Phone1 NVarChar(MAX),@Contact_Phone2 NVarChar(MAX),@Contact_Fax NVarChar(MAX),@Customer_Notes NVarChar(MAX),@Balance_Forward Bit,@Finance_Rate Float,@Penalize Bit,@Misc1 NVarChar(MAX),@Misc2 NVarChar(MAX),@Misc3 NVarChar(MAX),@Category_ID Int,@Credit Bit,@Mail_List Bit,@Penalty_Type NVarChar(MAX),@Paper_Invoice Bit,@Email_Invoice Bit,@Invoice_Template NVarChar(MAX),@Auto_Charge_Card Bit,@Tax_Rate Float,@Tax_Rate2 Float,@Tax_Number_Customer NVarChar(MAX),@Format_Credit NVarChar(MAX),@Past_Due_30 Money,@Past_Due_60 Money,@Past_Due_90 Money,@Past_Due_120 Money,@Tax_Exempt Bit,@Bill_Name NVarChar(MAX),@Default_Terms NVarChar(MAX),@Default_Payment_Type NVarChar(MAX),@Cust_Balance Money,@Quote_Template NVarChar(MAX),@ACH_Account_Number NVarChar(MAX),@ACH_Routing_Number NVarChar(MAX),@Default_Pricing NVarChar(MAX)
AS
BEGIN
Update tblCustomers
Set 
	Created = @Created
	, Updated = @Updated
	, Customer_Number = @Customer_Number
	, Customer_Name = @Customer_Name
	, Bill_Street1 = @Bill_Street1
	, Bill_Street2 = @Bill_Street2
	, Bill_City = @Bill_City
	, Bill_State = @Bill_State
	, Bill_State_Other = @Bill_State_Other
	, Bill_Zip = @Bill_Zip
	, Bill_Country = @Bill_Country
	, Customer_Status = @Customer_Status
	, Ship_Address_Same = @Ship_Address_Same
	, Ship_Name = @Ship_Name
	, Ship_Street1 = @Ship_Street1
	, Ship_Street2 = @Ship_Street2
	, Ship_City = @Ship_City
	, Ship_State = @Ship_State
	, Ship_State_Other = @Ship_State_Other
	, Ship_Zip = @Ship_Zip
	, Ship_Country = @Ship_Country
	, CC_Name = @CC_Name
	, CC_Number = @CC_Number
	, CC_Exp_Month = @CC_Exp_Month
	, CC_Exp_Year = @CC_Exp_Year
	, CC_CVV2 = @CC_CVV2
	, Contact_Name = @Contact_Name
	, Contact_Title = @Contact_Title
	, Contact_Email = @Contact_Email
	, Contact_Phone1 = @Contact_Phone1
	, Contact_Phone2 = @Contact_Phone2
	, Contact_Fax = @Contact_Fax
	, Customer_Notes = @Customer_Notes
	, Balance_Forward = @Balance_Forward
	, Finance_Rate = @Finance_Rate
	, Penalize = @Penalize
	, Misc1 = @Misc1
	, Misc2 = @Misc2
	, Misc3 = @Misc3
	, Category_ID = @Category_ID
	, Credit = @Credit
	, Mail_List = @Mail_List
	, Penalty_Type = @Penalty_Type
	, Paper_Invoice = @Paper_Invoice
	, Email_Invoice = @Email_Invoice
	, Invoice_Template = @Invoice_Template
	, Auto_Charge_Card = @Auto_Charge_Card
	, Tax_Rate = @Tax_Rate
	, Tax_Rate2 = @Tax_Rate2
	, Tax_Number_Customer = @Tax_Number_Customer
	, Format_Credit = @Format_Credit
	, Past_Due_30 = @Past_Due_30
	, Past_Due_60 = @Past_Due_60
	, Past_Due_90 = @Past_Due_90
	, Past_Due_120 = @Past_Due_120
	, Tax_Exempt = @Tax_Exempt
	, Bill_Name = @Bill_Name
	, Default_Terms = @Default_Terms
	, Default_Payment_Type = @Default_Payment_Type
	, Cust_Balance = @Cust_Balance
	, Quote_Template = @Quote_Template
	, ACH_Account_Number = @ACH_Account_Number
	, ACH_Routing_Number = @ACH_Routing_Number
	, Default_Pricing = @Default_Pricing
Where 	Customer_ID = @Customer_ID
END;")
        ' Copies the customer's contact, address, tax and terms fields onto invoices and quotes
        ' whose Status is 'Pending' and onto recurring invoices whose Status is 'Recur'; rows in
        ' any other status keep their stored copy. For example, a customer with two pending
        ' invoices, one invoice in another status and one recurring invoice gets three rows
        ' changed. @Ship_Zi is written to a column named Ship_Zi in tblInvoices and
        ' tblRecurringInvoices but to Ship_Zip in tblQuotes, so renaming either column means
        ' editing only its own statement.
        runSQLUpdate("ALTER PROCEDURE [sp_Customers_Update_All_Active]
@Customer_ID int
, 	@Customer_Email NVarChar(MAX)
, 	@Customer_Name NVarChar(MAX)
, 	@Bill_Street1 NVarChar(MAX)
, 	@Bill_City NVarChar(MAX)
, 	@Bill_Street2 NVarChar(MAX)
, 	@Bill_State NVarChar(MAX)
, 	@Bill_State_Other NVarChar(MAX)
, 	@Bill_Country NVarChar(MAX)
, 	@Bill_Zip NVarChar(MAX)
, 	@Ship_Name NVarChar(MAX)
, 	@Ship_Street1 NVarChar(MAX)
, 	@Ship_City NVarChar(MAX)
, 	@Ship_Street2 NVarChar(MAX)
, 	@Ship_State NVarChar(MAX)
, 	@Ship_State_Other NVarChar(MAX)
, 	@Ship_Country NVarChar(MAX)
, 	@Ship_Zi NVarChar(MAX)
, 	@Terms NVarChar(MAX)
, 	@Ship_Address_Same Bit
, 	@Tax_Rate Float
, 	@Tax_Rate2 Float
,  @Tax_Number_Customer NVarChar(MAX)
, 	@Bill_Name NVarChar(MAX)
AS
BEGIN
Update tblInvoices
Set 
	Customer_Email = @Customer_Email
	, Customer_Name = @Customer_Name
	, Bill_Street1 = @Bill_Street1
	, Bill_City = @Bill_City
	, Bill_Street2 = @Bill_Street2
	, Bill_State = @Bill_State
	, Bill_State_Other = @Bill_State_Other
	, Bill_Country = @Bill_Country
	, Bill_Zip = @Bill_Zip
	, Ship_Name = @Ship_Name
	, Ship_Street1 = @Ship_Street1
	, Ship_City = @Ship_City
	, Ship_Street2 = @Ship_Street2
	, Ship_State = @Ship_State
	, Ship_State_Other = @Ship_State_Other
	, Ship_Country = @Ship_Country
	, Ship_Zi = @Ship_Zi
	, Ship_Address_Same = @Ship_Address_Same
	, Tax_Rate = @Tax_Rate
	, Tax_Rate2 = @Tax_Rate2
   , Tax_Number_Customer = @Tax_Number_Customer
	, Bill_Name = @Bill_Name
        , Terms = @Terms
Where Customer_ID = @Customer_ID and Status = 'Pending';

Update tblQuotes
Set 
	Customer_Email = @Customer_Email
	, Customer_Name = @Customer_Name
	, Bill_Street1 = @Bill_Street1
	, Bill_City = @Bill_City
	, Bill_Street2 = @Bill_Street2
	, Bill_State = @Bill_State
	, Bill_State_Other = @Bill_State_Other
	, Bill_Country = @Bill_Country
	, Bill_Zip = @Bill_Zip
	, Ship_Name = @Ship_Name
	, Ship_Street1 = @Ship_Street1
	, Ship_City = @Ship_City
	, Ship_Street2 = @Ship_Street2
	, Ship_State = @Ship_State
	, Ship_State_Other = @Ship_State_Other
	, Ship_Country = @Ship_Country
	, Ship_Zip = @Ship_Zi
	, Ship_Address_Same = @Ship_Address_Same
	, Tax_Rate = @Tax_Rate
	, Tax_Rate2 = @Tax_Rate2
   , Tax_Number_Customer = @Tax_Number_Customer
	, Bill_Name = @Bill_Name
        , Terms = @Terms
Where Customer_ID = @Customer_ID and Status = 'Pending';

Update tblRecurringInvoices
Set 
	Customer_Email = @Customer_Email
	, Customer_Name = @Customer_Name
	, Bill_Street1 = @Bill_Street1
	, Bill_City = @Bill_City
	, Bill_Street2 = @Bill_Street2
	, Bill_State = @Bill_State
	, Bill_State_Other = @Bill_State_Other
	, Bill_Country = @Bill_Country
	, Bill_Zip = @Bill_Zip
	, Ship_Name = @Ship_Name
	, Ship_Street1 = @Ship_Street1
	, Ship_City = @Ship_City
	, Ship_Street2 = @Ship_Street2
	, Ship_State = @Ship_State
	, Ship_State_Other = @Ship_State_Other
	, Ship_Country = @Ship_Country
	, Ship_Zi = @Ship_Zi
	, Ship_Address_Same = @Ship_Address_Same
	, Tax_Rate = @Tax_Rate
	, Tax_Rate2 = @Tax_Rate2
   , Tax_Number_Customer = @Tax_Number_Customer
	, Bill_Name = @Bill_Name
        , Terms = @Terms
Where Customer_ID = @Customer_ID and Status = 'Recur';
END;")
        ' The column list and the VALUES list match by position and must keep the same length and
        ' order; the tax number sits between Tax_Rate2 and Format_Credit in both. Customer_ID
        ' comes from the caller rather than being generated here. RETURN @@identity passes the
        ' last identity value created in the session back as the integer return code, not as a
        ' result set, so a caller reads it from a return-value parameter. That value can also come
        ' from an identity created by a trigger fired by this insert.
        runSQLUpdate("ALTER PROCEDURE [sp_Customers_Insert]
@Customer_ID Int,@Created DateTime,@Updated DateTime,@Customer_Number NVarChar(MAX),@Customer_Name NVarChar(MAX),@Bill_Street1 NVarChar(MAX),@Bill_Street2 NVarChar(MAX),@Bill_City NVarChar(MAX),@Bill_State NVarChar(MAX),@Bill_State_Other NVarChar(MAX),@Bill_Zip NVarChar(MAX),@Bill_Country NVarChar(MAX),@Customer_Status NVarChar(MAX),@Ship_Address_Same Bit,@Ship_Name NVarChar(MAX),@Ship_Street1 NVarChar(MAX),@Ship_Street2 NVarChar(MAX),@Ship_City NVarChar(MAX),@Ship_State NVarChar(MAX),@Ship_State_Other NVarChar(MAX),@Ship_Zip NVarChar(MAX),@Ship_Country NVarChar(MAX),@CC_Name NVarChar(MAX),@CC_Number NVarChar(MAX),@CC_Exp_Month NVarChar(MAX),@CC_Exp_Year NVarChar(MAX),@CC_CVV2 NVarChar(MAX),@Contact_Name NVarChar(MAX),@Contact_Title NVarChar(MAX),@Contact_Email NVarChar(MAX),@Contact_Phone1 NVarChar(MAX),@Contact_Phone2 NVarChar(MAX),@Contact_Fax NVarChar(MAX),@Customer_Notes NVarChar(MAX),@Balance_Forward Bit,@Finance_Rate Float,@Penalize Bit,@Misc1 NVarChar(MAX),@Misc2 NVarChar(MAX),@Misc3 NVarChar(MAX),@Category_ID Int,@Credit Bit,@Mail_List Bit,@Penalty_Type NVarChar(MAX),@Paper_Invoice Bit,@Email_Invoice Bit,@Invoice_Template NVarChar(MAX),@Auto_Charge_Card Bit,@Tax_Rate Float,@Tax_Rate2 Float,@Tax_Number_Customer NVarChar(MAX),@Format_Credit NVarChar(MAX),@Past_Due_30 Money,@Past_Due_60 Money,@Past_Due_90 Money,@Past_Due_120 Money,@Tax_Exempt Bit,@Bill_Name NVarChar(MAX),@Default_Terms NVarChar(MAX),@Default_Payment_Type NVarChar(MAX),@Cust_Balance Money,@Quote_Template NVarChar(MAX),@ACH_Account_Number NVarChar(MAX),@ACH_Routing_Number NVarChar(MAX),@Default_Pricing NVARCHAR(MAX)
AS
BEGIN
Insert Into tblCustomers
( 
	Customer_ID
	, Created
	, Updated
	, Customer_Number
	, Customer_Name
	, Bill_Street1
	, Bill_Street2
	, Bill_City
	, Bill_State
	, Bill_State_Other
	, Bill_Zip
	, Bill_Country
	, Customer_Status
	, Ship_Address_Same
	, Ship_Name
	, Ship_Street1
	, Ship_Street2
	, Ship_City
	, Ship_State
	, Ship_State_Other
	, Ship_Zip
	, Ship_Country
	, CC_Name
	, CC_Number
	, CC_Exp_Month
	, CC_Exp_Year
	, CC_CVV2
	, Contact_Name
	, Contact_Title
	, Contact_Email
	, Contact_Phone1
	, Contact_Phone2
	, Contact_Fax
	, Customer_Notes
	, Balance_Forward
	, Finance_Rate
	, Penalize
	, Misc1
	, Misc2
	, Misc3
	, Category_ID
	, Credit
	, Mail_List
	, Penalty_Type
	, Paper_Invoice
	, Email_Invoice
	, Invoice_Template
	, Auto_Charge_Card
	, Tax_Rate
	, Tax_Rate2
	, Tax_Number_Customer
	, Format_Credit
	, Past_Due_30
	, Past_Due_60
	, Past_Due_90
	, Past_Due_120
	, Tax_Exempt
	, Bill_Name
	, Default_Terms
	, Default_Payment_Type
	, Cust_Balance
	, Quote_Template
	, ACH_Account_Number
	, ACH_Routing_Number
	, Default_Pricing
)
VALUES 
( 
@Customer_ID
, @Created
, @Updated
, @Customer_Number
, @Customer_Name
, @Bill_Street1
, @Bill_Street2
, @Bill_City
, @Bill_State
, @Bill_State_Other
, @Bill_Zip
, @Bill_Country
, @Customer_Status
, @Ship_Address_Same
, @Ship_Name
, @Ship_Street1
, @Ship_Street2
, @Ship_City
, @Ship_State
, @Ship_State_Other
, @Ship_Zip
, @Ship_Country
, @CC_Name
, @CC_Number
, @CC_Exp_Month
, @CC_Exp_Year
, @CC_CVV2
, @Contact_Name
, @Contact_Title
, @Contact_Email
, @Contact_Phone1
, @Contact_Phone2
, @Contact_Fax
, @Customer_Notes
, @Balance_Forward
, @Finance_Rate
, @Penalize
, @Misc1
, @Misc2
, @Misc3
, @Category_ID
, @Credit
, @Mail_List
, @Penalty_Type
, @Paper_Invoice
, @Email_Invoice
, @Invoice_Template
, @Auto_Charge_Card
, @Tax_Rate
, @Tax_Rate2
, @Tax_Number_Customer
, @Format_Credit
, @Past_Due_30
, @Past_Due_60
, @Past_Due_90
, @Past_Due_120
, @Tax_Exempt
, @Bill_Name
, @Default_Terms
, @Default_Payment_Type
, @Cust_Balance
, @Quote_Template
, @ACH_Account_Number
, @ACH_Routing_Number
, @Default_Pricing
);

RETURN @@identity;
END;")
        ' Select * expands to the table's current columns when it runs, so Tax_Number_Customer
        ' comes back with the row without being listed. It returns the rows whose Customer_ID
        ' matches, or none.
        runSQLUpdate("ALTER PROCEDURE [sp_Customers_Select] @Customer_ID Int AS BEGIN Select * From tblCustomers Where Customer_ID = @Customer_ID END;")
        ' Returns every customer with all columns, sorted by Customer_Name; customers with equal
        ' names come back in no guaranteed order.
        runSQLUpdate("ALTER PROCEDURE [sp_Customers_Select_All] AS BEGIN Select * From tblCustomers Order By Customer_Name END;")
    End Sub

End Class
