/*
 * Holds one vendor record in fields and moves it to and from the database through the
 * PCData.csData helper and the connection from GarnoNex.csGlobal. SelectVendors loads the row for
 * Vendor_ID into the fields, and UpdateVendors and InsertVendors send every field as a stored
 * procedure parameter. DeleteVendors removes the vendor by Vendor_ID, and VendorPOHistory fills
 * VendorPO. Each method creates its own csData, so no helper object is kept between calls.
 * Database failures reported through csData.ErrorReturn are copied into ErrorReturn, which no
 * method here clears.
 */
using System;
using System.Windows.Forms;
using System.Data;
using PCData;
using GarnoNex;

namespace Vendors
{
    public class csVendors
    {
        private string sErrorReturn = "";
        /// <summary>
        /// Table from the last SelectVendors call, kept even when it has no rows.
        /// </summary>
        private DataTable dtVendors;
        /// <summary>
        /// Purchase order history filled by VendorPOHistory.
        /// </summary>
        private DataTable dtVendorPO;

        public csVendors()
        {
        }
        /// <summary>
        /// Key used by the select, update, delete and history calls; InsertVendors replaces it with
        /// the new ID.
        /// </summary>
        private Int64

            lngVendor_ID;

        /// <summary>
        /// Sent when a new vendor is inserted without setting Terms, and kept when the loaded row's
        /// Terms is blank.
        /// </summary>
        private string strTerms = "On Receipt";

        private string strAcct_Number = "";

        private string strCompany_Name = "";

        private string strFirst_Name = "";

        private string strLast_Name = "";

        private string strAddress = "";

        private string strCity = "";

        private string strState = "";

        private string strZip = "";

        private string strPhone = "";

        private string strFax = "";

        private string stremail = "";

        private string strwebsite = "";

        private string strContact_Name = "";

        /// <summary>
        /// Date fields start at the day the object is created, so an insert or update without
        /// explicit dates sends that day.
        /// </summary>
        private DateTime dtDate_Started = DateTime.Today;

        private string strFedTaxNo = "";

        private string strStateTaxNo = "";

        private DateTime dtLastCrg = DateTime.Today;

        private decimal
            decAmtLastCrg;

        private DateTime dtLastPayment = DateTime.Today;

        /// <summary>
        /// Decimal fields start at zero and are sent as zero unless set or loaded.
        /// </summary>
        private decimal
            decAmtLastPayment,
            decCreditLimit;
        private string strComments = "";

        private string strUserID = "";

        public DataTable Vendors
        {
            get { return dtVendors; }
            set { dtVendors = value; }
        }

        public DataTable VendorPO
        {
            get { return dtVendorPO; }
            set { dtVendorPO = value; }
        }

        public string ErrorReturn
        {
            get { return sErrorReturn; }
            set { sErrorReturn = value; }
        }

        public Int64 Vendor_ID
        {
            get { return lngVendor_ID; }
            set { lngVendor_ID = value; }
        }

        public string Terms
        {
            get { return strTerms; }
            set { strTerms = value; }
        }

        public string Acct_Number
        {
            get { return strAcct_Number; }
            set { strAcct_Number = value; }
        }

        public string Company_Name
        {
            get { return strCompany_Name; }
            set { strCompany_Name = value; }
        }

        public string First_Name
        {
            get { return strFirst_Name; }
            set { strFirst_Name = value; }
        }

        public string Last_Name
        {
            get { return strLast_Name; }
            set { strLast_Name = value; }
        }

        public string Address
        {
            get { return strAddress; }
            set { strAddress = value; }
        }

        public string City
        {
            get { return strCity; }
            set { strCity = value; }
        }

        public string State
        {
            get { return strState; }
            set { strState = value; }
        }

        public string Zip
        {
            get { return strZip; }
            set { strZip = value; }
        }

        public string Phone
        {
            get { return strPhone; }
            set { strPhone = value; }
        }

        public string Fax
        {
            get { return strFax; }
            set { strFax = value; }
        }

        public string email
        {
            get { return stremail; }
            set { stremail = value; }
        }

        public string website
        {
            get { return strwebsite; }
            set { strwebsite = value; }
        }

        public string Contact_Name
        {
            get { return strContact_Name; }
            set { strContact_Name = value; }
        }

        public DateTime Date_Started
        {
            get { return dtDate_Started; }
            set { dtDate_Started = value; }
        }

        public string FedTaxNo
        {
            get { return strFedTaxNo; }
            set { strFedTaxNo = value; }
        }

        public string StateTaxNo
        {
            get { return strStateTaxNo; }
            set { strStateTaxNo = value; }
        }

        public DateTime LastCrg
        {
            get { return dtLastCrg; }
            set { dtLastCrg = value; }
        }

        public Decimal AmtLastCrg
        {
            get { return decAmtLastCrg; }
            set { decAmtLastCrg = value; }
        }

        public DateTime LastPayment
        {
            get { return dtLastPayment; }
            set { dtLastPayment = value; }
        }

        public Decimal AmtLastPayment
        {
            get { return decAmtLastPayment; }
            set { decAmtLastPayment = value; }
        }

        public Decimal CreditLimit
        {
            get { return decCreditLimit; }
            set { decCreditLimit = value; }
        }

        public string Comments
        {
            get { return strComments; }
            set { strComments = value; }
        }

        public string UserID
        {
            get { return strUserID; }
            set { strUserID = value; }
        }

        /// <summary>
        /// Loads the vendor whose key is Vendor_ID, e.g. 42 runs "sp_Vendors_Select 42". Only the
        /// first returned row is copied, and a null or blank column leaves the field at its current
        /// value, so loading into a reused object can keep values from an earlier vendor.
        /// </summary>
        public void SelectVendors()
        {
            String sSPName = "sp_Vendors_Select " + Vendor_ID;

            GarnoNex.csGlobal cg = new GarnoNex.csGlobal();
            PCData.csData CoData = new PCData.csData();
            System.Data.DataRow dr = null;

            try
            {
                // The connection comes from a fresh csGlobal on each call, and the SQL text is the
                // procedure name followed by the ID.
                CoData.ConnVistaDB = cg.Conn;
                CoData.SQL = sSPName;
                CoData.FillDataTableVistaDB();
                if (CoData.ErrorReturn == "")
                {
                    dtVendors = CoData.DataOut;
                    // With no rows the fields stay unchanged and no error is set, so an unknown
                    // Vendor_ID shows only as an empty Vendors table.
                    if (dtVendors.Rows.Count != 0)
                    {
                        dr = dtVendors.Rows[0];
                        if (dr["Vendor_ID"].ToString() != "")
                            Vendor_ID = Convert.ToInt64(dr["Vendor_ID"].ToString());
                        // Text columns are taken as they are; a blank one keeps the field's value,
                        // such as "On Receipt" for Terms on a new object.
                        if (dr["Terms"].ToString() != "")
                            Terms = dr["Terms"].ToString();
                        if (dr["Acct_Number"].ToString() != "")
                            Acct_Number = dr["Acct_Number"].ToString();
                        if (dr["Company_Name"].ToString() != "")
                            Company_Name = dr["Company_Name"].ToString();
                        if (dr["First_Name"].ToString() != "")
                            First_Name = dr["First_Name"].ToString();
                        if (dr["Last_Name"].ToString() != "")
                            Last_Name = dr["Last_Name"].ToString();
                        if (dr["Address"].ToString() != "")
                            Address = dr["Address"].ToString();
                        if (dr["City"].ToString() != "")
                            City = dr["City"].ToString();
                        if (dr["State"].ToString() != "")
                            State = dr["State"].ToString();
                        if (dr["Zip"].ToString() != "")
                            Zip = dr["Zip"].ToString();
                        if (dr["Phone"].ToString() != "")
                            Phone = dr["Phone"].ToString();
                        if (dr["Fax"].ToString() != "")
                            Fax = dr["Fax"].ToString();
                        if (dr["email"].ToString() != "")
                            email = dr["email"].ToString();
                        if (dr["website"].ToString() != "")
                            website = dr["website"].ToString();
                        if (dr["Contact_Name"].ToString() != "")
                            Contact_Name = dr["Contact_Name"].ToString();
                        // Dates and amounts are parsed from their string form with Convert, which
                        // uses the current culture; text that does not parse throws, and the
                        // fields after it stay unloaded.
                        if (dr["Date_Started"].ToString() != "")
                            Date_Started = Convert.ToDateTime(dr["Date_Started"].ToString());
                        if (dr["FedTaxNo"].ToString() != "")
                            FedTaxNo = dr["FedTaxNo"].ToString();
                        if (dr["StateTaxNo"].ToString() != "")
                            StateTaxNo = dr["StateTaxNo"].ToString();
                        if (dr["LastCrg"].ToString() != "")
                            LastCrg = Convert.ToDateTime(dr["LastCrg"].ToString());
                        if (dr["AmtLastCrg"].ToString() != "")
                            AmtLastCrg = Convert.ToDecimal(dr["AmtLastCrg"].ToString());
                        if (dr["LastPayment"].ToString() != "")
                            LastPayment = Convert.ToDateTime(dr["LastPayment"].ToString());
                        if (dr["AmtLastPayment"].ToString() != "")
                            AmtLastPayment = Convert.ToDecimal(dr["AmtLastPayment"].ToString());
                        if (dr["CreditLimit"].ToString() != "")
                            CreditLimit = Convert.ToDecimal(dr["CreditLimit"].ToString());
                        if (dr["Comments"].ToString() != "")
                            Comments = dr["Comments"].ToString();
                        if (dr["UserID"].ToString() != "")
                            UserID = dr["UserID"].ToString();
                    }
                }
                else
                    ErrorReturn = CoData.ErrorReturn;
            }
            finally
            {
                CoData = null;
            }
        }
        /// <summary>
        /// Sends every field to sp_Vendors_Update as typed parameters, unlike the select, which
        /// places the ID inside the command text.
        /// </summary>
        public void UpdateVendors()
        {
            GarnoNex.csGlobal cg = new GarnoNex.csGlobal();
            PCData.csData CoData = new PCData.csData();

            try
            {
                CoData.ConnVistaDB = cg.Conn;
                CoData.SetCommandUpdate("sp_Vendors_Update");
                // Convert.ToInt32 throws OverflowException for a Vendor_ID outside the Int32
                // range, so the update never executes in that case.
                CoData.SetParameterInt("@Vendor_ID", Convert.ToInt32(lngVendor_ID));
                CoData.SetParameterVarChar("@Terms", strTerms);
                CoData.SetParameterVarChar("@Acct_Number", strAcct_Number);
                CoData.SetParameterVarChar("@Company_Name", strCompany_Name);
                CoData.SetParameterVarChar("@First_Name", strFirst_Name);
                CoData.SetParameterVarChar("@Last_Name", strLast_Name);
                CoData.SetParameterVarChar("@Address", strAddress);
                CoData.SetParameterVarChar("@City", strCity);
                CoData.SetParameterVarChar("@State", strState);
                CoData.SetParameterVarChar("@Zip", strZip);
                CoData.SetParameterVarChar("@Phone", strPhone);
                CoData.SetParameterVarChar("@Fax", strFax);
                CoData.SetParameterVarChar("@email", stremail);
                CoData.SetParameterVarChar("@website", strwebsite);
                CoData.SetParameterVarChar("@Contact_Name", strContact_Name);
                // Dates go through SetParameterDateTime, so they are sent as DateTime values
                // rather than as text.
                CoData.SetParameterDateTime("@Date_Started", dtDate_Started);
                CoData.SetParameterVarChar("@FedTaxNo", strFedTaxNo);
                CoData.SetParameterVarChar("@StateTaxNo", strStateTaxNo);
                CoData.SetParameterDateTime("@LastCrg", dtLastCrg);
                CoData.SetParameterDecimal("@AmtLastCrg", decAmtLastCrg);
                CoData.SetParameterDateTime("@LastPayment", dtLastPayment);
                CoData.SetParameterDecimal("@AmtLastPayment", decAmtLastPayment);
                CoData.SetParameterDecimal("@CreditLimit", decCreditLimit);
                CoData.SetParameterVarChar("@Comments", strComments);
                CoData.SetParameterVarChar("@UserID", strUserID);
                CoData.ExecuteUpdateSQL();
                if (CoData.ErrorReturn != "")
                    ErrorReturn = CoData.ErrorReturn;
            }
            finally
            {
                CoData = null;
            }
        }

        /// <summary>
        /// Sends the same parameter set as UpdateVendors, including the current Vendor_ID, to
        /// sp_Vendors_Insert.
        /// </summary>
        public void InsertVendors()
        {
            GarnoNex.csGlobal cg = new GarnoNex.csGlobal();
            PCData.csData CoData = new PCData.csData();
            try
            {
                CoData.ConnVistaDB = cg.Conn;
                CoData.SetCommandInsert("sp_Vendors_Insert");
                CoData.SetParameterInt("@Vendor_ID", Convert.ToInt32(lngVendor_ID));
                CoData.SetParameterVarChar("@Terms", strTerms);
                CoData.SetParameterVarChar("@Acct_Number", strAcct_Number);
                CoData.SetParameterVarChar("@Company_Name", strCompany_Name);
                CoData.SetParameterVarChar("@First_Name", strFirst_Name);
                CoData.SetParameterVarChar("@Last_Name", strLast_Name);
                CoData.SetParameterVarChar("@Address", strAddress);
                CoData.SetParameterVarChar("@City", strCity);
                CoData.SetParameterVarChar("@State", strState);
                CoData.SetParameterVarChar("@Zip", strZip);
                CoData.SetParameterVarChar("@Phone", strPhone);
                CoData.SetParameterVarChar("@Fax", strFax);
                CoData.SetParameterVarChar("@email", stremail);
                CoData.SetParameterVarChar("@website", strwebsite);
                CoData.SetParameterVarChar("@Contact_Name", strContact_Name);
                CoData.SetParameterDateTime("@Date_Started", dtDate_Started);
                CoData.SetParameterVarChar("@FedTaxNo", strFedTaxNo);
                CoData.SetParameterVarChar("@StateTaxNo", strStateTaxNo);
                CoData.SetParameterDateTime("@LastCrg", dtLastCrg);
                CoData.SetParameterDecimal("@AmtLastCrg", decAmtLastCrg);
                CoData.SetParameterDateTime("@LastPayment", dtLastPayment);
                CoData.SetParameterDecimal("@AmtLastPayment", decAmtLastPayment);
                CoData.SetParameterDecimal("@CreditLimit", decCreditLimit);
                CoData.SetParameterVarChar("@Comments", strComments);
                CoData.SetParameterVarChar("@UserID", strUserID);
                CoData.ExecuteInsertSQL();
                // The new key from InsertID replaces Vendor_ID before the error check, so it is
                // overwritten even when the insert reports an error.
                Vendor_ID = CoData.InsertID;
                if (CoData.ErrorReturn != "")
                    ErrorReturn = CoData.ErrorReturn;
            }
            finally
            {
                CoData = null;
            }
        }
        /// <summary>
        /// Removes the vendor identified by Vendor_ID through sp_Vendors_Delete, run by the
        /// helper's update command path; the fields and tables here are left as they were.
        /// </summary>
        public void DeleteVendors()
        {
            GarnoNex.csGlobal cg = new GarnoNex.csGlobal();
            PCData.csData CoData = new PCData.csData();
            try
            {
                CoData.ConnVistaDB = cg.Conn;
                CoData.SetCommandUpdate("sp_Vendors_Delete");
                CoData.SetParameterInt("@Vendor_ID", Convert.ToInt32(lngVendor_ID));
                CoData.ExecuteUpdateSQL();
                if (CoData.ErrorReturn != "")
                    ErrorReturn = CoData.ErrorReturn;
            }
            finally
            {
                CoData = null;
            }
        }
        /// <summary>
        /// Fills VendorPO with the rows sp_Vendor_PO_History returns for Vendor_ID, e.g. vendor 42
        /// runs "sp_Vendor_PO_History 42"; on failure the previous table is kept.
        /// </summary>
        public void VendorPOHistory()
        {
            String sSPName = "sp_Vendor_PO_History " + Vendor_ID;

            GarnoNex.csGlobal cg = new GarnoNex.csGlobal();
            PCData.csData CoData = new PCData.csData();

            try
            {
                CoData.ConnVistaDB = cg.Conn;
                CoData.SQL = sSPName;
                CoData.FillDataTableVistaDB();
                if (CoData.ErrorReturn == "")
                {
                    dtVendorPO = CoData.DataOut;
                }
                else
                    ErrorReturn = CoData.ErrorReturn;
            }
            finally
            {
                CoData = null;
            }
        }
    }
}
