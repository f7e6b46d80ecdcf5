/*
 * Loads one customer's quotes and, separately, a quote list that takes no customer parameter, both
 * through stored procedures. Each method replaces its own output table only when its query
 * succeeds. On failure the previous table stays and the message goes to ErrorReturn.
 */
using System;
using System.Data ;
using GarnoNex ; 
using PCData ;

namespace Quotes
{
	public class csQuoteCustomer
	{
		#region   --- Class Globals ---
		DataTable dtCustQuoteOut ;
		DataTable dtCustQuoteDropOut ;
		private string sErrorReturn  = "" ;

		private Int64 lCustomerID =0 ;
		
		#endregion

		#region   === Public handles ===
		public DataTable CustQuoteOut
		{
			get {return dtCustQuoteOut ; }
			set {dtCustQuoteOut = value ; }
		}
		
		public DataTable CustQuoteDropOut
		{
			get {return dtCustQuoteDropOut; }
			set {dtCustQuoteDropOut = value ; }
		}

		public string ErrorReturn
		{
			get {return sErrorReturn ; }
			set {sErrorReturn = value ; }
		}
		
		public Int64 CustomerID
		{
			get {return lCustomerID ; }
			set {lCustomerID = value ; }
		}
		#endregion

		public void SelectAllCustomerQuotes() 
		{

			// CustomerID must be set first; its numeric value is appended directly to the
			// procedure call.
			string strSQL = "sp_Customers_Quotes " + lCustomerID ;

			csGlobal oGlobal = new csGlobal();
			csData oData = new csData();

			oData.ConnVistaDB = oGlobal.Conn;
			oData.SQL = strSQL ;
			oData.FillDataTableVistaDB();
			if (oData.ErrorReturn == "")
			{
                dtCustQuoteOut = oData.DataOut;
			}


			if (oData.ErrorReturn != "")
			{
				ErrorReturn = oData.ErrorReturn ;
			}
		}

		public void SelectAllCustomerQuotesDrop() 
		{

			// The procedure takes no parameter, so CustomerID does not affect this list.
			string strSQL = "sp_Customers_Select_Quote_Drop_All "  ;

			csGlobal oGlobal = new csGlobal();
			csData oData = new csData();

			oData.ConnVistaDB = oGlobal.Conn;
			oData.SQL = strSQL ;
			oData.FillDataTableVistaDB();

			if (oData.ErrorReturn == "")
			{
				dtCustQuoteDropOut = oData.DataOut;
			}

			if (oData.ErrorReturn != "")
			{
				ErrorReturn = oData.ErrorReturn ;
			}
		}

	}
}
