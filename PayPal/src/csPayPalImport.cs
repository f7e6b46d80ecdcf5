/*
 * Loads a tab-separated export into one in-memory table, which is refilled each time a file path
 * is assigned. The first line supplies the column names and two extra columns. Each later line
 * becomes a row, and rows whose fifth column is not one of three payment-received types are then
 * dropped.
 */
using System;
using System.Data;
using System.IO;
using System.Windows.Forms;   

namespace PayPal
{
    public class csPayPalImport
    {

    #region "Data stream"
		private DataTable dtPayPal = new DataTable("PayPal");
		private	string sFileLocation = "";
		public string FileLocation
		{
			get{return sFileLocation;}
			set
			{
				sFileLocation = value;
				// Assigning a path reads the file at once, so this setter can throw.
				getUploadedFileData();
			}
		}
            
		public DataTable PayPal
		{
			get{return dtPayPal;}
		}

		private void UpdateDataTable()
		{
			// i only moves past kept rows. Delete on a row added in this same load removes it from
			// Rows, so the next row slides into index i. For example, if row 0 is deleted, the old
			// row 1 is checked next as row 0.
			for(int i = 0; i < dtPayPal.Rows.Count; )
			{
				DataRow dr = dtPayPal.Rows[i];
				if(dr[4].ToString() != "Web Accept Payment Received")
				{
					if(dr[4].ToString() != "eBay Payment Received" && dr[4].ToString() != "Payment Received")
					{
						dr.Delete();
					}
					else
					{
						i++;
					}
				}	
				else
				{
					i++;
				}
			}

		}

        private DataTable getUploadedFileData()
        {
            char[] arrTab = { '\t' };
            string sSample = "";
            string sData = "";
            string[] tokens = null;
            try
            {
                dtPayPal.Clear();
                dtPayPal.Columns.Clear();
                using (StreamReader sr = new StreamReader(sFileLocation))
                {
                    if ((sSample = sr.ReadLine()) != null)
                    {
                        tokens = sSample.Split(arrTab);
                        foreach (string s in tokens)
                        {
                            // Two header fields with the same trimmed name make Columns.Add throw.
                            dtPayPal.Columns.Add(s.Trim());
                        }

                        // Nothing in this class fills these two columns.
                        dtPayPal.Columns.Add("FoundCustomer");
                        dtPayPal.Columns.Add("FoundItem");
                    }
                    else
                    {
                        throw new ApplicationException("The data provided is not in a valid format.");
                    }

                    // A line with fewer fields than the header leaves its remaining columns empty.
                    while ((sSample = sr.ReadLine()) != null)
                    {
                        System.Data.DataRow dr = dtPayPal.NewRow();
                        tokens = sSample.Split(arrTab);
                        int nLoop = 0;
                        foreach (string s in tokens)
                        {
                            // Every double quote is stripped, including any inside the field,
                            // before trimming.
                            sData = s.Replace("\"", "");
                            dr[nLoop] = sData.Trim();
                            nLoop++;
                        }
                        dtPayPal.Rows.Add(dr);
                    }
                }
            }
            catch (Exception exp)
            {
                Console.WriteLine(exp.Message);
                // The caller gets the failure, not an empty or partly loaded table.
                throw;
            }
            // The filter runs only after the whole file has loaded without an exception.
            UpdateDataTable();
            return dtPayPal;
        }
    #endregion
    }
}
