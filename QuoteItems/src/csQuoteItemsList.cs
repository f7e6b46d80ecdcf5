using System.Data;
using GarnoNex;
using PCData;

namespace QuoteItems
{
    public class csQuoteItemsList
    {
      // Return the DataTable search Results
      public DataTable QuoteItems
      {
          get { return dtQuoteItems; }
      }

      // Return an Error
      public string ErrorReturn
      {
          get { return sErrorReturn; }
      }

      // Quote_ID
      public long Quote_ID { set { lngQuote_ID = value; } }

      // Methods
      public void SelectQuoteItems()
      {
          // Stored Procedure
          string sSQL = "sp_QuoteItems_Select_List_By_Quote_ID " + lngQuote_ID.ToString();

          // Get the global settings   
          csGlobal oGlobal = new csGlobal();

          // Get the data
          csData oData = new csData();
          oData.ConnVistaDB = oGlobal.Conn;
          oData.SQL = sSQL;
          oData.FillDataTableVistaDB();

          if (oData.ErrorReturn == "")
          {
              dtQuoteItems = oData.DataOut;
          }
          else
          {
              sErrorReturn = oData.ErrorReturn;
          }
          oData = null;
      }

      // Variable Declarations

      // Data Table of the quote items
      private DataTable dtQuoteItems;

      // Quote ID
      private long lngQuote_ID;

      // Error return string
      private string sErrorReturn = "";

    }
}
