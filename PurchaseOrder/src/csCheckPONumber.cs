using System;
using System.Data;

using PCData;
using GarnoNex; 

namespace PurchaseOrder
{
	/// <summary>
	/// Summary description for csCheckPONumber.
	/// </summary>
	public class csCheckPONumber
	{
		#region Properties
		public DataTable DataOut
		{
			set
			{
				dtDataOut = value;
			}
			get
			{
				return dtDataOut;
			}
		}  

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

		public long PO_ID
		{
			set
			{
				lngPO_ID = value;
			}
			get
			{
				return lngPO_ID;
			}
		}  
		
		public string PO_Number
		{
			set
			{
				strPO_Number=value;
			}
			get
			{
				return strPO_Number;
			}
		}

		public bool POOK
		{
			get
			{
				CheckPONumber();
				return bPOOk;
			}
		}
		#endregion

		#region Fields
		private string sErrorReturn="";
		private DataTable dtDataOut;
		private long lngPO_ID;
		private string strPO_Number="";
		private bool bPOOk;
		#endregion

		#region Methods

		/// <summary>
		/// Check whether the PO number is available.
		/// </summary>
		private void CheckPONumber()
		{
			string sSQL;

			bPOOk=false;

			//create the global object 
			csGlobal objGlobal = new csGlobal();
			//declare the data object
			csData objData = new csData();
						
			// assign the connection string to the data object
			objData.ConnVistaDB = objGlobal.Conn;

			DataRow drDataOut=null;
                
			//create the SQL select statement
			sSQL = "sp_PO_Check_Number "  + lngPO_ID + ", '" + (strPO_Number ?? "").Replace("'", "''") + "'";
			
			// assign the SELECT SQL statement to the data object
			objData.SQL = sSQL;
			// and fill the data table
			objData.FillDataTableVistaDB();

			if (objData.ErrorReturn == "")
			{
				dtDataOut = objData.DataOut;
                if (dtDataOut.Rows.Count!=0)
                {
                    drDataOut = dtDataOut.Rows[0];
                    if(drDataOut["Column_1"].ToString()=="0") bPOOk=true;
                }
			}
			else
			{
				ErrorReturn = objData.ErrorReturn;
			}
			objData=null;
		}
        
		public void IncrementPONumber()
		{
			string sSQL;

			//create the global object 
			csGlobal objGlobal = new csGlobal();
			//declare the data object
			csData objData = new csData();
						
			// assign the connection string to the data object
			objData.ConnVistaDB = objGlobal.Conn;

			//create the SQL select statement
			sSQL = "sp_PO_Number_Increment";
			
			// assign the SELECT SQL statement to the data object
			objData.SQL = sSQL;
			// and fill the data table
			objData.FillDataTableVistaDB();

			if (objData.ErrorReturn != "")
			{
				ErrorReturn = objData.ErrorReturn;
			}
			objData=null;
		}
		#endregion
	}
}
