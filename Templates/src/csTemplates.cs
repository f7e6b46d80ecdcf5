/*
 * Holds one template record's fields plus a DataTable of templates, and reads and writes them
 * through PCData.csData using the connection from GarnoNex.csGlobal. Each call builds its own
 * csGlobal and csData. The select methods send SQL text, keep the result in the table, and the two
 * single-record lookups copy the first row's non-empty columns into the fields. Insert and Update
 * send the fields as parameters. Failures are not thrown but copied into ErrorReturn, and those
 * lookups may rename an ".xml" file name to ".repx" and save it at once.
 */
using System;
using System.Data;

namespace Templates
{
    public class csTemplates
    {

        #region "Globals"
        /// <summary>
        /// Replaced only when a select succeeds, so after a failed call it still holds the previous
        /// result, or null if no select has succeeded yet.
        /// </summary>
        private DataTable dtTemplates;
        /// <summary>
        /// Starts empty and is only ever written when csData reports an error; none of these
        /// methods clear it, so an earlier error stays visible after later successful calls unless
        /// the caller resets it.
        /// </summary>
        private string sErrorReturn = "";
        /// <summary>
        /// Stored as long but sent to the database through Convert.ToInt32, which throws
        /// OverflowException for values outside the int range.
        /// </summary>
        private long lngTemplate_ID = 0;
        private string strTemplate_Name = "";
        private string strTemplate_File_Name = "";
        private string strTemplate_File_Type = "";
        private string strTemplate_Category = "";
        private string strTemplate_Contents = "";
        #endregion

        #region "Properties"
        public DataTable Templates
        {
            get { return dtTemplates; }
            set { dtTemplates = value; }
        }

        public string ErrorReturn
        {
            get { return sErrorReturn; }
            set { sErrorReturn = value; }
        }

        public long Template_ID
        {
            get { return lngTemplate_ID; }
            set { lngTemplate_ID = value; }
        }

        public string Template_Name
        {
            get { return strTemplate_Name; }
            set { strTemplate_Name = value; }
        }

        public string Template_File_Name
        {
            get { return strTemplate_File_Name; }
            set { strTemplate_File_Name = value; }
        }

        public string Template_File_Type
        {
            get { return strTemplate_File_Type; }
            set { strTemplate_File_Type = value; }
        }

        public string Template_Category
        {
            get { return strTemplate_Category; }
            set { strTemplate_Category = value; }
        }
        
        public string Template_Contents
        {
            get { return strTemplate_Contents; }
            set { strTemplate_Contents = value; }
        }

        #endregion

        /// <summary>
        /// Loads the templates for Template_Category into the table and leaves the single-record
        /// fields untouched.
        /// </summary>
        public void SelectTemplatesAll()
        {
            GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
            PCData.csData oD = new PCData.csData();
            // The category is put inside a quoted literal with single quotes doubled, so a
            // category of O'Neil is sent as 'O''Neil'; a null category is sent as an empty string.
            string SQL = "sp_Templates_Select_All '" + (this.Template_Category ?? "").Replace("'", "''") + "'";

            oD.ConnVistaDB = oG.Conn;
            oD.SQL = SQL;
            oD.FillDataTableVistaDB();

            if (oD.ErrorReturn == "")
            {
                dtTemplates = oD.DataOut;
            }
            else this.ErrorReturn = oD.ErrorReturn;

            oD = null;
        }

        /// <summary>
        /// Loads every row whose Template_File_Type is exactly REPX; no field of this object
        /// affects the query.
        /// </summary>
        public void SelectTemplatesAllCustomer()
        {
            GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
            PCData.csData oD = new PCData.csData();
            string SQL = "Select * From tblTemplates Where Template_File_Type = 'REPX'";

            oD.ConnVistaDB = oG.Conn;
            oD.SQL = SQL;
            oD.FillDataTableVistaDB();

            if (oD.ErrorReturn == "")
            {
                dtTemplates = oD.DataOut;
            }
            else this.ErrorReturn = oD.ErrorReturn;

            oD = null;
        }

        /// <summary>
        /// Looks up one template by Template_Name and Template_Category, loads the table and fills
        /// the fields from its first row; with several matches only that first row is used.
        /// </summary>
        public void SelectTemplates()
        {
            // Both values are quoted and have their single quotes doubled, the same way as in
            // SelectTemplatesAll.
            string SQL = "sp_Templates_Select '" + (this.Template_Name ?? "").Replace("'", "''") + "', '" + (this.Template_Category ?? "").Replace("'", "''") + "'";
            GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
            PCData.csData oD = new PCData.csData();
            DataRow dr = null;

            oD.ConnVistaDB = oG.Conn;
            oD.SQL = SQL;
            oD.FillDataTableVistaDB();

            if (oD.ErrorReturn == "")
            {
                dtTemplates = oD.DataOut;

                // With no rows the fields keep whatever they held before the call and dr stays
                // null.
                if (dtTemplates.Rows.Count != 0)
                {
                    dr = dtTemplates.Rows[0];
                    // Only non-empty columns overwrite a field, so a DBNull or empty column leaves
                    // the earlier value in place: an empty Template_Contents column keeps the
                    // contents set before the call.
                    if (dr["Template_ID"].ToString() != "")
                    {
                        // Goes through text, so a non-numeric value would make Convert.ToInt64
                        // throw FormatException.
                        this.Template_ID = System.Convert.ToInt64(dr["Template_ID"].ToString());
                    }

                    if (dr["Template_Name"].ToString() != "")
                    {
                        this.Template_Name = dr["Template_Name"].ToString();
                    }

                    if (dr["Template_File_Name"].ToString() != "")
                    {
                        this.Template_File_Name = dr["Template_File_Name"].ToString();
                    }

                    if (dr["Template_File_Type"].ToString() != "")
                    {
                        this.Template_File_Type = dr["Template_File_Type"].ToString();
                    }

                    if (dr["Template_Category"].ToString() != "")
                    {
                        this.Template_Category = dr["Template_Category"].ToString();
                    }

                    if (dr["Template_Contents"].ToString() != "")
                    {
                        this.Template_Contents = dr["Template_Contents"].ToString();
                    }
                }
            }
            else this.ErrorReturn = oD.ErrorReturn;

            // Runs only when the lookup found a row, so it acts on the values read from that
            // row. Replace changes every ".xml" in the name, not only a trailing one: "a.xml.bak"
            // becomes "a.repx.bak". The rename is written back through UpdateTemplates straight
            // away, so a lookup can change the stored record.
            if (dr != null && strTemplate_File_Type.ToString() == "REPX" && strTemplate_File_Name.Contains(".xml") == true)
            {
                strTemplate_File_Name = strTemplate_File_Name.Replace(".xml", ".repx");
                UpdateTemplates();
            }

            oD = null;
        }

        /// <summary>
        /// Writes all six fields through sp_Templates_Update, so any field not loaded or set
        /// beforehand is sent as its default empty string.
        /// </summary>
        public void UpdateTemplates()
        {
            GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
            PCData.csData oD = new PCData.csData();

            oD.ConnVistaDB = oG.Conn;
            oD.SetCommandUpdate("sp_Templates_Update");

            // Int32 conversion of the long ID; IDs above 2,147,483,647 throw here before the
            // command runs.
            oD.SetParameterInt("@Template_ID", System.Convert.ToInt32(this.lngTemplate_ID));
            oD.SetParameterVarChar("@Template_Name", this.strTemplate_Name);
            oD.SetParameterVarChar("@Template_File_Name", this.strTemplate_File_Name);
            oD.SetParameterVarChar("@Template_File_Type", this.strTemplate_File_Type);
            oD.SetParameterVarChar("@Template_Category", this.strTemplate_Category);
            oD.SetParameterVarChar("@Template_Contents", this.strTemplate_Contents);
            oD.ExecuteUpdateSQL();

            // Only a non-empty error is copied, so a successful update does not clear an older
            // ErrorReturn.
            if (oD.ErrorReturn != "")
            {
                this.ErrorReturn = oD.ErrorReturn;
            }

            oD = null;
        }

        /// <summary>
        /// Sends the current fields to sp_Templates_Insert and then takes the new ID that csData
        /// reports.
        /// </summary>
        public void InsertTemplates()
        {
            GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
            PCData.csData oD = new PCData.csData();

            oD.ConnVistaDB = oG.Conn;
            oD.SetCommandInsert("sp_Templates_Insert");
            // The ID is passed in as well and goes through the same Int32 conversion as in
            // UpdateTemplates.
            oD.SetParameterInt("@Template_ID", System.Convert.ToInt32(this.lngTemplate_ID));
            oD.SetParameterVarChar("@Template_Name", this.strTemplate_Name);
            oD.SetParameterVarChar("@Template_File_Name", this.strTemplate_File_Name);
            oD.SetParameterVarChar("@Template_File_Type", this.strTemplate_File_Type);
            oD.SetParameterVarChar("@Template_Category", this.strTemplate_Category);
            oD.SetParameterVarChar("@Template_Contents", this.strTemplate_Contents);
            oD.ExecuteInsertSQL();
            // Assigned before ErrorReturn is checked, so the ID is replaced with whatever InsertID
            // holds even when the insert reported an error.
            this.lngTemplate_ID = oD.InsertID;

            if (oD.ErrorReturn != "")
            {
                this.ErrorReturn = oD.ErrorReturn;
            }

            oD = null;
        }

        /// <summary>
        /// Looks up a template whose Template_Contents equals the current Template_Contents as a
        /// whole and fills the fields from the first matching row.
        /// </summary>
        public void SelectTemplateByFile()
        {
            // The whole contents text becomes a quoted literal with its quotes doubled, so the
            // match is by full equality and a long contents value makes a long query.
            string SQL = "Select * From tblTemplates Where Template_Contents = '" + (this.Template_Contents ?? "").Replace("'", "''") + "'";
            GarnoNex.csGlobal oG = new GarnoNex.csGlobal();
            PCData.csData oD = new PCData.csData();
            DataRow dr = null;

            oD.ConnVistaDB = oG.Conn;
            oD.SQL = SQL;
            oD.FillDataTableVistaDB();

            if (oD.ErrorReturn == "")
            {
                dtTemplates = oD.DataOut;

                // Same copy rule as in SelectTemplates: only non-empty columns replace the field
                // values, and with no rows dr stays null.
                if (dtTemplates.Rows.Count != 0)
                {
                    dr = dtTemplates.Rows[0];
                    if (dr["Template_ID"].ToString() != "")
                    {
                        // The same text-to-long conversion as in SelectTemplates, with the same
                        // FormatException for non-numeric text.
                        this.Template_ID = System.Convert.ToInt64(dr["Template_ID"].ToString());
                    }

                    if (dr["Template_Name"].ToString() != "")
                    {
                        this.Template_Name = dr["Template_Name"].ToString();
                    }

                    if (dr["Template_File_Name"].ToString() != "")
                    {
                        this.Template_File_Name = dr["Template_File_Name"].ToString();
                    }

                    if (dr["Template_File_Type"].ToString() != "")
                    {
                        this.Template_File_Type = dr["Template_File_Type"].ToString();
                    }

                    if (dr["Template_Category"].ToString() != "")
                    {
                        this.Template_Category = dr["Template_Category"].ToString();
                    }

                    if (dr["Template_Contents"].ToString() != "")
                    {
                        this.Template_Contents = dr["Template_Contents"].ToString();
                    }
                }
            }
            else this.ErrorReturn = oD.ErrorReturn;

            // Same rename-and-save step as in SelectTemplates, here keyed on the row found by
            // contents. It runs only when a row matched.
            if (dr != null && strTemplate_File_Type.ToString() == "REPX" && strTemplate_File_Name.Contains(".xml") == true)
            {
                strTemplate_File_Name = strTemplate_File_Name.Replace(".xml", ".repx");
                UpdateTemplates();
            }

            oD = null;
        }

    }

}
