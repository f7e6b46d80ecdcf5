/*
 * Wraps the payment-terms stored procedures in a stateful object. Callers set Terms_ID and
 * Option_Name, call a select, insert, update or delete method, and then read the results back from
 * the same properties. Each method builds its own PCData.csData helper, gives it the connection
 * from a new GarnoNex.csGlobal, runs one procedure, and copies the helper's DataOut or ErrorReturn
 * onto this object. The single-row select fills DataOut and the properties. The full list goes to
 * DataOut and the _Drop list goes to PaymentTerms, so both tables can be held at once. ErrorReturn
 * is written only on failure, so a successful call leaves any earlier message in place.
 */
using System;
using System.Data;

namespace Settings
{
	public class csPaymentTerms
	{
		private string sErrorReturn="";
		private string strOption_Name = "";

		private DataTable dtDataOut;
		private DataTable dtPaymentTerms;

		private long lngTerms_ID;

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

		public DataTable PaymentTerms
		{
			get
			{
				return dtPaymentTerms;
			}
			set
			{
				dtPaymentTerms = value;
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

		public long Terms_ID
		{
			get
			{
				return lngTerms_ID;
			}
			set
			{
				lngTerms_ID = value;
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
		
		public void SelectPaymentTerms()
		{
			// Terms_ID is appended as plain digits, so a value of 5 gives "sp_PaymentTerms_Select
			// 5".
			string sSQL = "sp_PaymentTerms_Select " + lngTerms_ID;
			GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
			PCData.csData oData=new PCData.csData();
			System.Data.DataRow drDataList=null;
			
			oData.ConnVistaDB=oG.Conn;
			oData.SQL=sSQL;
			oData.FillDataTableVistaDB();
			
			if(oData.ErrorReturn=="")
			{
				dtDataOut=oData.DataOut;

				// An empty result leaves Terms_ID and Option_Name unchanged, so a missing row
				// shows only through DataOut.Rows.Count being 0.
				if(dtDataOut.Rows.Count != 0)
				{
					drDataList = dtDataOut.Rows[0];
					// A DBNull column becomes "" through ToString, so null columns are skipped and
					// the property keeps its earlier value instead of being blanked.
					if(drDataList["Terms_ID"].ToString() != "")
					{
						Terms_ID = System.Convert.ToInt64(drDataList["Terms_ID"].ToString());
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

		public void SelectPaymentTermsAll()
		{
			string sSQL = "sp_PaymentTerms_Select_All";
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

		public void SelectPaymentTermsAllDrop()
		{
			string sSQL = "sp_PaymentTerms_Select_All_Drop";
			GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
			PCData.csData oData=new PCData.csData();
			
			oData.ConnVistaDB=oG.Conn;
			oData.SQL=sSQL;
			oData.FillDataTableVistaDB();
			
			if(oData.ErrorReturn=="")
			{
				dtPaymentTerms = oData.DataOut;
			}
			else
			{
				ErrorReturn = oData.ErrorReturn;
			}

			oData=null;
		}

		public void UpdatePaymentTerms()
		{
			GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
			PCData.csData oData=new PCData.csData();
			
			oData.ConnVistaDB=oG.Conn;
			oData.SetCommandUpdate("sp_PaymentTerms_Update");
			// Convert.ToInt32 throws OverflowException when Terms_ID is outside the Int32 range,
			// and it does so before the command executes.
			oData.SetParameterInt("@Terms_ID",System.Convert.ToInt32(lngTerms_ID));
			oData.SetParameterVarChar("@Option_Name",strOption_Name);
			oData.ExecuteUpdateSQL();

			if(oData.ErrorReturn!="")
			{
				ErrorReturn = oData.ErrorReturn;
			}			

			oData=null;
		}

		public void InsertPaymentTerms()
		{
			GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
			PCData.csData oData=new PCData.csData();
			
			oData.ConnVistaDB=oG.Conn;
			oData.SetCommandInsert("sp_PaymentTerms_Insert");
			// The insert passes the caller's Terms_ID as well as the name, so the id must be set
			// before calling.
			oData.SetParameterInt("@Terms_ID",System.Convert.ToInt32(lngTerms_ID));
			oData.SetParameterVarChar("@Option_Name",strOption_Name);
			oData.ExecuteInsertSQL();

			if(oData.ErrorReturn!="")
			{
				ErrorReturn = oData.ErrorReturn;
			}			

			oData=null;
		}

		public void DeletePaymentTerms()
		{
			GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
			PCData.csData oData=new PCData.csData();
			
			oData.ConnVistaDB=oG.Conn;
			oData.SetCommandUpdate("sp_PaymentTerms_Delete");
			oData.SetParameterInt("@Terms_ID",System.Convert.ToInt32(lngTerms_ID));
			oData.ExecuteUpdateSQL();

			if(oData.ErrorReturn!="")
			{
				ErrorReturn = oData.ErrorReturn;
			}			

			oData=null;
		}
	}
}
