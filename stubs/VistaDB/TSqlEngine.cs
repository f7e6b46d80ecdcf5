// Stand-in for VistaDB (the embedded T-SQL database engine): reads T-SQL with ScriptDom and runs
// it on SQLite. Stored procedures are kept in the database file, in the table [database schema]
// (Name, TypeID = 14, Script). It runs what the project's own SQL uses: batches, procedures with
// named or positional arguments and RETURN, DECLARE / IF, table variables, CREATE and ALTER
// TABLE, TOP n, string joining with +, GETDATE, ISNULL, and DATEDIFF in days.
using System;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.SqlServer.TransactSql.ScriptDom;
using Mono.Data.Sqlite;

namespace VistaDB
{
    internal class TSqlEngine
    {
        internal const string DateFormat = "yyyy-MM-dd HH:mm:ss.fff";
        private const string SchemaTable = "database schema";
        private const int ProcedureTypeID = 14;

        internal class Outcome
        {
            public readonly List<DataTable> Results = new List<DataTable>();
            public int RowsAffected;
            public object ReturnValue;
        }

        private class Frame
        {
            public readonly Dictionary<string, object> Vars = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
            public readonly Dictionary<string, string> Tables = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            public readonly Outcome Outcome = new Outcome();
            public bool Returned;
        }

        private static readonly Dictionary<string, TSqlScript> parsed = new Dictionary<string, TSqlScript>();
        private static int tableVariableCount;
        private readonly SqliteConnection conn;

        static TSqlEngine()
        {
            foreach (var t in typeof(TSqlEngine).GetNestedTypes(System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Public))
                if (t.IsSubclassOf(typeof(SqliteFunction)))
                    SqliteFunction.RegisterFunction(t);
        }

        /// <summary>Registers the T-SQL functions; they bind to connections opened after this.</summary>
        internal static void Init() { }

        public TSqlEngine(SqliteConnection connection)
        {
            conn = connection;
        }

        #region Entry points
        public Outcome RunBatch(string text)
        {
            var frame = new Frame();
            Transaction(() =>
            {
                string source = text ?? "";
                foreach (var batch in Parse(source).Batches)
                    foreach (var st in batch.Statements)
                    {
                        Exec(st, frame, source);
                        if (frame.Returned) return;
                    }
            }, frame);
            return frame.Outcome;
        }

        public Outcome CallProcedure(string name, IList<object> positional, IDictionary<string, object> named)
        {
            Outcome outcome = null;
            Transaction(() => outcome = Call(name, positional, named), null);
            return outcome;
        }

        /// <summary>Runs the work in one transaction; what ran before an error is kept.</summary>
        private void Transaction(Action work, Frame frame)
        {
            NonQuery("BEGIN");
            try { work(); }
            finally
            {
                DropTableVariables(frame);
                NonQuery("COMMIT");
            }
        }
        #endregion

        #region Parsing
        private static TSqlScript Parse(string text)
        {
            lock (parsed)
            {
                TSqlScript script;
                if (parsed.TryGetValue(text, out script)) return script;
                IList<ParseError> errors;
                script = (TSqlScript)new TSql160Parser(true).Parse(new StringReader(text), out errors);
                if (errors.Count > 0)
                    throw new VistaDBException(errors[0].Message + " (line " + errors[0].Line + ")");
                parsed[text] = script;
                return script;
            }
        }
        #endregion

        #region Statements
        private void Exec(TSqlStatement st, Frame f, string source)
        {
            switch (st)
            {
                case ProcedureStatementBody proc:
                    SaveProcedure(proc, source.Substring(proc.StartOffset, proc.FragmentLength));
                    break;
                case DropProcedureStatement drop:
                    foreach (var o in drop.Objects)
                        DropProcedure(o.BaseIdentifier.Value);
                    break;
                case CreateTableStatement create:
                    NonQuery(CreateTableSql(create.SchemaObjectName.BaseIdentifier.Value, create.Definition, false));
                    break;
                case AlterTableAddTableElementStatement alter:
                    // Columns are added; constraints are accepted, as SQLite cannot add one later.
                    foreach (var c in alter.Definition.ColumnDefinitions)
                        NonQuery("ALTER TABLE [" + alter.SchemaObjectName.BaseIdentifier.Value + "] ADD COLUMN " + ColumnSql(c));
                    break;
                case DeclareVariableStatement declare:
                    foreach (var d in declare.Declarations)
                        f.Vars[d.VariableName.Value] = d.Value == null ? null : ConvertTo(Eval(d.Value, f), TypeName(d.DataType));
                    break;
                case DeclareTableVariableStatement table:
                    string temp = "tv" + System.Threading.Interlocked.Increment(ref tableVariableCount) + "_" + table.Body.VariableName.Value.TrimStart('@');
                    NonQuery(CreateTableSql(temp, table.Body.Definition, true));
                    f.Tables[table.Body.VariableName.Value] = temp;
                    break;
                case IfStatement ifs:
                    if (Truth(ifs.Predicate, f)) Exec(ifs.ThenStatement, f, source);
                    else if (ifs.ElseStatement != null) Exec(ifs.ElseStatement, f, source);
                    break;
                case BeginEndBlockStatement block:
                    foreach (var inner in block.StatementList.Statements)
                    {
                        Exec(inner, f, source);
                        if (f.Returned) break;
                    }
                    break;
                case ReturnStatement ret:
                    f.Outcome.ReturnValue = ret.Expression == null ? 0 : Eval(ret.Expression, f);
                    f.Returned = true;
                    break;
                case ExecuteStatement exec:
                    ExecuteProcedure(exec, f);
                    break;
                case SelectStatement select:
                    Select(select, f);
                    break;
                case InsertStatement _:
                case UpdateStatement _:
                case DeleteStatement _:
                    var r = new Renderer(f);
                    string sql = (st is InsertStatement ? InsertSkippingIdentity((InsertStatement)st, r) : null) ?? r.Render(st);
                    if (st is InsertStatement) sql = Regex.Replace(sql, @"^\s*INSERT\s+(?!INTO\b)", "INSERT INTO ", RegexOptions.IgnoreCase);
                    f.Outcome.RowsAffected += NonQuery(sql, r);
                    break;
                default:
                    // Any statement type not listed above throws here, including SET, WHILE, PRINT
                    // and TRY...CATCH, all of which T-SQL runs.
                    throw new VistaDBException("Statement not supported: " + st.GetType().Name);
            }
        }

        private void Select(SelectStatement select, Frame f)
        {
            var r = new Renderer(f);
            // A SELECT that assigns, as in SELECT @x = col, is not run as an assignment. The
            // variable is bound as a parameter, so SQLite compares it with the column, a result
            // set is added and @x keeps its old value.
            string sql = r.Render(select);
            using (var cmd = Command(sql, r))
                f.Outcome.Results.Add(ReadTable(cmd));
        }

        private void ExecuteProcedure(ExecuteStatement exec, Frame f)
        {
            var entity = exec.ExecuteSpecification.ExecutableEntity as ExecutableProcedureReference;
            if (entity == null || entity.ProcedureReference.ProcedureReference == null)
                throw new VistaDBException("Only stored procedures can be executed");
            // EXEC with named arguments (@name = value) is refused here, though T-SQL accepts
            // them. Only the provider's CallProcedure path passes arguments by name.
            if (entity.Parameters.Any(p => p.Variable != null))
                throw new VistaDBException("Only positional arguments are supported");
            var positional = entity.Parameters.Select(p => Eval(p.ParameterValue, f)).ToList();
            var outcome = Call(entity.ProcedureReference.ProcedureReference.Name.BaseIdentifier.Value, positional, null);
            f.Outcome.Results.AddRange(outcome.Results);
            f.Outcome.RowsAffected += outcome.RowsAffected;
        }

        /// <summary>
        /// An identity column takes its next number even where an INSERT names it (the procedures
        /// pass the id of the record being made, 0): the value given for it is left out.
        /// </summary>
        private string InsertSkippingIdentity(InsertStatement insert, Renderer r)
        {
            var spec = insert.InsertSpecification;
            var values = spec.InsertSource as ValuesInsertSource;
            var target = spec.Target as NamedTableReference;
            if (values == null || target == null || spec.Columns.Count == 0) return null;
            string identity;
            using (var cmd = Command("SELECT sql FROM sqlite_master WHERE type = 'table' AND name = @n COLLATE NOCASE", null))
            {
                cmd.Parameters.Add(new SqliteParameter("@n", target.SchemaObject.BaseIdentifier.Value));
                identity = Regex.Match(cmd.ExecuteScalar() as string ?? "", @"\[([^\]]+)\] INTEGER PRIMARY KEY AUTOINCREMENT").Groups[1].Value;
            }
            int skip = spec.Columns.ToList().FindIndex(c => c.MultiPartIdentifier.Identifiers.Last().Value.Equals(identity, StringComparison.OrdinalIgnoreCase));
            if (skip < 0) return null;
            Func<IEnumerable<TSqlFragment>, string> list = items => "(" + string.Join(", ", items.Where((x, i) => i != skip).Select(x => r.Render(x))) + ")";
            return "INSERT INTO " + r.Render(target) + " " + list(spec.Columns) + " VALUES "
                + string.Join(", ", values.RowValues.Select(row => list(row.ColumnValues)));
        }
        #endregion

        #region Stored procedures
        private Outcome Call(string name, IList<object> positional, IDictionary<string, object> named)
        {
            string text = LookupProcedure(name);
            if (text == null)
                throw new VistaDBException("Stored procedure not found: " + name);
            var body = (ProcedureStatementBody)Parse(text).Batches[0].Statements[0];
            var frame = new Frame();
            var declared = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
            for (int i = 0; i < body.Parameters.Count; i++)
            {
                var p = body.Parameters[i];
                string key = p.VariableName.Value.TrimStart('@');
                declared.Add(key);
                // A parameter that gets no argument is set to null. A default declared in the
                // procedure (@x int = 5) is not applied, and T-SQL's error for a missing argument
                // that has no default is not raised.
                object value = null;
                if (named != null && named.ContainsKey(key)) value = named[key];
                else if (positional != null && i < positional.Count) value = positional[i];
                frame.Vars[p.VariableName.Value] = ConvertTo(value, TypeName(p.DataType));
            }
            if (named != null)
                foreach (var key in named.Keys)
                    if (!declared.Contains(key))
                        throw new VistaDBException("Procedure " + name + " has no parameter named @" + key);
            if (positional != null && positional.Count > body.Parameters.Count)
                throw new VistaDBException("Procedure " + name + " has too many arguments specified");
            try
            {
                foreach (var st in body.StatementList.Statements)
                {
                    Exec(st, frame, text);
                    if (frame.Returned) break;
                }
            }
            finally
            {
                DropTableVariables(frame);
            }
            return frame.Outcome;
        }

        private bool SchemaExists()
        {
            using (var cmd = Command("SELECT count(*) FROM sqlite_master WHERE type = 'table' AND name = @n", null))
            {
                cmd.Parameters.Add(new SqliteParameter("@n", SchemaTable));
                return Convert.ToInt64(cmd.ExecuteScalar()) > 0;
            }
        }

        private string LookupProcedure(string name)
        {
            if (!SchemaExists()) return null;
            using (var cmd = Command("SELECT Script FROM [" + SchemaTable + "] WHERE TypeID = " + ProcedureTypeID + " AND Name = @n", null))
            {
                cmd.Parameters.Add(new SqliteParameter("@n", name));
                return cmd.ExecuteScalar() as string;
            }
        }

        private void SaveProcedure(ProcedureStatementBody proc, string text)
        {
            string name = proc.ProcedureReference.Name.BaseIdentifier.Value;
            bool exists = LookupProcedure(name) != null;
            if (proc is CreateProcedureStatement && exists)
                throw new VistaDBException("Stored procedure already exists: " + name);
            if (proc is AlterProcedureStatement && !exists)
                throw new VistaDBException("Stored procedure not found: " + name);
            NonQuery("CREATE TABLE IF NOT EXISTS [" + SchemaTable + "] (Name nvarchar(128) COLLATE NOCASE, TypeID int, Script ntext)");
            string sql = exists
                ? "UPDATE [" + SchemaTable + "] SET Script = @s WHERE TypeID = " + ProcedureTypeID + " AND Name = @n"
                : "INSERT INTO [" + SchemaTable + "] (Name, TypeID, Script) VALUES (@n, " + ProcedureTypeID + ", @s)";
            using (var cmd = Command(sql, null))
            {
                cmd.Parameters.Add(new SqliteParameter("@n", name));
                cmd.Parameters.Add(new SqliteParameter("@s", text));
                cmd.ExecuteNonQuery();
            }
        }

        private void DropProcedure(string name)
        {
            if (LookupProcedure(name) == null)
                throw new VistaDBException("Stored procedure not found: " + name);
            using (var cmd = Command("DELETE FROM [" + SchemaTable + "] WHERE TypeID = " + ProcedureTypeID + " AND Name = @n", null))
            {
                cmd.Parameters.Add(new SqliteParameter("@n", name));
                cmd.ExecuteNonQuery();
            }
        }
        #endregion

        #region Tables
        private static string CreateTableSql(string name, TableDefinition def, bool temp)
        {
            var parts = def.ColumnDefinitions.Select(ColumnSql).ToList();
            var identity = def.ColumnDefinitions.Where(c => c.IdentityOptions != null).Select(c => c.ColumnIdentifier.Value).ToList();
            // Of the table-level constraints, only PRIMARY KEY and UNIQUE are kept. FOREIGN KEY
            // and CHECK constraints are left out, so SQLite enforces neither.
            foreach (var u in def.TableConstraints.OfType<UniqueConstraintDefinition>())
            {
                var cols = u.Columns.Select(c => c.Column.MultiPartIdentifier.Identifiers.Last().Value).ToList();
                if (u.IsPrimaryKey && cols.Count == 1 && identity.Contains(cols[0], StringComparer.OrdinalIgnoreCase))
                    continue;
                parts.Add((u.IsPrimaryKey ? "PRIMARY KEY (" : "UNIQUE (") + string.Join(", ", cols.Select(c => "[" + c + "]")) + ")");
            }
            return "CREATE " + (temp ? "TEMP " : "") + "TABLE [" + name + "] (" + string.Join(", ", parts) + ")";
        }

        private static string ColumnSql(ColumnDefinition c)
        {
            var sb = new StringBuilder("[" + c.ColumnIdentifier.Value + "] ");
            bool identity = c.IdentityOptions != null;
            // The seed and increment of IDENTITY are not used: SQLite's AUTOINCREMENT counts from
            // 1 by 1, so IDENTITY(100, 10) still gives 1, 2, 3.
            if (identity) sb.Append("INTEGER PRIMARY KEY AUTOINCREMENT");
            else sb.Append(TypeText(c.DataType));
            // Only NOT NULL is carried over. DEFAULT, CHECK, foreign keys, and column-level
            // PRIMARY KEY or UNIQUE (other than on an identity column) are dropped, so a column
            // left out of an INSERT gets NULL instead of its declared default.
            foreach (var n in c.Constraints.OfType<NullableConstraintDefinition>())
                if (!n.Nullable && !identity) sb.Append(" NOT NULL");
            if (Family(TypeName(c.DataType)) == "text") sb.Append(" COLLATE NOCASE");
            return sb.ToString();
        }

        private void DropTableVariables(Frame f)
        {
            if (f == null) return;
            foreach (var t in f.Tables.Values) NonQuery("DROP TABLE IF EXISTS temp.[" + t + "]");
            f.Tables.Clear();
        }
        #endregion

        #region Types and values
        private static string TypeName(DataTypeReference dt)
        {
            if (dt == null) return "";
            var s = dt as SqlDataTypeReference;
            return (s != null ? s.SqlDataTypeOption.ToString() : dt.Name.BaseIdentifier.Value).ToLowerInvariant();
        }

        private static string TypeText(DataTypeReference dt)
        {
            var s = dt as ParameterizedDataTypeReference;
            string name = TypeName(dt);
            if (s == null || s.Parameters.Count == 0) return name;
            return name + "(" + string.Join(",", s.Parameters.Select(p => p.Value)) + ")";
        }

        private static string Family(string type)
        {
            switch (type)
            {
                case "int": case "integer": return "int";
                case "bit": return "bit";
                case "money": case "decimal": return "decimal";
                case "float": return "float";
                case "datetime": return "date";
                case "image": return "binary";
                case "varchar": case "nvarchar": case "ntext": return "text";
                default: return "";
            }
        }

        /// <summary>The form values take in variables and parameters: long, double, string, byte[] or null.</summary>
        internal static object Normalize(object v)
        {
            if (v == null || v is DBNull) return null;
            if (v is bool) return (bool)v ? 1L : 0L;
            if (v is int || v is short || v is byte || v is uint || v is ushort || v is sbyte) return Convert.ToInt64(v);
            if (v is decimal || v is float) return Convert.ToDouble(v);
            if (v is DateTime) return ((DateTime)v).ToString(DateFormat, CultureInfo.InvariantCulture);
            return v;
        }

        private static object ConvertTo(object v, string type)
        {
            v = Normalize(v);
            if (v == null) return null;
            switch (Family(type))
            {
                case "bit":
                    // Only 'true' or '1' count as set. Any other string, 'abc' included, gives 0,
                    // where T-SQL raises a conversion error for text it cannot read as a bit.
                    if (v is string) return ((string)v).Trim().Equals("true", StringComparison.OrdinalIgnoreCase) || ((string)v).Trim() == "1" ? 1L : 0L;
                    return Convert.ToDouble(v) != 0 ? 1L : 0L;
                case "int":
                    // The value is truncated through a double and held as a long. So '2.7' gives 2
                    // instead of T-SQL's conversion error, and values beyond the int range stay
                    // whole instead of overflowing.
                    return Convert.ToInt64(Math.Truncate(ToDouble(v)));
                case "decimal":
                case "float":
                    // money and decimal values are held as double, so arithmetic can pick up
                    // binary rounding (0.1 + 0.2 gives 0.30000000000000004). T-SQL keeps such
                    // values as exact decimals.
                    return ToDouble(v);
                case "date":
                    return ToDate(v).ToString(DateFormat, CultureInfo.InvariantCulture);
                case "text":
                    // A declared length is not enforced: a 20-character string put into a
                    // varchar(10) variable keeps all 20 characters, where T-SQL would cut it to
                    // 10.
                    return v is double ? ((double)v).ToString(CultureInfo.InvariantCulture) : v is byte[] ? v : Convert.ToString(v, CultureInfo.InvariantCulture);
                default:
                    return v;
            }
        }

        private static double ToDouble(object v)
        {
            var s = v as string;
            if (s == null) return Convert.ToDouble(v, CultureInfo.InvariantCulture);
            double d;
            if (double.TryParse(s, NumberStyles.Any, CultureInfo.InvariantCulture, out d)) return d;
            if (double.TryParse(s, NumberStyles.Any, CultureInfo.CurrentCulture, out d)) return d;
            throw new VistaDBException("Conversion failed when converting '" + s + "' to a number.");
        }

        internal static DateTime ToDate(object v)
        {
            if (v is DateTime) return (DateTime)v;
            var s = v as string;
            if (s == null) return new DateTime(1900, 1, 1).AddDays(Convert.ToDouble(v, CultureInfo.InvariantCulture));
            DateTime d;
            if (DateTime.TryParseExact(s, new[] { DateFormat, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd" }, CultureInfo.InvariantCulture, DateTimeStyles.None, out d)) return d;
            if (DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, out d)) return d;
            if (DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, out d)) return d;
            throw new VistaDBException("Conversion failed when converting '" + s + "' to a date.");
        }
        #endregion

        #region Running SQL on SQLite
        private SqliteCommand Command(string sql, Renderer r)
        {
            var cmd = conn.CreateCommand();
            cmd.CommandText = sql;
            if (r != null)
                foreach (var p in r.Params) cmd.Parameters.Add(p);
            return cmd;
        }

        private int NonQuery(string sql, Renderer r = null)
        {
            using (var cmd = Command(sql, r)) return cmd.ExecuteNonQuery();
        }

        private object Eval(ScalarExpression e, Frame f)
        {
            if (e is NullLiteral) return null;
            if (e is IntegerLiteral) return long.Parse(((Literal)e).Value, CultureInfo.InvariantCulture);
            if (e is StringLiteral) return ((Literal)e).Value;
            var r = new Renderer(f);
            using (var cmd = Command("SELECT " + r.Render(e), r)) return Normalize(cmd.ExecuteScalar());
        }

        private bool Truth(BooleanExpression p, Frame f)
        {
            var r = new Renderer(f);
            using (var cmd = Command("SELECT CASE WHEN " + r.Render(p) + " THEN 1 ELSE 0 END", r))
                return Convert.ToInt64(cmd.ExecuteScalar()) == 1;
        }

        private static object ReadValue(SqliteDataReader rd, int i)
        {
            if (rd.IsDBNull(i)) return null;
            try { return rd.GetValue(i); }
            catch (FormatException) { return rd.GetString(i); }
        }

        private static Type TypeOfDeclared(string decl)
        {
            string name = Regex.Replace(decl ?? "", @"\(.*$", "").Trim().ToLowerInvariant();
            if (name == "") return null;
            switch (Family(name))
            {
                case "int": return typeof(int);
                case "bit": return typeof(bool);
                case "decimal": return typeof(decimal);
                case "float": return typeof(double);
                case "date": return typeof(DateTime);
                case "binary": return typeof(byte[]);
                default: return typeof(string);
            }
        }

        /// <summary>Reads a result into a DataTable typed as SQL Server would type it.</summary>
        private static DataTable ReadTable(SqliteCommand cmd)
        {
            var table = new DataTable();
            using (var rd = cmd.ExecuteReader())
            {
                int n = rd.FieldCount;
                var rows = new List<object[]>();
                while (rd.Read())
                {
                    var row = new object[n];
                    for (int i = 0; i < n; i++) row[i] = ReadValue(rd, i);
                    rows.Add(row);
                }
                var types = new Type[n];
                for (int i = 0; i < n; i++)
                {
                    types[i] = TypeOfDeclared(rd.GetDataTypeName(i)) ?? Infer(rows.Select(r => r[i]));
                    string name = rd.GetName(i), unique = name;
                    // A column without an alias gets the name SQLite gives it, which is its
                    // expression text, as in count(*). SQL Server returns such a column without a
                    // name.
                    for (int k = 1; table.Columns.Contains(unique); k++) unique = name + k;
                    table.Columns.Add(unique, types[i]);
                }
                foreach (var row in rows)
                    table.Rows.Add(row.Select((v, i) => ToColumnType(v, types[i])).ToArray());
            }
            return table;
        }

        private static Type Infer(IEnumerable<object> values)
        {
            var kinds = values.Where(v => v != null).Select(v => v.GetType()).Distinct().ToList();
            if (kinds.Count == 0) return typeof(string);
            if (kinds.All(k => k == typeof(long) || k == typeof(int)))
                return values.Where(v => v != null).All(v => Convert.ToInt64(v) <= int.MaxValue && Convert.ToInt64(v) >= int.MinValue) ? typeof(int) : typeof(long);
            if (kinds.All(k => k == typeof(long) || k == typeof(int) || k == typeof(double) || k == typeof(decimal))) return typeof(decimal);
            if (kinds.Count == 1) return kinds[0];
            return typeof(string);
        }

        private static object ToColumnType(object v, Type type)
        {
            if (v == null) return DBNull.Value;
            if (type.IsInstanceOfType(v)) return v;
            try
            {
                if (type == typeof(DateTime)) return ToDate(v);
                if (type == typeof(bool)) return v is string ? (object)(((string)v) == "1" || bool.Parse((string)v)) : Convert.ToDouble(v) != 0;
                if (type == typeof(string)) return v is DateTime ? ((DateTime)v).ToString(DateFormat, CultureInfo.InvariantCulture) : Convert.ToString(v, CultureInfo.InvariantCulture);
                if (v is string) return Convert.ChangeType(ToDouble(v), type, CultureInfo.InvariantCulture);
                return Convert.ChangeType(v, type, CultureInfo.InvariantCulture);
            }
            catch (Exception)
            {
                // A stored value that cannot take the column's type becomes DBNull instead of
                // raising an error. For example, 'abc' in an int column, which SQLite keeps as
                // given.
                return DBNull.Value;
            }
        }

        /// <summary>
        /// Copies a result into the caller's table, adding the columns it lacks; as a data adapter's
        /// Fill, the rows come in unchanged (a Delete then marks a row, it does not remove it).
        /// </summary>
        internal static int CopyInto(DataTable source, DataTable target)
        {
            foreach (DataColumn c in source.Columns)
                if (!target.Columns.Contains(c.ColumnName)) target.Columns.Add(c.ColumnName, c.DataType);
            foreach (DataRow row in source.Rows)
            {
                var copy = target.NewRow();
                foreach (DataColumn c in source.Columns) copy[c.ColumnName] = row[c];
                target.Rows.Add(copy);
                copy.AcceptChanges();
            }
            return source.Rows.Count;
        }
        #endregion

        #region T-SQL to SQLite
        /// <summary>
        /// Writes a fragment back as SQLite SQL: its own tokens, except for the parts SQLite reads
        /// otherwise (variables, +, TOP, T-SQL functions), which are rewritten.
        /// </summary>
        private class Renderer
        {
            private readonly Frame frame;
            public readonly List<SqliteParameter> Params = new List<SqliteParameter>();

            public Renderer(Frame f) { frame = f; }

            private class Collector : TSqlFragmentVisitor
            {
                public readonly List<TSqlFragment> Found = new List<TSqlFragment>();
                private readonly TSqlFragment root;
                public Collector(TSqlFragment root) { this.root = root; }
                public override void Visit(TSqlFragment node)
                {
                    if (node != root && node.FirstTokenIndex >= 0 && IsSpecial(node)) Found.Add(node);
                }
            }

            private static bool IsSpecial(TSqlFragment n)
            {
                if (n is VariableReference || n is GlobalVariableExpression || n is TopRowFilter)
                    return true;
                if (n is BinaryExpression) return ((BinaryExpression)n).BinaryExpressionType == BinaryExpressionType.Add;
                if (n is QuerySpecification) return ((QuerySpecification)n).TopRowFilter != null;
                if (n is FunctionCall) return Functions.Contains(((FunctionCall)n).FunctionName.Value.ToUpperInvariant());
                return false;
            }

            private static readonly HashSet<string> Functions = new HashSet<string>
            {
                "GETDATE", "ISNULL", "DATEDIFF"
            };

            public string Render(TSqlFragment x)
            {
                return Special(x) ?? Plain(x);
            }

            private string Plain(TSqlFragment x)
            {
                var collector = new Collector(x);
                x.Accept(collector);
                var inner = collector.Found.OrderBy(k => k.FirstTokenIndex).ThenByDescending(k => k.LastTokenIndex);
                var sb = new StringBuilder();
                int i = x.FirstTokenIndex;
                foreach (var k in inner)
                {
                    if (k.FirstTokenIndex < i) continue;
                    Tokens(sb, x, i, k.FirstTokenIndex - 1);
                    sb.Append(Render(k));
                    i = k.LastTokenIndex + 1;
                }
                Tokens(sb, x, i, x.LastTokenIndex);
                return sb.ToString();
            }

            private static void Tokens(StringBuilder sb, TSqlFragment x, int from, int to)
            {
                for (int t = from; t <= to; t++) sb.Append(x.ScriptTokenStream[t].Text);
            }

            private string Bind(object value)
            {
                string name = "@p" + Params.Count;
                Params.Add(new SqliteParameter(name, Normalize(value) ?? DBNull.Value));
                return name;
            }

            private string Args(IList<ScalarExpression> args)
            {
                return string.Join(", ", args.Select(a => Render(a)));
            }

            /// <summary>The arguments after the date part of DATEDIFF, which counts in days only.</summary>
            private string DayArgs(IList<ScalarExpression> args)
            {
                var c = args[0] as ColumnReferenceExpression;
                string part = c != null ? c.MultiPartIdentifier.Identifiers.Last().Value : ((Literal)args[0]).Value;
                if (!part.Equals("day", StringComparison.OrdinalIgnoreCase))
                    throw new VistaDBException("Date part not supported: " + part);
                return string.Join(", ", args.Skip(1).Select(a => Render(a)));
            }

            private string Special(TSqlFragment x)
            {
                switch (x)
                {
                    case VariableReference v:
                        string table;
                        if (frame.Tables.TryGetValue(v.Name, out table)) return "temp.[" + table + "]";
                        if (!frame.Vars.ContainsKey(v.Name))
                            throw new VistaDBException("Must declare the scalar variable \"" + v.Name + "\".");
                        return Bind(frame.Vars[v.Name]);
                    case GlobalVariableExpression g:
                        switch (g.Name.ToUpperInvariant())
                        {
                            // SQLite's last_insert_rowid() changes on an insert into any rowid
                            // table, including one with no identity column. T-SQL's @@IDENTITY
                            // changes only on an insert into a table that has an identity column.
                            // Every other @@ name throws.
                            case "@@IDENTITY": return "last_insert_rowid()";
                            default: throw new VistaDBException("Not supported: " + g.Name);
                        }
                    case BinaryExpression b when b.BinaryExpressionType == BinaryExpressionType.Add:
                        // Here a string and a number add if both read as numbers, and join
                        // otherwise, so 'a' + 2 gives 'a2'. T-SQL converts the string to the
                        // number's type, so 'a' + 2 raises a conversion error.
                        return "tsql_add(" + Render(b.FirstExpression) + ", " + Render(b.SecondExpression) + ")";
                    case TopRowFilter _:
                        // A TOP inside UPDATE or DELETE is removed with no LIMIT put in its place,
                        // so every matching row is changed.
                        return "";
                    case QuerySpecification q when q.TopRowFilter != null:
                        // PERCENT and WITH TIES are ignored: TOP 10 PERCENT returns 10 rows.
                        return Plain(q) + " LIMIT " + Render(q.TopRowFilter.Expression);
                    case FunctionCall fc when Functions.Contains(fc.FunctionName.Value.ToUpperInvariant()):
                        var a = fc.Parameters;
                        switch (fc.FunctionName.Value.ToUpperInvariant())
                        {
                            case "GETDATE": return "tsql_getdate()";
                            case "ISNULL": return "ifnull(" + Args(a) + ")";
                            default: return "tsql_datediff(" + DayArgs(a) + ")";
                        }
                    default:
                        return null;
                }
            }
        }
        #endregion

        #region T-SQL functions on SQLite
        [SqliteFunction(Name = "tsql_add", Arguments = 2, FuncType = FunctionType.Scalar)]
        public class AddFunction : SqliteFunction
        {
            /// <summary>T-SQL's +: strings join, numbers add, NULL wins.</summary>
            public override object Invoke(object[] args)
            {
                object a = Normalize(args[0]), b = Normalize(args[1]);
                if (a == null || b == null) return null;
                if (a is string && b is string) return (string)a + (string)b;
                if (a is string || b is string)
                {
                    double x, y;
                    if (double.TryParse(Convert.ToString(a, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, out x)
                        && double.TryParse(Convert.ToString(b, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, out y))
                        return x + y;
                    return Convert.ToString(a, CultureInfo.InvariantCulture) + Convert.ToString(b, CultureInfo.InvariantCulture);
                }
                if (a is long && b is long) return (long)a + (long)b;
                return Convert.ToDouble(a) + Convert.ToDouble(b);
            }
        }

        [SqliteFunction(Name = "tsql_getdate", Arguments = 0, FuncType = FunctionType.Scalar)]
        public class GetDateFunction : SqliteFunction
        {
            public override object Invoke(object[] args)
            {
                return DateTime.Now.ToString(DateFormat, CultureInfo.InvariantCulture);
            }
        }

        [SqliteFunction(Name = "tsql_datediff", Arguments = 2, FuncType = FunctionType.Scalar)]
        public class DateDiffFunction : SqliteFunction
        {
            /// <summary>DATEDIFF(day, a, b) counts the midnights crossed between the two dates.</summary>
            public override object Invoke(object[] args)
            {
                if (Normalize(args[0]) == null || Normalize(args[1]) == null) return null;
                return (long)(ToDate(Normalize(args[1])).Date - ToDate(Normalize(args[0])).Date).Days;
            }
        }
        #endregion
    }
}
