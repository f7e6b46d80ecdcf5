// Stand-in for VistaDB (the embedded T-SQL database engine): the provider types that
// PCData.csData calls, working on a SQLite file through Mono.Data.Sqlite. The T-SQL is read and
// run by TSqlEngine.cs.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.IO;
using Mono.Data.Sqlite;

namespace VistaDB
{
    public enum VistaDBType { Int }

    internal class VistaDBException : Exception
    {
        public VistaDBException(string message) : base(message) { }
    }
}

namespace VistaDB.Provider
{
    public class VistaDBConnection : IDisposable
    {
        internal SqliteConnection Native;

        public string ConnectionString { get; set; }

        /// <summary>The file named by "Data Source = path", with Windows separators mapped.</summary>
        internal static string PathOf(string connectionString)
        {
            string s = (connectionString ?? "").Trim();
            int eq = s.IndexOf('=');
            if (eq >= 0 && s.Substring(0, eq).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase))
                s = s.Substring(eq + 1).Trim();
            return s.Replace('\\', '/');
        }

        internal static SqliteConnection OpenFile(string path)
        {
            if (!File.Exists(path))
                throw new VistaDBException("Database file does not exist: " + path);
            TSqlEngine.Init();
            var conn = new SqliteConnection("Data Source=" + path);
            conn.Open();
            return conn;
        }

        public void Open()
        {
            if (Native != null) return;
            Native = OpenFile(PathOf(ConnectionString));
        }

        public void Close()
        {
            if (Native == null) return;
            Native.Close();
            Native.Dispose();
            Native = null;
        }

        public void Dispose() { Close(); }
    }

    public class VistaDBParameter
    {
        public string ParameterName { get; set; }
        public object Value { get; set; }
        public ParameterDirection Direction { get; set; } = ParameterDirection.Input;
    }

    public class VistaDBParameterCollection : IEnumerable<VistaDBParameter>
    {
        private readonly List<VistaDBParameter> items = new List<VistaDBParameter>();

        /// <summary>
        /// The SQL type is not stored on the parameter, so the value goes to SQLite exactly as
        /// given. An ADO.NET parameter, including VistaDB's, keeps the type it was added with.
        /// </summary>
        public VistaDBParameter Add(string parameterName, SqlDbType type)
        {
            var p = new VistaDBParameter { ParameterName = parameterName };
            items.Add(p);
            return p;
        }

        public VistaDBParameter Add(string parameterName, VistaDBType type)
        {
            return Add(parameterName, SqlDbType.Int);
        }

        public VistaDBParameter this[string name]
        {
            get
            {
                foreach (var p in items)
                    if (string.Equals(p.ParameterName.TrimStart('@'), name.TrimStart('@'), StringComparison.OrdinalIgnoreCase))
                        return p;
                throw new IndexOutOfRangeException("No parameter named " + name);
            }
        }

        public IEnumerator<VistaDBParameter> GetEnumerator() { return items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return items.GetEnumerator(); }
    }

    public class VistaDBCommand
    {
        public VistaDBCommand(string commandText, VistaDBConnection connection)
        {
            CommandText = commandText;
            Connection = connection;
        }

        public string CommandText { get; set; }
        public CommandType CommandType { get; set; } = CommandType.Text;
        public VistaDBConnection Connection { get; }
        public VistaDBParameterCollection Parameters { get; } = new VistaDBParameterCollection();

        /// <summary>Runs the command on the open connection, or opens and closes it around the run.</summary>
        internal TSqlEngine.Outcome Run()
        {
            bool wasClosed = Connection.Native == null;
            if (wasClosed) Connection.Open();
            try
            {
                var engine = new TSqlEngine(Connection.Native);
                if (CommandType != CommandType.StoredProcedure)
                    return engine.RunBatch(CommandText);
                var args = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
                foreach (var p in Parameters)
                    if (p.Direction == ParameterDirection.Input || p.Direction == ParameterDirection.InputOutput)
                        args[p.ParameterName.TrimStart('@')] = p.Value;
                var outcome = engine.CallProcedure(CommandText.Trim(), null, args);
                // Only ReturnValue parameters get a value back. Output and InputOutput parameters
                // keep what they held before the call, whereas T-SQL copies a procedure's OUTPUT
                // parameters back into them.
                foreach (var p in Parameters)
                    if (p.Direction == ParameterDirection.ReturnValue)
                        p.Value = Convert.ToInt32(outcome.ReturnValue ?? 0);
                return outcome;
            }
            finally
            {
                if (wasClosed) Connection.Close();
            }
        }

        public int ExecuteNonQuery()
        {
            return Run().RowsAffected;
        }
    }

    public class VistaDBDataAdapter
    {
        public VistaDBDataAdapter() { }

        public VistaDBDataAdapter(string selectCommandText, VistaDBConnection connection)
        {
            SelectCommand = new VistaDBCommand(selectCommandText, connection);
        }

        public VistaDBCommand SelectCommand { get; set; }

        public int Fill(DataTable dataTable)
        {
            var results = SelectCommand.Run().Results;
            if (results.Count == 0) return 0;
            return TSqlEngine.CopyInto(results[0], dataTable);
        }

        public int Fill(DataSet dataSet)
        {
            int rows = 0;
            var results = SelectCommand.Run().Results;
            for (int i = 0; i < results.Count; i++)
            {
                var table = new DataTable(i == 0 ? "Table" : "Table" + i);
                rows += TSqlEngine.CopyInto(results[i], table);
                dataSet.Tables.Add(table);
            }
            return rows;
        }
    }
}

namespace VistaDB.DDA
{
    public interface IVistaDBDDA : IDisposable
    {
        void PackDatabase(string fileName, string encryptionKeyPhrase, bool backup, object operationCallbackDelegate);
    }

    public class VistaDBEngine
    {
        public static VistaDBEngine Connections { get; } = new VistaDBEngine();

        public IVistaDBDDA OpenDDA() { return new DDA(); }

        private class DDA : IVistaDBDDA
        {
            /// <summary>Compacts the file: SQLite's VACUUM rewrites it without free pages.</summary>
            public void PackDatabase(string fileName, string encryptionKeyPhrase, bool backup, object operationCallbackDelegate)
            {
                // The key phrase, the backup flag and the callback are all ignored: the file is
                // vacuumed in place, no backup copy is kept and no progress is reported. VistaDB's
                // PackDatabase acts on each of them.
                using (var conn = Provider.VistaDBConnection.OpenFile(Provider.VistaDBConnection.PathOf(fileName)))
                using (var cmd = conn.CreateCommand())
                {
                    cmd.CommandText = "VACUUM";
                    cmd.ExecuteNonQuery();
                }
            }

            public void Dispose() { }
        }
    }
}
