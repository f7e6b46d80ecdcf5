using System.Data;
using GarnoNex;
using PCData;

namespace QuoteItems
{
    public class csQuoteItemSearch
    {
      // Properties
      
      // Records
      public string Records{ set{sRecords = value;} }

      // SearchBy
      public string SearchBy{ set{sSearchBy = value;} }

      // SearchOperator
      public string SearchOperator{ set{sSearchOperator = value;} }

      // SearchText
      public string SearchText{ set{sSearchText = value;} }


      // Return the DataTable search Results
      public DataTable QuoteItemResults
      {
          get { return dtQuoteItemSearch; }
      }

      // Return an Error
      public string ErrorReturn
      {
          get { return sErrorReturn; }
      }

      // Methods
      public void SearchQuoteItem()
      {
          // Set the search parms
          string sSQL = ReturnQuoteItemSearch;

          // Get the global settings
          csGlobal oGlobal = new csGlobal();

          // Get the data
          csData oData = new csData();
          oData.ConnVistaDB = oGlobal.Conn;
          oData.SQL = sSQL;
          oData.FillDataTableVistaDB();

          if (oData.ErrorReturn == "")
          {
              dtQuoteItemSearch = oData.DataOut;
          }
          else
          {
              sErrorReturn = oData.ErrorReturn;
          }
          oData = null;
      }

      // ReturnQuoteItemSearch
      /// <summary>
      ///   This property is for returning the search SQL for the datatable of quote items
      /// </summary>
      public string ReturnQuoteItemSearch
      {
          get
          {
              // "All" means no practical limit on the records
              if (sRecords == "All")
              {
                  Records = "1000000000";
              }

              // Always build new SQL replacing any old SQL
              string sSQL = "";

              // Select
              sSQL = sSQL + "Select  Top " + sRecords;

              sSQL = sSQL + "    Item_ID ";
              sSQL = sSQL + "    , SKU ";
              sSQL = sSQL + "    , Product_Name as [Item Name] ";
              sSQL = sSQL + "    , Description as [Item Description] ";
              sSQL = sSQL + "    , Quantity as [QTY] ";
              sSQL = sSQL + "    , Price ";
              sSQL = sSQL + "    , Price * Quantity as [Line Total] ";

              // From
              sSQL = sSQL + " From tblQuoteItems ";

              // Where
              sSQL = sSQL + "WHERE " + sSearchBy.ToString() + " " + (sSearchOperator.Contains("<value>") ? sSearchOperator.Replace("<value>", sSearchText.Replace("'", "''")) : sSearchOperator + " " + sSearchText.ToString());

              // Order By
              sSQL = sSQL + " Order By Item_Order ";

              // Return the value
              return sSQL;
          }
      }

      // Variable Declarations

      // Error return string
      private string sErrorReturn = "";

      // Records to return
      private string sRecords = "25";

      // Search By
        private string sSearchBy = "Quote_ID";

      // Search Operator
      private string sSearchOperator = " Like " + "'%" + "<value>" + "%'";

      // Search Text
      private string sSearchText = "";

      // Data Table of the quote items
      private DataTable dtQuoteItemSearch;

    }
}
