using System;
using System.Data;

namespace Settings
{
	/// <summary>
	/// Reads the ship options (Ship_ID, Option_Name) for the drop-down lists; on a database
	/// failure DataOut stays null instead of throwing.
	/// </summary>
	public class csShipping
	{
		private DataTable dtDataOut;

		public DataTable DataOut
		{
			get
			{
				return dtDataOut;
			}
		}

		public void SelectShipOptionsAll()
		{
			string sSQL = "sp_ShipOptions_Select_All";
			GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
			PCData.csData oData=new PCData.csData();
			
			oData.ConnVistaDB=oG.Conn;
			oData.SQL=sSQL;
			oData.FillDataTableVistaDB();
			
			if(oData.ErrorReturn=="")
			{
				dtDataOut = oData.DataOut;
			}

			oData=null;
		}
	}
}
