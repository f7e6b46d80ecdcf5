/*
 * Runs an invoice print stored procedure for Invoice_ID through a data helper and keeps the
 * returned table in ReportOut. It then writes that table, with its schema, to an XML file under
 * the common application data folder. On failure, the helper's error text is copied to ErrorReturn
 * instead. Set Invoice_ID before calling SelectInvoiceReport.
 */
using System;
using System.Data;

namespace InvoiceReports
{
	/// <summary>
	/// Summary description for csInvoiceDataSet.
	/// </summary>
	public class csInvoiceDataSet
	{	
		private long lngInvoice_ID;
		private System.Data.DataTable dtReportOut;
		/// <summary>
		/// An empty string means no error. It is only set on failure and never reset, so a later
		/// successful call still shows the earlier message.
		/// </summary>
		private string sErrorReturn="";

		public long Invoice_ID
		{
			get{return lngInvoice_ID;}
			set{lngInvoice_ID = value;}
		}

		public System.Data.DataTable ReportOut
		{
			get{return dtReportOut;}
			set{dtReportOut = value;}
		}

		public string ErrorReturn
		{
			get{return sErrorReturn;}
			set{sErrorReturn = value;}
		}
		
		public void SelectInvoiceReport()
		{		
			System.Data.DataSet ds=new System.Data.DataSet();
			string Filename="";
			string SQLStr="sp_Invoice_Select_Print " + Invoice_ID;
			GarnoNex.csGlobal Global=new GarnoNex.csGlobal();
			
			PCData.csData AccessData=new PCData.csData();

			AccessData.ConnVistaDB=Global.Conn;
			AccessData.SQL=SQLStr;
			AccessData.FillDataTableVistaDB();
			if (AccessData.ErrorReturn =="")
			{
				dtReportOut=AccessData.DataOut;
				ds.Tables.Add(dtReportOut);

				Filename=System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData);
				Filename+="\\EvraTix\\Data\\InvoiceReport.xml";
				ds.WriteXml(Filename,XmlWriteMode.WriteSchema );
			}
			else
			{
				ErrorReturn=AccessData.ErrorReturn;
			}
			
			AccessData = null;
			
		}
	}
}
