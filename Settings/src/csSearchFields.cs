/*
 * Reads search settings for one table name. SelectSearchSettingsAll loads every setting row for
 * SearchTable into SearchFields. SelectSearchSettingsField looks up rows by SearchTable and
 * DisplayAs and copies the first row into the four properties. Both methods embed their string
 * arguments in the SQL text through QuoteSql and report failures only through ErrorReturn.
 */
using System;
using System.Data;

namespace Settings
{
	public class csSearchFields
	{
		private string sErrorReturn="";
		private string strSearchTable = "";
		private string strSearchField = "";
		private string strDisplayAs = "";

		private DataTable dtSearchFields;

		private long lngSearchSetID;

		public DataTable SearchFields
		{
			get
			{
				return dtSearchFields;
			}
			set
			{
				dtSearchFields = value;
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

		public long SearchSetID
		{
			get
			{
				return lngSearchSetID;
			}
			set
			{
				lngSearchSetID = value;
			}
		}

		public string SearchTable
		{
			get
			{
				return strSearchTable;
			}
			set
			{
				strSearchTable = value;
			}
		}

		public string SearchField
		{
			get
			{
				return strSearchField;
			}
			set
			{
				strSearchField = value;
			}
		}

		public string DisplayAs
		{
			get
			{
				return strDisplayAs;
			}
			set
			{
				strDisplayAs = value;
			}
		}

		private static string QuoteSql(string sValue)
		{
			// Null becomes an empty literal, and each single quote is doubled so the value stays
			// one string literal; for example it's becomes 'it''s'.
			return "'" + (sValue ?? "").Replace("'", "''") + "'";
		}
		
		public void SelectSearchSettingsAll()
		{
			string sSQL = "sp_SearchSettings_Select_All " + QuoteSql(SearchTable);
			GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
			PCData.csData oData=new PCData.csData();
			
			oData.ConnVistaDB=oG.Conn;
			oData.SQL=sSQL;
			oData.FillDataTableVistaDB();
			
			if(oData.ErrorReturn=="")
			{
				dtSearchFields = oData.DataOut;
			}
			else
			{
				ErrorReturn = oData.ErrorReturn;
			}

			oData=null;
		}

		public void SelectSearchSettingsField()
		{
			// Both arguments go through QuoteSql, so a SearchTable of Orders and a DisplayAs of
			// Name produce "sp_SearchSettings_Select_Settings_Field 'Orders', 'Name'".
			string sSQL = "sp_SearchSettings_Select_Settings_Field " + QuoteSql(SearchTable) + ", " + QuoteSql(DisplayAs) ;
			GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
			PCData.csData oData=new PCData.csData();
			System.Data.DataRow drDataList=null;
			
			oData.ConnVistaDB=oG.Conn;
			oData.SQL=sSQL;
			oData.FillDataTableVistaDB();
			
			if(oData.ErrorReturn=="")
			{
				dtSearchFields = oData.DataOut;

				// The lookup keys SearchTable and DisplayAs are overwritten with the row's values,
				// so afterwards they reflect the stored row rather than the caller's input.
				if(dtSearchFields.Rows.Count != 0)
				{
					drDataList = dtSearchFields.Rows[0];
					// Blank or DBNull columns are skipped, and the matching property keeps its
					// prior value.
					if(drDataList["SearchSetID"].ToString() != "")
					{
						SearchSetID = System.Convert.ToInt64(drDataList["SearchSetID"].ToString());
					}
					if(drDataList["SearchTable"].ToString() != "")
					{
						SearchTable = drDataList["SearchTable"].ToString();
					}	
					if(drDataList["SearchField"].ToString() != "")
					{
						SearchField = drDataList["SearchField"].ToString();
					}
					if(drDataList["DisplayAs"].ToString() != "")
					{
						DisplayAs = drDataList["DisplayAs"].ToString();
					}
				}
			}
			else
			{
				ErrorReturn = oData.ErrorReturn;
			}

			oData=null;
		}
	}
}
