/*
 * Builds "Data Source = " connection strings that point either at a fixed subfolder of the
 * machine's common application data folder or at a location saved in a text file there.
 * SetLocation writes that file, and GetLocData reads it back but returns it only if the stored
 * path names an existing file containing "vdb4" or "vdb3". Conn reads the file again on every
 * access, so a saved location takes effect on the next read. IsNumeric and IsBool are standalone
 * parse checks.
 */
using System;

using System.IO;
using System.Data;

namespace GarnoNex
{
    public class csGlobal
    {
        private DataTable dtLocations = new DataTable("Locations");

        private string sConn = "";
        public string Conn
        {

            get
            {
                // Runs on every get, so each access reads the location file from disk.
                GetConn();
                   return sConn; 
            }
        }
        private string sConnLocal = "";
        public string ConnLocal
        {
            get { 
                GetConnLocal();
                return sConnLocal; 
            }
        }

        private void GetConn()
        {
            // An empty result means there is no file or the stored path failed the checks, so the
            // fallback is the folder path with a trailing backslash.
            if (GetLocData == "")
            {
                sConn = "Data Source = ";
                sConn += Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData);
                sConn += "\\EvraTix\\";
            }
            else
	        {
                sConn = GetLocData;
	        }
        }
        private void GetConnLocal()
        {
            sConnLocal = "Data Source = ";
            sConnLocal += Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData);
            sConnLocal += "\\EvraTix\\";
        }

        public bool IsNumeric(object value)
        {
            try
            {
                // NumberStyles.Any also accepts currency symbols, group separators, parentheses
                // and exponents in the current culture, so "(1,000)" counts as numeric; a null
                // value throws rather than returning false.
                double.Parse(value.ToString(), System.Globalization.NumberStyles.Any);
                return true;
            }
            catch (FormatException)
            {
                return false;
            }
        }

        public bool IsBool(object value)
        {
            try
            {
                // Accepts only "true" or "false", ignoring case and surrounding spaces, so "1"
                // returns false.
                bool.Parse(value.ToString());
                return true;
            }
            catch (FormatException)
            {
                return false;
            }
        }

        private void SetupLocationTable()
        {
            dtLocations.Columns.Add("DataLocation");
            dtLocations.Columns.Add("Active");
        }

        public void SetLocation(string sLoc)
        {
            string sLocFile ="";

            sLocFile = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData);
            sLocFile += "\\EvraTix\\DataLocations.txt";

            // The prefix is added only when it is missing, so "C:\db.vdb4" is stored as "Data
            // Source = C:\db.vdb4".
            if (sLoc.Contains("Data Source = ") == false)
            {
                sLoc = "Data Source = " + sLoc;
            }

            if (System.IO.File.Exists(sLocFile))
            {
                System.IO.File.Delete(sLocFile);
                System.IO.StreamWriter sw = null;
                // Passing false overwrites the file, so only one location is ever stored; the
                // folder must already exist.
                sw = new System.IO.StreamWriter(sLocFile, false);
                sw.WriteLine(sLoc);
                sw.Close();
            }
            else
            {
                System.IO.StreamWriter sw = null;
                sw = new System.IO.StreamWriter(sLocFile, false);
                sw.WriteLine(sLoc);
                sw.Close();
            }
        }

        private string GetLocData
        {
            get
            {
                string sLocData = "";
                string sLocFile = "";
                sLocFile = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData);
                sLocFile += "\\EvraTix\\DataLocations.txt";
                if (System.IO.File.Exists(sLocFile))
                {
                    System.IO.StreamReader sr = new System.IO.StreamReader(sLocFile);
                    string sAll = sr.ReadToEnd().Trim();
                    string sDataLoc = "";
                    sr.Close();

                    // Removing the prefix turns "Data Source = C:\db.vdb4" back into "C:\db.vdb4"
                    // so the file check can test it.
                    sDataLoc = sAll.Replace("Data Source = ", "");
                    if (System.IO.File.Exists(sDataLoc))
                    {
                        // Contains matches the text anywhere in the path, not only as the
                        // extension.
                        if (sDataLoc.Contains("vdb4"))
			            {
			                sLocData = sAll;
			            }
                        if (sDataLoc.Contains("vdb3"))
               	        {
			                sLocData = sAll;			
			            }  
                    }

                }

                return sLocData;

            }
        }

    }
}
