/*
 * Manages payment-type records through stored procedures, with Payment_ID and Option_Name as both
 * input and output. A caller sets the properties, invokes one of the methods, and then checks
 * ErrorReturn, which is assigned only when the PCData.csData helper reports an error. Each call
 * opens a fresh helper on the connection supplied by a new GarnoNex.csGlobal. The keyed select
 * copies its first row into the properties. The two list selects store their tables separately,
 * the full list in DataOut and the _Drop list in PaymentTypes. Insert, update and delete send
 * Payment_ID and, apart from delete, Option_Name as typed parameters.
 */
using System;
using System.Data;

namespace Settings
{
	public class csPaymentTypes
	{
		private string sErrorReturn="";
		private string strOption_Name = "";

		private DataTable dtDataOut;
		private DataTable dtPaymentTypes;

		private long lngPayment_ID;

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

		public DataTable PaymentTypes
		{
			get
			{
				return dtPaymentTypes;
			}
			set
			{
				dtPaymentTypes = value;
			}
		}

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

		public long Payment_ID
		{
			get
			{
				return lngPayment_ID;
			}
			set
			{
				lngPayment_ID = value;
			}
		}

		public string Option_Name
		{
			get
			{
				return strOption_Name;
			}
			set
			{
				strOption_Name = value;
			}
		}
		
		public void SelectPaymentTypes()
		{
			// Payment_ID is a long, so concatenating it yields only digits; for example 12 gives
			// "sp_PaymentTypes_Select 12".
			string sSQL = "sp_PaymentTypes_Select " + lngPayment_ID;
			GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
			PCData.csData oData=new PCData.csData();
			System.Data.DataRow drDataList=null;
			
			oData.ConnVistaDB=oG.Conn;
			oData.SQL=sSQL;
			oData.FillDataTableVistaDB();
			
			if(oData.ErrorReturn=="")
			{
				dtDataOut=oData.DataOut;

				// With zero rows nothing is copied, and Payment_ID keeps the value the caller
				// queried with.
				if(dtDataOut.Rows.Count != 0)
				{
					drDataList = dtDataOut.Rows[0];
					// Only non-blank columns overwrite the properties; DBNull.ToString() returns
					// "", so a null Option_Name leaves the previous name in place.
					if(drDataList["Payment_ID"].ToString() != "")
					{
						Payment_ID = System.Convert.ToInt64(drDataList["Payment_ID"].ToString());
					}
					if(drDataList["Option_Name"].ToString() != "")
					{
						Option_Name = drDataList["Option_Name"].ToString();
					}
				}
			}
			else
			{
				ErrorReturn = oData.ErrorReturn;
			}

			oData=null;
		}

		public void SelectPaymentTypesAll()
		{
			string sSQL = "sp_PaymentTypes_Select_All";
			GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
			PCData.csData oData=new PCData.csData();
			
			oData.ConnVistaDB=oG.Conn;
			oData.SQL=sSQL;
			oData.FillDataTableVistaDB();
			
			if(oData.ErrorReturn=="")
			{
				dtDataOut = oData.DataOut;
			}
			else
			{
				ErrorReturn = oData.ErrorReturn;
			}

			oData=null;
		}

		public void SelectPaymentTypesAllDrop()
		{
			string sSQL = "sp_PaymentTypes_Select_All_Drop";
			GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
			PCData.csData oData=new PCData.csData();
			
			oData.ConnVistaDB=oG.Conn;
			oData.SQL=sSQL;
			oData.FillDataTableVistaDB();
			
			if(oData.ErrorReturn=="")
			{
				// This fills PaymentTypes rather than DataOut, so calling it does not replace a
				// table loaded by the other selects.
				dtPaymentTypes = oData.DataOut;
			}
			else
			{
				ErrorReturn = oData.ErrorReturn;
			}

			oData=null;
		}

		public void UpdatePaymentTypes()
		{
			GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
			PCData.csData oData=new PCData.csData();
			
			oData.ConnVistaDB=oG.Conn;
			oData.SetCommandUpdate("sp_PaymentTypes_Update");
			// Convert.ToInt32 throws OverflowException if Payment_ID exceeds Int32.MaxValue, so
			// ids are limited to the Int32 range here.
			oData.SetParameterInt("@Payment_ID",System.Convert.ToInt32(lngPayment_ID));
			oData.SetParameterVarChar("@Option_Name",strOption_Name);
			oData.ExecuteUpdateSQL();

			if(oData.ErrorReturn!="")
			{
				ErrorReturn = oData.ErrorReturn;
			}			

			oData=null;
		}

		public void InsertPaymentTypes()
		{
			GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
			PCData.csData oData=new PCData.csData();
			
			oData.ConnVistaDB=oG.Conn;
			oData.SetCommandInsert("sp_PaymentTypes_Insert");
			oData.SetParameterInt("@Payment_ID",System.Convert.ToInt32(lngPayment_ID));
			oData.SetParameterVarChar("@Option_Name",strOption_Name);
			oData.ExecuteInsertSQL();

			if(oData.ErrorReturn!="")
			{
				ErrorReturn = oData.ErrorReturn;
			}			

			oData=null;
		}

		public void DeletePaymentTypes()
		{
			GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
			PCData.csData oData=new PCData.csData();
			
			oData.ConnVistaDB=oG.Conn;
			oData.SetCommandInsert("sp_PaymentTypes_Delete");
			oData.SetParameterInt("@Payment_ID",System.Convert.ToInt32(lngPayment_ID));
			oData.ExecuteInsertSQL();

			if(oData.ErrorReturn!="")
			{
				ErrorReturn = oData.ErrorReturn;
			}			

			oData=null;
		}
		
	}
}
