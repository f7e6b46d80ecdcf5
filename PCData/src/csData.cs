/*
 * Runs SQL against a VistaDB database file and hands results back through properties instead of
 * return values. Callers set SQL and the connection prefix, call one method, then read DataOut,
 * DataSetOut, InsertID or ErrorReturn. Most methods append the database file name to the
 * connection string when it lacks ".vdb4" and keep the result for later calls. Exceptions are
 * caught and stored in ErrorReturn, except in the file-migration and pack methods. Stored
 * procedures need a fixed order on one shared command: SetCommandInsert or SetCommandUpdate, then
 * the SetParameter methods, then ExecuteInsertSQL or ExecuteUpdateSQL.
 */
using System;
using System.Data;
using VistaDB;
using VistaDB.Provider;
using VistaDB.DDA;


namespace PCData
{
	/// <summary>
	/// Summary description for csData.
	/// </summary>
	public class csData
	{
		#region .NET Generated Code
			#region Variables
			#endregion

			#region General Properties
		private string sSQLPass = "";
		/// <summary>
		/// Set only by ExecuteInsertSQL, from the procedure's RETURN_VALUE parameter.
		/// InsertDataVistaDB puts its identity in DataOut instead.
		/// </summary>
		public int InsertID
		{
			get {return iInsertID;}
		}
		public string SQLPass
		{
			get {return sSQLPass;}
			set {sSQLPass = value;}
		}
		/// <summary>
		/// Holds the message of the last caught exception. Nothing shown clears it on success, so
		/// an earlier message stays until the caller resets it.
		/// </summary>
		private string sErrorReturn = "";
		public string ErrorReturn
		{
			get {return sErrorReturn;}
			set {sErrorReturn = value;}
		}
		private string sDataBaseName = "PCInvXE.vdb4";
		private string sDataBaseNameClean = "PCInvXEClean.vdb4";
		/// <summary>
		/// Starts as a "Data Source = " prefix plus a folder, with no file name. The methods append
		/// sDataBaseName the first time they find no ".vdb4" in it.
		/// </summary>
		private string sConnVistaDB = "Data Source = C:\\BackInfo\\Dealership Director USE ME\\Bin\\Data\\";
		/// <summary>
		/// Older-format file name, used only by VerifyFileName3to4 when the connection string names
		/// no file yet.
		/// </summary>
		private string sConnVistaDB3 = "PCInvXE.vdb3";
		public string ConnVistaDB
		{
			get {return sConnVistaDB;}
			set {sConnVistaDB = value;}
		}
		public string DatabaseName
		{
			get {return sDataBaseName;}
			set {sDataBaseName = value;}
		}
		private DataTable dtDataOut;
		public DataTable DataOut
		{
			get {return dtDataOut;}
			set {dtDataOut = value;}
		}
		private DataSet dsDataOut;
		public DataSet DataSetOut
		{
			get {return dsDataOut;}
			set {dsDataOut = value;}
		}
		private string sSQL;
		public string SQL
		{
			get {return sSQL;}
			set {sSQL = value;}
		}
			#endregion

		#endregion

		/// <summary>
		/// Three cases. If the string already holds ".vdb4", nothing happens. If it holds ".vdb3",
		/// that file is moved to the ".vdb4" name. Otherwise the older file in the folder is moved
		/// to sDataBaseName. For example, "Data Source = D:\\d\\a.vdb3" gives the paths
		/// "D:\\d\\a.vdb3" and "D:\\d\\a.vdb4". When the old file is missing, the ".vdb3" case
		/// leaves the string unchanged, while the folder case appends sDataBaseName.
		/// </summary>
		public void VerifyFileName3to4()
		{
			string sFileOld = "";
			string sFileNew = "";
			string sFileOldFull = "";
			string sFileNewFull = "";
			string sFileCleanArchivedFull = "";

			if (sConnVistaDB.Contains(".vdb4") == true) 
				return;

			if (sConnVistaDB.Contains(".vdb3") == true) 
			{
				sFileOld = sConnVistaDB;
				sFileNew = sConnVistaDB.Replace(".vdb3", ".vdb4");
				sFileOldFull = sFileOldFull + sFileOld.Replace("Data Source = ", "");
				sFileNewFull = sFileNewFull + sFileNew.Replace("Data Source = ", "");

				if (System.IO.File.Exists(sFileOldFull))
				{
					if (System.IO.File.Exists(sFileNewFull))
					{
						// File.Copy does not overwrite here, so an existing ".vdb4cleanarchive"
						// file makes this throw. The exception is not caught in this method.
						sFileCleanArchivedFull = sFileNewFull.Replace(".vdb4", ".vdb4cleanarchive");
						System.IO.File.Copy(sFileNewFull, sFileCleanArchivedFull);
						System.IO.File.Delete(sFileNewFull);
					}
					// The field stays empty while the copy and pack run. If either one throws, the
					// field is left empty.
					sConnVistaDB = "";
					System.IO.File.Copy(sFileOldFull, sFileNewFull);
					System.IO.File.Delete(sFileOldFull);
					csData.PackDatabase(sFileNewFull);
					sConnVistaDB = sFileNew;
					return;
				}
			}
			else
			{
				sFileOld = sConnVistaDB + sConnVistaDB3;
				sFileNew = sConnVistaDB + sDataBaseName;
				sFileOldFull = sFileOldFull + sFileOld.Replace("Data Source = ", "");
				sFileNewFull = sFileNewFull + sFileNew.Replace("Data Source = ", "");

				if (System.IO.File.Exists(sFileOldFull))
				{
					if (System.IO.File.Exists(sFileNewFull))
					{
						sFileCleanArchivedFull = sFileNewFull.Replace(".vdb4", ".vdb4cleanarchive");
						System.IO.File.Copy(sFileNewFull, sFileCleanArchivedFull);
						System.IO.File.Delete(sFileNewFull);
					}
					sConnVistaDB = "";
					System.IO.File.Copy(sFileOldFull, sFileNewFull);
					System.IO.File.Delete(sFileOldFull);
					csData.PackDatabase(sFileNewFull);
					sConnVistaDB = sFileNew;
					return;
				}

				// No older file was found, so the current database name is simply appended to the
				// folder.
				sConnVistaDB = sConnVistaDB + sDataBaseName;
			}
		}
		/// <summary>
		/// Resolves the name to a full path, using the current directory when it is relative, then
		/// packs through a DDA object from the engine. It either returns true or rethrows, so it
		/// never returns false. The DDA object is disposed in finally on both paths.
		/// </summary>
		public static bool PackDatabase(String databaseName)
		{
			VistaDBEngine     vdbe = null;
			IVistaDBDDA vdbddaObj = null;
			String    dbPath = String.Empty;

			try
			{
				// *** if the full path was not specified by input database name, get full path from it
				dbPath = System.IO.Path.GetFullPath(databaseName);

				vdbe = VistaDBEngine.Connections;


				// *** get the VistaDB DDA object
				vdbddaObj = vdbe.OpenDDA();

				// *** calling Pack Database method
				vdbddaObj.PackDatabase(dbPath, null, true, null);

				return true;
			}
			catch
			{
				throw;
			}
			finally
			{
				// *** releasing DDA object
				if (vdbddaObj != null)
					vdbddaObj.Dispose();
				vdbe = null;
			}

		}
		/// <summary>
		/// Fills a new DataTable from sSQL and stores it in DataOut. On failure, DataOut keeps its
		/// previous value and only ErrorReturn changes. After success, oConn and oComm are set to
		/// null, so the next call creates fresh ones.
		/// </summary>
		public void FillDataTableVistaDB()
		{
			try
			{
				DataTable dtFillDate = new DataTable("FillDate");
				if (oConn == null)
				{
					oConn = new VistaDBConnection();
				}
				if (oComm == null)
				{
					oComm = new VistaDBDataAdapter();
				}
				// For example, a prefix ending in "\\Data\\" gets "PCInvXE.vdb4" appended once.
				// Every later check finds ".vdb4" and appends nothing.
				if (sConnVistaDB.Contains(".vdb4") == false)
				{
					sConnVistaDB = sConnVistaDB + sDataBaseName;
				}

				oConn.ConnectionString = sConnVistaDB;
				oComm.SelectCommand = new VistaDBCommand(sSQL,oConn);
				oComm.Fill(dtFillDate);
				dtDataOut = dtFillDate;
				oConn.Close();
				oConn = null;
				oComm = null;
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
			}

		}
		/// <summary>
		/// Same flow as FillDataTableVistaDB, but against the clean file. For example,
		/// "…\\Data\\PCInvXE.vdb4" becomes "…\\Data\\PCInvXEClean.vdb4".
		/// </summary>
		public void FillDataTableVistaDBClean()
		{
			try
			{
				if (oConn == null)
				{
					oConn = new VistaDBConnection();
				}
				if (oComm == null)
				{
					oComm = new VistaDBDataAdapter();
				}

				DataTable dtFillDate = new DataTable("FillDate");
				// Any file name already appended is replaced by the clean name, and the field keeps
				// the result. Later calls on this instance see ".vdb4" and stay on the clean file.
				sConnVistaDB = sConnVistaDB.Replace(sDataBaseNameClean, "").Replace(sDataBaseName, "") + sDataBaseNameClean;

				oConn.ConnectionString = sConnVistaDB;
				oComm.SelectCommand = new VistaDBCommand(sSQL,oConn);
				oComm.Fill(dtFillDate);
				dtDataOut = dtFillDate;
				oConn.Close();
				oConn = null;
				oComm = null;
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
			}

		}
		/// <summary>
		/// Same flow as FillDataTableVistaDB, but fills a DataSet and stores it in DataSetOut.
		/// </summary>
		public void FillDataSetVistaDB()
		{
			try
			{
				if (oConn == null)
				{
					oConn = new VistaDBConnection();
				}
				if (oComm == null)
				{
					oComm = new VistaDBDataAdapter();
				}
				DataSet dsFillDate = new DataSet("FillDate");
				if (sConnVistaDB.Contains(".vdb4") == false)
				{
					sConnVistaDB = sConnVistaDB + sDataBaseName;
				}
				oConn.ConnectionString = sConnVistaDB;
				oComm.SelectCommand = new VistaDBCommand(sSQL,oConn);
				oComm.Fill(dsFillDate);
				dsDataOut = dsFillDate;
				oConn.Close();
				oConn = null;
				oComm = null;
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
			}

		}
		/// <summary>
		/// Runs sSQL as a statement that returns no rows, on a connection it opens itself. On
		/// failure the connection is closed but oConn keeps its instance, which the next call then
		/// reuses.
		/// </summary>
		public void UpdateDataVistaDB()
		{
			try
			{
				if (oConn == null)
				{
					oConn = new VistaDBConnection();
				}
				if (sConnVistaDB.Contains(".vdb4") == false)
				{
					sConnVistaDB = sConnVistaDB + sDataBaseName;
				}
				oConn.ConnectionString = sConnVistaDB;
				VistaDBCommand cmd = new VistaDBCommand("", oConn);
				sSQL.Replace("''", "NULL");
				cmd.Connection.Open();
				cmd.CommandText = sSQL;
				cmd.ExecuteNonQuery();
				cmd.Connection.Close();
				cmd = null;
				oConn.Close();
				oConn = null;
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
				if (oConn != null)
					oConn.Close();
			}

		}
		/// <summary>
		/// Step one of the insert sequence. It leaves the connection open and cmd set for the
		/// SetParameter methods. It also adds the integer RETURN_VALUE parameter that
		/// ExecuteInsertSQL reads. On failure, cmd can still be null or hold a previous command.
		/// </summary>
		public void SetCommandInsert(string sProcedure)
		{
			try
			{
				if (oConn == null)
				{
					oConn = new VistaDBConnection();
				}
				if (oComm == null)
				{
					oComm = new VistaDBDataAdapter();
				}
				if (sConnVistaDB.Contains(".vdb4") == false)
				{
					sConnVistaDB = sConnVistaDB + sDataBaseName;
				}
				oConn.ConnectionString = sConnVistaDB;
				cmd = new VistaDBCommand(sProcedure, oConn);
				cmd.Connection.Open();
				cmd.CommandType = CommandType.StoredProcedure;
				VistaDBParameter prm = cmd.Parameters.Add("RETURN_VALUE", VistaDBType.Int);
				prm.Direction = ParameterDirection.ReturnValue;
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
			}
		}
		/// <summary>
		/// Step one of the update sequence. It adds no return parameter and pairs with
		/// ExecuteUpdateSQL.
		/// </summary>
		public void SetCommandUpdate(string sProcedure)
		{
			try
			{
				if (oConn == null)
				{
					oConn = new VistaDBConnection();
				}
				if (oComm == null)
				{
					oComm = new VistaDBDataAdapter();
				}
				if (sConnVistaDB.Contains(".vdb4") == false)
				{
					sConnVistaDB = sConnVistaDB + sDataBaseName;
				}
				oConn.ConnectionString = sConnVistaDB;
				cmd = new VistaDBCommand(sProcedure, oConn);
				cmd.Connection.Open();
				cmd.CommandType = CommandType.StoredProcedure;
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
			}

		}
		/// <summary>
		/// Each SetParameter method adds one parameter to the shared cmd field. If it is called
		/// before SetCommandInsert or SetCommandUpdate, cmd is null and the error lands in
		/// ErrorReturn.
		/// </summary>
		public void SetParameterVarChar(string sParameter, string oValue)
		{
			try
			{
				cmd.Parameters.Add(sParameter, SqlDbType.VarChar).Value = oValue;
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
			}

		}
		public void SetParameterInt(string sParameter, int oValue)
		{
			try
			{
				cmd.Parameters.Add(sParameter, SqlDbType.Int).Value = oValue;
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
			}

		}
		public void SetParameterLong(string sParameter, long oValue)
		{
			try
			{
				cmd.Parameters.Add(sParameter, SqlDbType.Int).Value = oValue;
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
			}

		}
		public void SetParameterDouble(string sParameter, double oValue)
		{
			try
			{
				cmd.Parameters.Add(sParameter, SqlDbType.Float).Value = oValue;
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
			}

		}
		public void SetParameterDecimal(string sParameter, decimal oValue)
		{
			try
			{
				cmd.Parameters.Add(sParameter, SqlDbType.Decimal).Value = oValue;
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
			}

		}
		public void SetParameterDateTime(string sParameter, DateTime oValue)
		{
			try
			{
				cmd.Parameters.Add(sParameter, SqlDbType.DateTime).Value = oValue;
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
			}

		}
		public void SetParameterBit(string sParameter, bool oValue)
		{
			try
			{
				cmd.Parameters.Add(sParameter, SqlDbType.Bit).Value = oValue;
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
			}

		}
		/// <summary>
		/// The array reference itself becomes the parameter value. This method never reassigns it,
		/// so the caller's variable is left unchanged.
		/// </summary>
		public void SetParameterImage(string sParameter, ref byte[] oValue)
		{
			try
			{
				cmd.Parameters.Add(sParameter, SqlDbType.Image).Value = oValue;
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
			}

		}
		/// <summary>
		/// Backing field for InsertID. It keeps its last value when an insert fails.
		/// </summary>
		private int iInsertID;
		/// <summary>
		/// Unlike the other methods, this one appends its message to ErrorReturn. Repeated failures
		/// therefore build up in one string. On success it closes the connection and clears oConn
		/// and cmd, so the sequence must start again with SetCommandInsert.
		/// </summary>
		public void ExecuteInsertSQL()
		{
			try
			{
				cmd.ExecuteNonQuery();
				// The cast requires an int return value. A null or other type throws here, and the
				// connection is then closed in the catch.
				iInsertID = (int)cmd.Parameters["RETURN_VALUE"].Value;
				cmd.Connection.Close();
				oConn = null;
				cmd = null;
			}
			catch (Exception oErr)
			{
				sErrorReturn = sErrorReturn + oErr.Message;
				if (cmd != null && cmd.Connection != null)
					cmd.Connection.Close();
				oErr = null;
			}

		}
		/// <summary>
		/// Runs the prepared procedure, then closes and clears oConn and cmd just as
		/// ExecuteInsertSQL does. On failure it overwrites ErrorReturn and closes the connection.
		/// </summary>
		public void ExecuteUpdateSQL()
		{
			try
			{
				cmd.ExecuteNonQuery();
				cmd.Connection.Close();
				oConn = null;
				cmd = null;
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
				if (cmd != null && cmd.Connection != null)
					cmd.Connection.Close();
			}

		}
		/// <summary>
		/// Runs sSQL and then reads the new identity into DataOut as a one-row table. The local cmd
		/// hides the field of that name, so any prepared procedure is left alone. On success oConn
		/// stays set, so the next call reuses it.
		/// </summary>
		public void InsertDataVistaDB()
		{
			try
			{
				if (oConn == null)
				{
					oConn = new VistaDBConnection();
				}
				if (sConnVistaDB.Contains(".vdb4") == false)
				{
					sConnVistaDB = sConnVistaDB + sDataBaseName;
				}
				oConn.ConnectionString = sConnVistaDB;
				VistaDBCommand cmd = new VistaDBCommand("", oConn);
				DataTable dtFillDate = new DataTable("FillDate");
				sSQL.Replace("''", "NULL");
				cmd.Connection.Open();
				cmd.CommandText = sSQL;
				cmd.ExecuteNonQuery();
				// Runs on the same connection while it is still open, so the identity comes from
				// the insert just executed.
				string sSQL2 = "SELECT @@IDENTITY";
				VistaDBDataAdapter oComm2 = new VistaDBDataAdapter(sSQL2,oConn);
				oComm2.Fill(dtFillDate);
				dtDataOut = dtFillDate;
				cmd.Connection.Close();
			}
			catch (Exception oErr)
			{
				sErrorReturn = oErr.Message;
				oErr = null;
				if (oConn != null)
					oConn.Close();
			}

		}
		/// <summary>
		/// Shared by the SetCommand, SetParameter and Execute methods, and cleared after each
		/// successful execute.
		/// </summary>
		private VistaDBCommand cmd;
		/// <summary>
		/// Created with the object, set to null after most operations, and recreated on demand by
		/// the methods that check for null.
		/// </summary>
		VistaDBConnection oConn = new VistaDBConnection();
		VistaDBDataAdapter oComm = new VistaDBDataAdapter();
	}
}
