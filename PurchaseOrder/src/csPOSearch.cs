/*
 * Builds a filtered, newest-first list of purchase orders from text settings and loads it into
 * DataOut. The write-only properties set the row limit, the column to filter on, a condition
 * template and the search text. SearchPOs turns them into one SQL query through ReturnPOSearch and
 * runs it through csData. On failure, the data layer's message goes into ErrorReturn and DataOut
 * keeps its earlier value.
 */
using System;
using System.Data;


namespace PurchaseOrder
{
	/// <summary>
	/// Class library to get PO
	/// </summary>
	public class csPOSearch
	{
		private string sErrorReturn = "";
		private string sRecords = "25";
		private string sSearchBy = "PO_Number";
		/// <summary>
		/// Template whose &lt;value&gt; is replaced by the search text; with the defaults and text
		/// 7, the filter reads "PO_Number Like '%7%'".
		/// </summary>
		private string sSearchOperator = " Like '%<value>%'";
		private string sSearchText = "";
		private DataTable dtDataOut;
		public string Records { set { sRecords = value; } }
		public string SearchBy { set { sSearchBy = value; } }
		public string SearchOperator { set { sSearchOperator = value; } }
		public string SearchText { set { sSearchText = value; } }
		public DataTable DataOut { get { return dtDataOut; } }
		public string ErrorReturn { get { return sErrorReturn; } }

		private string ReturnPOSearch
		{
			get
			{
				// "All" is rewritten through the Records setter, so sRecords stays at 1000000000
				// for later searches too.
				if (sRecords == "All")
				{
					Records = "1000000000";
				}
				string sSQl = "";
				sSQl += "Select Top " + sRecords + " ";
				sSQl += "PO_ID ";
				sSQl += ", PO_Number as [PO Number] ";
				sSQl += ", PO_Date as [Order Date] ";
				sSQl += ", PO_Status as [Status] ";
				sSQl += ", Vendor_Name as [Vendor] ";
				sSQl += ", PO_Pay_By as [Date Due] ";
				sSQl += ", PO_Total as [Total] ";
				// Payments is the order total minus the balance still due.
				sSQl += ", [PO_Total] - [PO_BalanceDue] as [Payments] ";
				sSQl += ", PO_BalanceDue as [Balance] ";
                // Remaining is ordered quantity minus received quantity for each order. An order
                // with no received rows gives a NULL sum, so its Remaining is NULL.
                sSQl += ", (Select Sum(Quantity) From tblPOItemsOrdered Where PO_ID = tblPO.PO_ID) - (Select Sum(Quantity) From tblPOItemsReceived Where PO_ID = tblPO.PO_ID) as Remaining ";
				sSQl += "From tblPO ";
				// Single quotes in the search text are doubled, so O'Neil becomes '%O''Neil%';
				// SearchBy is inserted as given.
				sSQl += "WHERE " + sSearchBy.ToString() + sSearchOperator.Replace("<value>", (sSearchText ?? "").Replace("'", "''"));
				sSQl += " ORDER BY PO_Number Desc";
				return sSQl;
			}
		}
		public void SearchPOs()
		{
			string sSQl = ReturnPOSearch;

			// Set Conn Object
			GarnoNex.csGlobal oGlobal = new GarnoNex.csGlobal();
			PCData.csData oData = new PCData.csData();
			oData.ConnVistaDB = oGlobal.Conn;
			oData.SQL = sSQl;
			oData.FillDataTableVistaDB();

			if (oData.ErrorReturn == "")
			{
				dtDataOut = oData.DataOut;

			}
			else
			{
				// Capture Error Native OleDb Error Message.
				sErrorReturn = oData.ErrorReturn;
			}
			oData = null;

		}
	}
}
