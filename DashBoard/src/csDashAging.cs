/*
 * Runs the parameterless aging stored procedure through a csData helper on the csGlobal
 * connection, then returns its table in ReportOut or the helper's error text in ErrorReturn.
 */
using System.Data;
using GarnoNex;
using PCData;
namespace DashBoard
{
    public class csDashAging
    {
        private long lngInvoice_ID = 0;
        private DataTable dtReportOut;
        private string sErrorReturn = "";


        //PROPERTIES

        public long Invoice_ID
        {
            get { return this.lngInvoice_ID; }
            set { this.lngInvoice_ID = value; }
        }

        public DataTable ReportOut
        {
            get { return this.dtReportOut; }
            set { this.dtReportOut = value; }
        }

        public string ErrorReturn
        {
            get { return this.sErrorReturn; }
            set { this.sErrorReturn = value; }
        }



        //END PROPERTIES
        public void DashAgingReport()
        {
            string sSQL = "sp_Customers_Get_30_60_90_ALL";
            csGlobal Global = new csGlobal();
            csData DashTotals = new csData();
            DashTotals.ConnVistaDB = Global.Conn;
            DashTotals.SQL = sSQL;
            DashTotals.FillDataTableVistaDB();
            // The reset comes after the fill but before the check, so ErrorReturn ends up holding
            // only this run's error, if any; on failure ReportOut keeps any earlier table.
            this.ErrorReturn = "";
            if (DashTotals.ErrorReturn == "")
            {
                this.dtReportOut = DashTotals.DataOut;
            }
            else
            {
                this.ErrorReturn = DashTotals.ErrorReturn;
            }
            DashTotals = null;

        }
    }
}
