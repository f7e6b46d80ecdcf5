/*
 * Builds a SELECT over invoice line items from a column name, an operator template and search
 * text, then runs it through csData. The setters only record values. ReturnInvItemSearch assembles
 * the query text, and SearchInvItem passes it to FillDataTableVistaDB and keeps the rows or the
 * error message.
 */
namespace InvoiceItems
{
    public class csInvItemSearch
    {
        private string sErrorReturn = "";
        /// <summary>
        /// Kept as text because it is spliced straight after "Top". The value "All" is handled in
        /// ReturnInvItemSearch.
        /// </summary>
        private string sRecords = "25";
        private string sSearchBy = "Invoice_ID";
        /// <summary>
        /// "&lt;value&gt;" marks where the search text is placed inside this operator text.
        /// </summary>
        private string sSearchOperator = " Like '%<value>%'";
        private string sSearchText = "";
        private System.Data.DataTable dtInvItemSearch;

        public string Records
        {
            set { sRecords = value; }
        }

        public string SearchBy
        {
            set { sSearchBy = value; }
        }

        public string SearchOperator
        {
            set { sSearchOperator = value; }
        }

        public string SearchText
        {
            set { sSearchText = value; }
        }

        public System.Data.DataTable InvItemResults
        {
            get { return dtInvItemSearch; }
        }

        public string ErrorReturn
        {
            get { return sErrorReturn; }
        }
        
        public string ReturnInvItemSearch
        {
            get
            {
                
                // Writes through the Records setter, so "All" is replaced for good and later calls
                // see "1000000000".
                if (sRecords == "All") { Records = "1000000000"; }

                string strSQL = "";
                strSQL = strSQL + "Select  Top " + sRecords;
                strSQL = strSQL + "    Item_ID ";
                strSQL = strSQL + "    , SKU ";
                strSQL = strSQL + "    , Product_Name as [Item Name] ";
                strSQL = strSQL + "    , Description as [Item Description] ";
                strSQL = strSQL + "    , Quantity as [QTY] ";
                strSQL = strSQL + "    , Price ";
                strSQL = strSQL + "    , Price * Quantity as [Line Total] ";
                strSQL = strSQL + " From tblInvoiceItems ";
                // With the default template, SearchBy "SKU" and text "O'Neil" give "WHERE SKU
                // Like '%O''Neil%'". Doubling the quote keeps the text inside the literal. Without
                // "<value>", the text follows the operator unquoted, as in "= 42".
                if (sSearchOperator.Contains("<value>"))
                {
                    strSQL = strSQL + "WHERE " + sSearchBy.ToString() + " " + sSearchOperator.Replace("<value>", sSearchText.Replace("'", "''"));
                }
                else
                {
                    strSQL = strSQL + "WHERE " + sSearchBy.ToString() + " " + sSearchOperator + " " + sSearchText.ToString();
                }
                strSQL = strSQL + " Order By Item_Order ";

                return strSQL;
            }
        }


        //
        // Search Job
        //
        public void SearchInvItem()
        {
            string strSQL = ReturnInvItemSearch;
            GarnoNex.csGlobal clsGlobal = new GarnoNex.csGlobal();
            PCData.csData clsData = new PCData.csData();


            clsData.ConnVistaDB = clsGlobal.Conn;
            clsData.SQL = strSQL;
            clsData.FillDataTableVistaDB();

            // ErrorReturn is never cleared here, and on failure InvItemResults keeps any earlier
            // table.
            if (clsData.ErrorReturn == "")
            {
                dtInvItemSearch = clsData.DataOut;
            }
            else
            {
                this.sErrorReturn = clsData.ErrorReturn;
            }
            clsData = null;
        }
    }
}
