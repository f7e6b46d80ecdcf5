/*
 * Loads the item rows of one invoice into InvItems. Invoice_ID can only be written, and InvItems
 * and ErrorReturn can only be read, so the order is: set the id, call SelectInvItems, then read
 * the table or the error.
 */
using System.Data;
using GarnoNex;
using PCData;

namespace Invoices
{
    public class csInvLists
    {
        #region "Structures And Constants"

        private string sErrorReturn = "";

        private System.Data.DataTable dtInvItems;

        private long lngInvoice_ID;

        #endregion

        #region "Properties"

        public System.Data.DataTable InvItems
        {
            get { return dtInvItems; }
        }

        public string ErrorReturn
        {
            get { return sErrorReturn; }
        }

        public long Invoice_ID
        {
            set { lngInvoice_ID = value; }
        }

        #endregion

        #region "Methods"

        public void SelectInvItems()
        {
            // With no id set, the procedure is called with 0.
            string strSql = "sp_InvoiceItems_Select_List_By_Invoice_ID " + lngInvoice_ID.ToString() + "";

            //Initialize the globals class
            csGlobal cGlobal = new csGlobal();

            //Initialize the data class
            csData cData = new csData();

            //Initialize the class
            cData.ConnVistaDB = cGlobal.Conn;
            cData.SQL = strSql;

            //Load values
            cData.FillDataTableVistaDB();

            // On failure InvItems keeps its previous table, null if none was loaded.
            if (cData.ErrorReturn == "")
            {
                //Load return datatable
                dtInvItems = cData.DataOut;
            }
            else
            {
                sErrorReturn = cData.ErrorReturn;
            }
            
            cData = null;
        }

        #endregion
    }
}
