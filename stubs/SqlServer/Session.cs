// SQL Server stand-in: one client session; runs T-SQL batches statement by statement on PostgreSQL.
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Reflection;
using Microsoft.SqlServer.TransactSql.ScriptDom;
using Npgsql;
using NpgsqlTypes;

namespace SqlServerStandIn
{
	sealed class Variable
	{
		public TType Type;
		public object Value;
	}

	/// <summary>Where results go: the TDS stream of a client, or nowhere (loading a script).</summary>
	interface IResultSink
	{
		void Columns(List<TdsColumn> columns, List<object[]> rows, List<string> tables);
		void Done(int curCmd, long count, bool hasCount, bool error);
		void Error(int number, string message, byte severity);
		void Info(string message);
		void Transaction(byte envType, long descriptor);
	}

	sealed class SqlError : Exception
	{
		public int Number; public byte Severity;
		public bool AbortBatch;
		public SqlError(int n, string m, byte sev = 16, bool abort = false) : base(m) { Number = n; Severity = sev; AbortBatch = abort; }
	}

	sealed partial class Session : IVariables, IDisposable
	{
		public const int CmdSelect = 0xC1, CmdInsert = 0xC3, CmdDelete = 0xC4, CmdUpdate = 0xC5, CmdDdl = 0xC6, CmdOther = 0x00;

		readonly NpgsqlConnection conn;
		NpgsqlTransaction tx;            // the T-SQL transaction (BEGIN TRAN / transaction manager)
		public long TxDescriptor;
		static long nextDescriptor = 1;
		readonly Catalog catalog = new Catalog();
		readonly Dictionary<string, Variable> variables = new Dictionary<string, Variable>(StringComparer.OrdinalIgnoreCase);
		List<NpgsqlParameter> bound = new List<NpgsqlParameter>();
		public IResultSink Sink;
		public bool NoCount, FmtOnly, Browse, QuotedIdentifier = true;
		int rowCount;
		decimal? lastIdentity;
		int lastError;
		public string UserName = "sa", HostName = "", AppName = "", Database;

		public Session(string pgConnectionString, string database)
		{
			Database = database;
			var b = new NpgsqlConnectionStringBuilder(pgConnectionString) { Database = database.ToLowerInvariant(), SearchPath = "dbo", Enlist = false };
			conn = new NpgsqlConnection(b.ConnectionString);
			conn.Open();
			using (var cmd = new NpgsqlCommand("SET DateStyle = 'ISO, MDY'; SET standard_conforming_strings = on", conn)) cmd.ExecuteNonQuery();
		}

		public void Dispose()
		{
			try { tx?.Rollback(); } catch { }
			conn.Dispose();
		}

		public bool InTransaction => TxDescriptor != 0;

		/// <summary>Back to a fresh session, as sp_reset_connection leaves it.</summary>
		public void Reset()
		{
			if (tx != null) { try { tx.Rollback(); } catch { } tx = null; }
			variables.Clear();
			NoCount = FmtOnly = Browse = false;
			QuotedIdentifier = true;
		}

		Catalog Cat
		{
			get
			{
				if (catalog.LoadedVersion != Catalog.Version) catalog.Load(conn, tx);
				return catalog;
			}
		}

		// ---------------------------------------------------------------- transactions

		public void BeginTransaction()
		{
			// A nested BEGIN TRANSACTION is not counted, so the first COMMIT ends the whole
			// transaction; SQL Server counts the nesting and commits only when @@TRANCOUNT drops
			// to zero.
			if (tx != null) return;
			tx = conn.BeginTransaction(System.Data.IsolationLevel.ReadCommitted);
			TxDescriptor = System.Threading.Interlocked.Increment(ref nextDescriptor);
			Sink?.Transaction(8, TxDescriptor);
		}

		public void Commit()
		{
			if (tx == null) throw new SqlError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
			var d = TxDescriptor;
			try { tx.Commit(); } finally { tx = null; TxDescriptor = 0; }
			Sink?.Transaction(9, d);
		}

		public void Rollback()
		{
			if (tx == null) throw new SqlError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
			var d = TxDescriptor;
			try { tx.Rollback(); } finally { tx = null; TxDescriptor = 0; }
			Sink?.Transaction(10, d);
		}

		/// <summary>Runs one statement so that a failure undoes it alone, as in SQL Server.</summary>
		T Atomic<T>(Func<T> work)
		{
			if (tx == null)
			{
				using (var local = conn.BeginTransaction())
				{
					var saved = tx; tx = local;
					try { var r = work(); local.Commit(); return r; }
					catch { try { local.Rollback(); } catch { } Catalog.Changed(); throw; }
					finally { tx = saved; }
				}
			}
			tx.Save("tsql_stmt");
			try { var r = work(); tx.Release("tsql_stmt"); return r; }
			catch { try { tx.Rollback("tsql_stmt"); } catch { } Catalog.Changed(); throw; }
		}

		// ---------------------------------------------------------------- variables

		public void SetParameter(string name, TType type, object value)
		{
			variables[name] = new Variable { Type = type, Value = value };
		}

		public void ClearVariables() => variables.Clear();

		public string Ref(string name, out TType type)
		{
			object value;
			switch (name.ToUpperInvariant())
			{
				// rowCount changes only on queries and DML, and lastError only when a statement
				// fails; SQL Server also sets @@ROWCOUNT on statements such as SET @v = … and
				// resets @@ERROR to 0 after each statement that succeeds.
				case "@@ROWCOUNT": type = TType.Int; value = rowCount; break;
				case "@@ERROR": type = TType.Int; value = lastError; break;
				case "@@TRANCOUNT": type = TType.Int; value = TxDescriptor != 0 ? 1 : 0; break;
				// All three give the last identity this session inserted; in SQL Server @@IDENTITY
				// also counts inserts made by triggers and IDENT_CURRENT returns the last value
				// for a given table from any session.
				case "@@IDENTITY": case "SCOPE_IDENTITY()": case "IDENT_CURRENT()":
					type = new TType(Kind.Decimal) { Precision = 38, Scale = 0 }; value = (object)lastIdentity ?? DBNull.Value; break;
				case "@@SPID": type = TType.Int; value = 51; break;
				case "@@VERSION": type = new TType(Kind.String) { Lit = true }; value = "Microsoft SQL Server 2019 (stand-in on PostgreSQL)"; break;
				case "@@SERVERNAME": type = new TType(Kind.String) { Lit = true }; value = "localhost"; break;
				case "@@LANGUAGE": type = new TType(Kind.String) { Lit = true }; value = "us_english"; break;
				case "SUSER_SNAME()": case "SUSER_NAME()": type = new TType(Kind.String) { Lit = true }; value = UserName; break;
				case "USER_NAME()": type = new TType(Kind.String) { Lit = true }; value = "dbo"; break;
				case "HOST_NAME()": type = new TType(Kind.String) { Lit = true }; value = HostName; break;
				case "APP_NAME()": type = new TType(Kind.String) { Lit = true }; value = AppName; break;
				default:
					if (!variables.TryGetValue(name, out var v)) throw new TranslateException(137, $"Must declare the scalar variable \"{name}\".");
					type = v.Type.Kind == Kind.String ? new TType(Kind.String) { Length = v.Type.Length, Lit = true } : v.Type;
					value = v.Value;
					break;
			}
			bound.Add(Parameter(type, value));
			return "$" + bound.Count;
		}

		static NpgsqlParameter Parameter(TType type, object value)
		{
			var p = new NpgsqlParameter { Value = value ?? DBNull.Value };
			switch (type.Kind)
			{
				case Kind.String: p.NpgsqlDbType = NpgsqlDbType.Unknown; if (value != null && !(value is DBNull)) p.Value = System.Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture); break;
				case Kind.Guid: p.NpgsqlDbType = NpgsqlDbType.Uuid; break;
				case Kind.Int: p.NpgsqlDbType = NpgsqlDbType.Integer; break;
				case Kind.BigInt: p.NpgsqlDbType = NpgsqlDbType.Bigint; break;
				case Kind.Bit: p.NpgsqlDbType = NpgsqlDbType.Smallint; if (value is bool b) p.Value = (short)(b ? 1 : 0); break;
				case Kind.Decimal: p.NpgsqlDbType = NpgsqlDbType.Numeric; break;
				case Kind.Float: p.NpgsqlDbType = NpgsqlDbType.Double; break;
				case Kind.Real: p.NpgsqlDbType = NpgsqlDbType.Real; break;
				case Kind.DateTime: p.NpgsqlDbType = NpgsqlDbType.Timestamp; break;
				case Kind.Date: p.NpgsqlDbType = NpgsqlDbType.Date; break;
				case Kind.Binary: p.NpgsqlDbType = NpgsqlDbType.Bytea; break;
				default: p.NpgsqlDbType = NpgsqlDbType.Unknown; break;
			}
			return p;
		}

		NpgsqlCommand Command(string sql)
		{
			var cmd = new NpgsqlCommand(sql, conn, tx);
			if (Trace) Console.WriteLine("PG: " + sql);
			foreach (var p in bound) cmd.Parameters.Add(p);
			bound = new List<NpgsqlParameter>();
			return cmd;
		}

		Translator NewTranslator() => new Translator(Cat, this) { Browse = Browse };

		/// <summary>Evaluates a scalar expression of the batch (SET, DECLARE, IF) on PostgreSQL.</summary>
		object Evaluate(string sql)
		{
			using (var cmd = Command("SELECT " + sql))
			{
				var v = cmd.ExecuteScalar();
				return v is DBNull ? null : v;
			}
		}

		// ---------------------------------------------------------------- batches

		static readonly bool Trace = Environment.GetEnvironmentVariable("SQLSERVER_TRACE") == "1";

		public void ExecuteBatch(string text)
		{
			if (Trace) Console.WriteLine("TSQL: " + text);
			var parser = new TSql160Parser(QuotedIdentifier);
			var script = (TSqlScript)parser.Parse(new System.IO.StringReader(text), out var errors);
			if (errors.Count > 0)
			{
				var e = errors[0];
				Sink.Error(102, $"Incorrect syntax near '{NearToken(text, e)}'. {e.Message}", 15);
				Sink.Done(0, 0, false, true);
				return;
			}
			foreach (var batch in script.Batches)
			{
				try
				{
					foreach (var st in batch.Statements) Run(st);
				}
				catch (BatchAbort) { }
			}
		}

		static string NearToken(string text, ParseError e)
		{
			int o = Math.Min(Math.Max(e.Offset, 0), text.Length);
			var rest = text.Substring(o).TrimStart();
			int n = 0;
			while (n < rest.Length && !char.IsWhiteSpace(rest[n]) && n < 30) n++;
			return rest.Substring(0, n);
		}

		sealed class BatchAbort : Exception { }
		sealed class ReturnSignal : Exception { }
		sealed class BreakSignal : Exception { public bool Continue; }

		/// <summary>Runs one statement; errors are sent to the client and end the statement (some end the batch).</summary>
		void Run(TSqlStatement st)
		{
			try
			{
				RunCore(st);
			}
			catch (ReturnSignal) { throw; }
			catch (BreakSignal) { throw; }
			catch (BatchAbort) { throw; }
			catch (Exception ex)
			{
				bound = new List<NpgsqlParameter>();
				var (number, message, abort) = Describe(ex);
				lastError = number;
				// Every error is reported with severity 16 here, whatever the SqlError carries,
				// while SQL Server reports each error's own severity.
				Sink.Error(number, message, 16);
				Sink.Done(0, 0, false, true);
				if (abort) throw new BatchAbort();
			}
		}

		static (int, string, bool) Describe(Exception ex)
		{
			switch (ex)
			{
				case TranslateException te: return (te.Number, te.Message, te.Number == 208 || te.Number == 207 || te.Number == 102 || te.Number == 137 || te.Number == 4104);
				case SqlError se: return (se.Number, se.Message, se.AbortBatch);
				case PostgresException pe:
					switch (pe.SqlState)
					{
						case "23505": return (2627, $"Violation of PRIMARY KEY or UNIQUE constraint '{pe.ConstraintName}'. Cannot insert duplicate key in object 'dbo.{pe.TableName}'. {pe.Detail}", false);
						case "23502": return (515, $"Cannot insert the value NULL into column '{pe.ColumnName}', table 'dbo.{pe.TableName}'; column does not allow nulls. INSERT fails.", false);
						case "23503": return (547, $"The statement conflicted with the FOREIGN KEY constraint \"{pe.ConstraintName}\". {pe.Detail}", false);
						case "22012": return (8134, "Divide by zero error encountered.", false);
						case "22P02": case "22007": case "22008": return (245, "Conversion failed: " + pe.MessageText, false);
						case "22001": return (8152, "String or binary data would be truncated.", false);
						case "42P01": return (208, "Invalid object name: " + pe.MessageText, true);
						case "42703": return (207, "Invalid column name: " + pe.MessageText, true);
						case "42P07": case "42710": case "42723": return (2714, "There is already an object with that name in the database: " + pe.MessageText, false);
						// Only the failed statement is undone and the batch goes on; SQL Server
						// rolls back the deadlock victim's whole transaction and ends its batch.
						case "40P01": return (1205, "Transaction was deadlocked on lock resources with another process and has been chosen as the deadlock victim. Rerun the transaction.", false);
						default: return (50000, pe.MessageText + (pe.Detail != null ? " " + pe.Detail : ""), false);
					}
				default: return (50000, ex.Message, false);
			}
		}

		void RunCore(TSqlStatement st)
		{
			switch (st)
			{
				case BeginEndBlockStatement be:
					foreach (var x in be.StatementList.Statements) Run(x);
					return;
				case DeclareVariableStatement d:
					foreach (var v in d.Declarations)
					{
						var t = Translator.TypeOf(v.DataType);
						object value = null;
						if (v.Value != null) value = EvaluateAs(v.Value, t);
						// A variable declared again is overwritten in this stub, unlike SQL
						// Server, which rejects a second declaration of the same name in a batch
						// with error 137's sibling, error 134.
						variables[v.VariableName.Value] = new Variable { Type = t, Value = value };
					}
					return;
				case SetVariableStatement sv:
					{
						if (!variables.TryGetValue(sv.Variable.Name, out var v)) throw new TranslateException(137, $"Must declare the scalar variable \"{sv.Variable.Name}\".");
						if (sv.AssignmentKind == AssignmentKind.Equals) v.Value = EvaluateAs(sv.Expression, v.Type);
						else
						{
							var tr = NewTranslator();
							var cur = tr.Expr(new VariableReference { Name = sv.Variable.Name }, out var tc);
							var e = tr.Expr(sv.Expression, out var te);
							string op = v.Type.IsString ? "||" : sv.AssignmentKind == AssignmentKind.AddEquals ? "+" : sv.AssignmentKind == AssignmentKind.SubtractEquals ? "-" : sv.AssignmentKind == AssignmentKind.MultiplyEquals ? "*" : "/";
							v.Value = Evaluate("CAST((" + cur + (v.Type.IsString ? ")::text" : ")") + " " + op + " (" + e + ")" + (v.Type.IsString ? "::text" : "") + " AS " + v.Type.PgName() + ")");
						}
						return;
					}
				case IfStatement i:
					{
						if (Condition(i.Predicate)) Run(i.ThenStatement);
						else if (i.ElseStatement != null) Run(i.ElseStatement);
						return;
					}
				case WhileStatement w:
					{
						int guard = 0;
						while (Condition(w.Predicate))
						{
							try { Run(w.Statement); }
							catch (BreakSignal b) { if (!b.Continue) break; }
							// SQL Server sets no iteration limit on WHILE; this stub stops a loop
							// after one million passes.
							if (++guard > 1000000) throw new SqlError(50000, "WHILE loop ran too long.");
						}
						return;
					}
				case BreakStatement _: throw new BreakSignal();
				case ContinueStatement _: throw new BreakSignal { Continue = true };
				case ReturnStatement _: throw new BatchAbort();
				case PrintStatement p:
					{
						var tr = NewTranslator();
						var s = tr.Expr(p.Expression, out var t);
						Sink.Info(System.Convert.ToString(Evaluate("(" + s + ")::text")));
						return;
					}
				case RaiseErrorStatement re:
					{
						var tr = NewTranslator();
						var msg = System.Convert.ToString(Evaluate("(" + tr.Expr(re.FirstParameter, out _) + ")::text"));
						var sev = System.Convert.ToInt32(Evaluate(tr.Expr(re.SecondParameter, out _)));
						// The message is sent as given, without substituting the further arguments
						// into its format codes, severity is capped at 16 and @@ERROR is left as
						// it was; SQL Server formats the message, takes higher severities and sets
						// @@ERROR to 50000.
						if (sev <= 10) Sink.Info(msg);
						else { Sink.Error(50000, msg, (byte)Math.Min(sev, 16)); Sink.Done(0, 0, false, true); }
						return;
					}
				case BeginTransactionStatement _: BeginTransaction(); Sink.Done(CmdOther, 0, false, false); return;
				case CommitTransactionStatement _: Commit(); Sink.Done(CmdOther, 0, false, false); return;
				case RollbackTransactionStatement r:
					// Any name is taken as a savepoint; SQL Server also accepts the name given to
					// BEGIN TRANSACTION and then rolls back the whole transaction, a name that has
					// no savepoint behind it here.
					if (r.Name != null && tx != null) { tx.Rollback(r.Name.Value); Sink.Done(CmdOther, 0, false, false); return; }
					Rollback(); Sink.Done(CmdOther, 0, false, false); return;
				// Outside a transaction SAVE TRANSACTION is silently ignored here, while SQL
				// Server raises an error.
				case SaveTransactionStatement s: if (tx != null) tx.Save(s.Name.Value); Sink.Done(CmdOther, 0, false, false); return;
				case PredicateSetStatement ps: SetOption(ps.Options, ps.IsOn); Sink.Done(CmdOther, 0, false, false); return;
				// These options are accepted and ignored, so SET ROWCOUNT does not limit rows and
				// the isolation level stays read committed, unlike SQL Server, which applies them.
				case SetTransactionIsolationLevelStatement _: case SetTextSizeStatement _: case SetCommandStatement _: case SetRowCountStatement _: case SetOnOffStatement _:
					Sink.Done(CmdOther, 0, false, false); return;
				case UseStatement u:
					if (!u.DatabaseName.Value.Equals(Database, StringComparison.OrdinalIgnoreCase))
						throw new SqlError(911, $"Database '{u.DatabaseName.Value}' does not exist. Make sure that the name is entered correctly.", 16, true);
					return;
				case ExecuteStatement ex: ExecuteProcedure(ex); return;
			}
			if (FmtOnly && !(st is SelectStatement)) return;
			Atomic(() => { RunSimple(st); return 0; });
		}

		void SetOption(SetOptions options, bool on)
		{
			if ((options & SetOptions.NoCount) != 0) NoCount = on;
			if ((options & SetOptions.FmtOnly) != 0) FmtOnly = on;
			if ((options & SetOptions.NoBrowsetable) != 0) Browse = on;
			if ((options & SetOptions.QuotedIdentifier) != 0) QuotedIdentifier = on;
		}

		bool Condition(BooleanExpression b)
		{
			var tr = NewTranslator();
			var sql = tr.Pred(b);
			return System.Convert.ToInt32(Evaluate("CASE WHEN " + sql + " THEN 1 ELSE 0 END")) == 1;
		}

		object EvaluateAs(ScalarExpression e, TType t)
		{
			var tr = NewTranslator();
			var s = tr.Expr(e, out var te);
			if (te.Kind == Kind.Null) { bound = new List<NpgsqlParameter>(); return null; }
			string conv = te.Kind == t.Kind ? s : t.Kind == Kind.String ? "(" + s + ")::text" : s;
			if (te.IsString && t.Kind != Kind.String)
				conv = t.Kind == Kind.Bit ? "tsql.to_bit((" + s + ")::text)" : t.Kind == Kind.Int || t.Kind == Kind.BigInt ? "tsql.to_int((" + s + ")::text)" : t.Kind == Kind.Decimal ? "tsql.to_numeric((" + s + ")::text)" : t.Kind == Kind.DateTime ? "tsql.to_datetime((" + s + ")::text)" : s;
			else if (t.Kind == Kind.Bit && te.Kind != Kind.Bit) conv = "tsql.to_bit((" + s + ")::numeric)";
			var v = Evaluate("CAST(" + conv + " AS " + t.PgName() + ")");
			return v;
		}

		/// <summary>SELECT, DML and DDL: translated and run as one unit.</summary>
		void RunSimple(TSqlStatement st)
		{
			var tr = NewTranslator();
			switch (st)
			{
				case SelectStatement sel:
					{
						var sql = tr.Select(sel);
						if (tr.ChangesSchema)
						{
							int n = Exec(sql);
							AfterSchemaChange();
							Done(CmdSelect, n, true);
							return;
						}
						if (tr.SelectVariables != null)
						{
							using (var cmd = Command(sql))
							using (var r = cmd.ExecuteReader())
							{
								int count = 0;
								object[] last = null;
								while (r.Read()) { last = new object[r.FieldCount]; r.GetValues(last); count++; }
								r.Close();
								if (last != null)
									for (int i = 0; i < tr.SelectVariables.Count; i++)
									{
										var v = variables[tr.SelectVariables[i]];
										v.Value = last[i] is DBNull ? null : Coerce(last[i], v.Type);
									}
								rowCount = count;
							}
							return;
						}
						Query(sql, tr.LastColumns);
						return;
					}
				case InsertStatement ins:
					{
						var sql = tr.Insert(ins);
						int n = Exec(sql);
						if (tr.IdentityTarget != null && n > 0)
						{
							var idCol = tr.IdentityTarget.Columns.First(c => c.Identity);
							using (var cmd = new NpgsqlCommand("SELECT currval(pg_get_serial_sequence(@t, @c))", conn, tx))
							{
								cmd.Parameters.AddWithValue("t", tr.IdentityTarget.PgName);
								cmd.Parameters.AddWithValue("c", idCol.Name);
								lastIdentity = System.Convert.ToDecimal(cmd.ExecuteScalar());
							}
						}
						Done(CmdInsert, n, true);
						return;
					}
				case UpdateStatement up: Done(CmdUpdate, Exec(tr.Update(up)), true); return;
				case DeleteStatement de: Done(CmdDelete, Exec(tr.Delete(de)), true); return;
				case TruncateTableStatement tt:
					{
						var t = Cat.Find(tt.TableName.SchemaIdentifier?.Value, tt.TableName.BaseIdentifier.Value) ?? throw new TranslateException(208, $"Invalid object name '{tt.TableName.BaseIdentifier.Value}'.");
						Exec("TRUNCATE TABLE " + t.PgName + " RESTART IDENTITY");
						Done(CmdOther, 0, false);
						return;
					}
			}
			Ddl(st, tr);
		}

		static object Coerce(object v, TType t)
		{
			switch (t.Kind)
			{
				case Kind.String: return System.Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture);
				case Kind.Int: return System.Convert.ToInt32(v);
				case Kind.BigInt: return System.Convert.ToInt64(v);
				case Kind.Bit: return (short)(System.Convert.ToInt32(v) != 0 ? 1 : 0);
				case Kind.Decimal: return System.Convert.ToDecimal(v);
				case Kind.Float: return System.Convert.ToDouble(v);
				default: return v;
			}
		}

		int Exec(string sql)
		{
			using (var cmd = Command(sql))
			{
				int n = cmd.ExecuteNonQuery();
				rowCount = Math.Max(n, 0);
				return rowCount;
			}
		}

		void Done(int curCmd, long count, bool hasCount)
		{
			Sink.Done(curCmd, count, hasCount && !NoCount, false);
		}

		static readonly FieldInfo rowDescriptionField = typeof(NpgsqlDataReader).GetField("RowDescription", BindingFlags.Instance | BindingFlags.NonPublic);

		/// <summary>Runs a query and sends its rows with T-SQL column metadata.</summary>
		void Query(string sql, List<OutColumn> outColumns)
		{
			// The catalog is taken before the reader opens: reloading it (after another session's DDL) needs the
			// connection, which the open reader holds ("A command is already in progress").
			var cat = Cat;
			using (var cmd = Command(sql))
			using (var r = cmd.ExecuteReader(FmtOnly ? CommandBehavior.SchemaOnly : CommandBehavior.Default))
			{
				var rd = rowDescriptionField?.GetValue(r);
				var cols = new List<TdsColumn>();
				var tables = new List<string>();
				for (int i = 0; i < r.FieldCount; i++)
				{
					uint typeOid = r.GetDataTypeOID(i);
					int typmod = -1; uint tableOid = 0; short attnum = 0;
					if (rd != null)
					{
						var fd = rd.GetType().GetProperty("Item").GetValue(rd, new object[] { i });
						var ft = fd.GetType();
						typmod = (int)ft.GetProperty("TypeModifier", BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic).GetValue(fd);
						tableOid = (uint)ft.GetProperty("TableOID", BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic).GetValue(fd);
						attnum = (short)ft.GetProperty("ColumnAttributeNumber", BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic).GetValue(fd);
					}
					string name = r.GetName(i);
					if (cat.PgToTsql.TryGetValue(name, out var tsqlName) || Names.Long.TryGetValue(name, out tsqlName)) name = tsqlName;
					var col = new TdsColumn { Name = name, Type = TType.FromPg(typeOid, typmod), Nullable = true, Updatable = 0 };
					if (name.StartsWith("__col", StringComparison.Ordinal)) col.Name = "";
					if (name.StartsWith("__hidden_", StringComparison.Ordinal)) { col.Name = name.Substring(9); col.Hidden = true; }
					if (tableOid != 0 && cat.ByOid.TryGetValue(tableOid, out var table))
					{
						var def = table.Columns.FirstOrDefault(c => c.AttNum == attnum);
						if (def != null)
						{
							col.BaseColumn = def.Name;
							col.Nullable = !def.NotNull;
							col.Identity = def.Identity;
							col.Key = def.Key;
							col.Updatable = (byte)(def.Identity ? 0 : 2);
							if (col.Type.Kind == Kind.String && def.Type.Length > 0) col.Type = def.Type;
							if (!table.IsView)
							{
								int ti = tables.IndexOf(table.Name);
								if (ti < 0) { tables.Add(table.Name); ti = tables.Count - 1; }
								col.TableNumber = ti + 1;
							}
						}
					}
					cols.Add(col);
				}
				var rows = new List<object[]>();
				if (!FmtOnly)
					while (r.Read())
					{
						var values = new object[r.FieldCount];
						for (int i = 0; i < values.Length; i++)
						{
							if (r.IsDBNull(i)) { values[i] = null; continue; }
							try { values[i] = r.GetValue(i); }
							catch (InvalidCastException) { values[i] = r.GetFieldValue<string>(i); }
							catch (OverflowException) { values[i] = decimal.Parse(r.GetFieldValue<string>(i), System.Globalization.CultureInfo.InvariantCulture); }
						}
						rows.Add(values);
					}
				foreach (var (c, i) in cols.Select((c, i) => (c, i)))
					if (c.Type.Kind == Kind.Decimal && c.Type.Scale == 255)
					{
						int scale = 0, digits = 1;
						foreach (var row in rows)
							if (row[i] is decimal d)
							{
								var s = Math.Abs(d).ToString(System.Globalization.CultureInfo.InvariantCulture);
								int dot = s.IndexOf('.');
								scale = Math.Max(scale, dot < 0 ? 0 : s.Length - dot - 1);
								digits = Math.Max(digits, dot < 0 ? s.Length : dot);
							}
						scale = Math.Min(scale, 38 - digits);
						c.Type = new TType(Kind.Decimal) { Precision = 38, Scale = (byte)Math.Max(scale, 0) };
					}
				for (int i = 0; i < cols.Count; i++)
					if (!cols[i].Nullable && rows.Any(row => row[i] == null)) cols[i].Nullable = true;
				rowCount = rows.Count;
				Sink.Columns(cols, rows, Browse ? tables : null);
				Done(CmdSelect, rows.Count, true);
			}
		}
	}
}
