// SQL Server stand-in: DDL (tables, views, indexes, functions, triggers) and procedure calls.
using System;
using System.Collections.Generic;
using System.Linq;
using Microsoft.SqlServer.TransactSql.ScriptDom;
using Npgsql;

namespace SqlServerStandIn
{
	sealed partial class Session
	{
		static string TextOf(TSqlFragment f) =>
			string.Concat(Enumerable.Range(f.FirstTokenIndex, f.LastTokenIndex - f.FirstTokenIndex + 1).Select(i => f.ScriptTokenStream[i].Text));

		void ExecDdl(string sql)
		{
			using (var cmd = new NpgsqlCommand(sql, conn, tx)) cmd.ExecuteNonQuery();
			if (!Names.Long.IsEmpty) Names.Save(conn, tx);
		}

		object Scalar(string sql, params object[] args)
		{
			using (var cmd = new NpgsqlCommand(sql, conn, tx))
			{
				foreach (var a in args) cmd.Parameters.Add(new NpgsqlParameter { Value = a ?? DBNull.Value });
				var v = cmd.ExecuteScalar();
				return v is DBNull ? null : v;
			}
		}

		void SaveModule(string name, string type, string parent, string definition)
		{
			Scalar("DELETE FROM tsql.modules WHERE lower(name) = lower($1) AND type = $2", name, type);
			Scalar("INSERT INTO tsql.modules (name, type, parent, definition) VALUES ($1, $2, $3, $4)", name, type, parent, definition);
		}

		bool ModuleExists(string name, string type) =>
			Scalar("SELECT 1 FROM tsql.modules WHERE lower(name) = lower($1) AND type = $2", name, type) != null;

		void AfterSchemaChange()
		{
			if (!Names.Long.IsEmpty) Names.Save(conn, tx);
			Catalog.Changed();
			RecreateViews();
		}

		/// <summary>Views whose tables were dropped or altered come back once their tables are there again.</summary>
		void RecreateViews()
		{
			bool progress = true;
			while (progress)
			{
				progress = false;
				var missing = new List<(string, string)>();
				using (var cmd = new NpgsqlCommand(@"SELECT m.name, m.definition FROM tsql.modules m WHERE m.type = 'V' AND NOT EXISTS
					(SELECT 1 FROM pg_class c JOIN pg_namespace n ON n.oid = c.relnamespace WHERE n.nspname = 'dbo' AND c.relname = m.name) ORDER BY m.object_id", conn, tx))
				using (var r = cmd.ExecuteReader())
					while (r.Read()) missing.Add((r.GetString(0), r.GetString(1)));
				foreach (var (name, definition) in missing)
				{
					var parser = new TSql160Parser(true);
					var script = (TSqlScript)parser.Parse(new System.IO.StringReader(definition), out var errors);
					if (errors.Count > 0) continue;
					var view = script.Batches.SelectMany(b => b.Statements).OfType<ViewStatementBody>().FirstOrDefault();
					if (view == null) continue;
					tx.Save("tsql_view");
					try
					{
						var sql = new Translator(Cat, this).CreateView(view);
						bound = new List<NpgsqlParameter>();
						ExecDdl(sql);
						tx.Release("tsql_view");
						Catalog.Changed();
						progress = true;
					}
					catch (Exception) { tx.Rollback("tsql_view"); bound = new List<NpgsqlParameter>(); }
				}
			}
		}

		/// <summary>Drops the views that read a table (they are kept in tsql.modules) before the table changes.</summary>
		void DropDependentViews(TableDef t)
		{
			var names = new List<string>();
			using (var cmd = new NpgsqlCommand(@"WITH RECURSIVE deps(oid) AS (
					SELECT r.ev_class FROM pg_depend d JOIN pg_rewrite r ON r.oid = d.objid WHERE d.refobjid = $1 AND r.ev_class <> $1
					UNION SELECT r.ev_class FROM pg_depend d JOIN pg_rewrite r ON r.oid = d.objid JOIN deps ON d.refobjid = deps.oid WHERE r.ev_class <> deps.oid)
				SELECT DISTINCT c.relname FROM deps JOIN pg_class c ON c.oid = deps.oid JOIN pg_namespace n ON n.oid = c.relnamespace WHERE n.nspname = 'dbo'", conn, tx))
			{
				cmd.Parameters.Add(new NpgsqlParameter { Value = t.Oid, NpgsqlDbType = NpgsqlTypes.NpgsqlDbType.Oid });
				using (var r = cmd.ExecuteReader()) while (r.Read()) names.Add(r.GetString(0));
			}
			foreach (var n in names) ExecDdl("DROP VIEW IF EXISTS dbo." + Translator.Q(n) + " CASCADE");
		}

		void Ddl(TSqlStatement st, Translator tr)
		{
			switch (st)
			{
				case CreateTableStatement ct:
					ExecDdl(tr.CreateTable(ct));
					AfterSchemaChange();
					break;
				case AlterTableAddTableElementStatement add:
					ExecDdl(tr.AlterTableAdd(add));
					AfterSchemaChange();
					break;
				case AlterTableAlterColumnStatement alter:
					{
						var sql = tr.AlterColumn(alter);
						DropDependentViews(tr.AlteredTable);
						if (sql.Length > 0) ExecDdl(sql);
						AfterSchemaChange();
						break;
					}
				case AlterTableDropTableElementStatement drop:
					{
						var sql = tr.AlterTableDrop(drop);
						DropDependentViews(tr.AlteredTable);
						ExecDdl(sql);
						AfterSchemaChange();
						break;
					}
				// ALTER TABLE … CHECK or NOCHECK CONSTRAINT does nothing in this stub, unlike SQL
				// Server, which enables or disables the named constraints.
				case AlterTableConstraintModificationStatement _: break;
				case DropTableStatement dt:
					foreach (var o in dt.Objects)
					{
						var t = Cat.Find(o.SchemaIdentifier?.Value, o.BaseIdentifier.Value);
						if (t == null || t.IsView || t.Schema != "dbo")
						{
							if (dt.IsIfExists) continue;
							throw new SqlError(3701, $"Cannot drop the table '{o.BaseIdentifier.Value}', because it does not exist or you do not have permission.");
						}
						// CASCADE drops the views and foreign keys that depend on the table; SQL
						// Server refuses to drop a table that a foreign key references and leaves
						// views in place. Here the views return only through RecreateViews, once
						// their tables exist again.
						ExecDdl("DROP TABLE " + t.PgName + " CASCADE");
						Scalar("DELETE FROM tsql.modules WHERE type = 'TR' AND lower(parent) = lower($1)", t.Name);
						Catalog.Changed();
					}
					AfterSchemaChange();
					break;
				case CreateViewStatement cv:
					{
						var name = cv.SchemaObjectName.BaseIdentifier.Value;
						if (Cat.Find(null, name) != null) throw new SqlError(2714, $"There is already an object named '{name}' in the database.");
						ExecDdl(tr.CreateView(cv));
						SaveModule(Cat.Find(null, name)?.Name ?? name, "V", null, TextOf(cv));
						AfterSchemaChange();
						break;
					}
				case AlterViewStatement av:
					{
						var name = av.SchemaObjectName.BaseIdentifier.Value;
						var t = Cat.Find(null, name);
						if (t == null || !t.IsView) throw new SqlError(208, $"Invalid object name '{name}'.");
						ExecDdl("DROP VIEW " + t.PgName + " CASCADE");
						Catalog.Changed();
						ExecDdl(new Translator(Cat, this).CreateView(av));
						var text = "CREATE" + TextOf(av).Substring(5);
						SaveModule(t.Name, "V", null, text);
						AfterSchemaChange();
						break;
					}
				case DropViewStatement dv:
					foreach (var o in dv.Objects)
					{
						var t = Cat.Find(o.SchemaIdentifier?.Value, o.BaseIdentifier.Value);
						if (t == null || !t.IsView || t.Schema != "dbo")
						{
							if (dv.IsIfExists) continue;
							throw new SqlError(3701, $"Cannot drop the view '{o.BaseIdentifier.Value}', because it does not exist or you do not have permission.");
						}
						ExecDdl("DROP VIEW " + t.PgName + " CASCADE");
						Scalar("DELETE FROM tsql.modules WHERE type = 'V' AND lower(name) = lower($1)", t.Name);
						Catalog.Changed();
					}
					AfterSchemaChange();
					break;
				case CreateIndexStatement ci:
					if (Scalar("SELECT 1 FROM pg_class c JOIN pg_index i ON i.indexrelid = c.oid WHERE c.relname = $1 AND i.indrelid = $2::bigint::oid", Names.Pg(ci.Name.Value),
						(long)(Cat.Find(ci.OnName.SchemaIdentifier?.Value, ci.OnName.BaseIdentifier.Value)?.Oid ?? 0u)) != null)
						throw new SqlError(1913, $"The operation failed because an index or statistics with name '{ci.Name.Value}' already exists on table '{ci.OnName.BaseIdentifier.Value}'.");
					ExecDdl(tr.CreateIndex(ci));
					Catalog.Changed();
					break;
				case DropIndexStatement di:
					foreach (var c in di.DropIndexClauses)
					{
						string index = c is DropIndexClause d ? d.Index.Value : ((BackwardsCompatibleDropIndexClause)c).Index.BaseIdentifier.Value;
						// The table named in the clause is not used; the index is looked up by
						// name in dbo alone, while SQL Server scopes index names to their table.
						ExecDdl("DROP INDEX " + (di.IsIfExists ? "IF EXISTS " : "") + "dbo." + Translator.Q(index));
					}
					Catalog.Changed();
					break;
				case FunctionStatementBody fn:
					{
						var name = fn.Name.BaseIdentifier.Value;
						bool replace = !(fn is CreateFunctionStatement);
						if (!replace && Cat.Functions.ContainsKey(name)) throw new SqlError(2714, $"There is already an object named '{name}' in the database.");
						var ftr = new Translator(Cat, new BodyVariables());
						ExecDdl(ftr.CreateFunction(fn, replace));
						SaveModule(name, "FN", null, (replace ? "CREATE" + TextOf(fn).Substring(TextOf(fn).IndexOf(' ')) : TextOf(fn)));
						Catalog.Changed();
						break;
					}
				case DropFunctionStatement df:
					foreach (var o in df.Objects)
					{
						var name = o.BaseIdentifier.Value;
						if (!Cat.Functions.TryGetValue(name, out var canonical))
						{
							if (df.IsIfExists) continue;
							throw new SqlError(3701, $"Cannot drop the function '{name}', because it does not exist or you do not have permission.");
						}
						ExecDdl("DROP FUNCTION dbo." + Translator.Q(canonical));
						Scalar("DELETE FROM tsql.modules WHERE type = 'FN' AND lower(name) = lower($1)", name);
						Catalog.Changed();
					}
					break;
				case CreateTriggerStatement ctr:
					{
						var name = ctr.Name.BaseIdentifier.Value;
						if (ModuleExists(name, "TR")) throw new SqlError(2714, $"There is already an object named '{name}' in the database.");
						var ttr = new Translator(Cat, new BodyVariables());
						var list = ttr.CreateTrigger(ctr, out var table);
						foreach (var sql in list) ExecDdl(sql);
						SaveModule(name, "TR", table.Name, TextOf(ctr));
						Catalog.Changed();
						break;
					}
				case DropTriggerStatement dtr:
					foreach (var o in dtr.Objects)
					{
						var name = o.BaseIdentifier.Value;
						var parent = (string)Scalar("SELECT parent FROM tsql.modules WHERE type = 'TR' AND lower(name) = lower($1)", name);
						if (parent == null)
						{
							if (dtr.IsIfExists) continue;
							throw new SqlError(3701, $"Cannot drop the trigger '{name}', because it does not exist or you do not have permission.");
						}
						var t = Cat.Find("dbo", parent);
						if (t != null)
							foreach (var ev in new[] { "insert", "update", "delete" })
								ExecDdl("DROP TRIGGER IF EXISTS " + Translator.Q(name + "_" + ev) + " ON " + t.PgName);
						ExecDdl("DROP FUNCTION IF EXISTS dbo." + Translator.Q(name) + "()");
						Scalar("DELETE FROM tsql.modules WHERE type = 'TR' AND lower(name) = lower($1)", name);
						Catalog.Changed();
					}
					break;
				default:
					// Statements without a case here, such as CREATE PROCEDURE, fail with 102, the
					// number SQL Server gives to syntax errors, where SQL Server would run them.
					throw new SqlError(102, "Statement not supported by this server: " + st.GetType().Name, 16);
			}
			Sink.Done(CmdDdl, 0, false, false);
		}

		/// <summary>EXEC of sp_executesql, sp_rename or a string of T-SQL.</summary>
		void ExecuteProcedure(ExecuteStatement ex)
		{
			var spec = ex.ExecuteSpecification;
			if (spec.ExecutableEntity is ExecutableStringList sl)
			{
				var tr = NewTranslator();
				var text = string.Concat(sl.Strings.Select(s => System.Convert.ToString(Evaluate("(" + tr.Expr(s, out _) + ")::text"))));
				// The string runs with the caller's variables and any it declares stay afterwards,
				// unlike SQL Server, where EXEC of a string has its own scope and sees no outer
				// variables.
				ExecuteBatch(text);
				return;
			}
			if (!(spec.ExecutableEntity is ExecutableProcedureReference pr) || pr.ProcedureReference?.ProcedureReference == null)
				throw new SqlError(2812, "Could not find stored procedure.");
			var name = pr.ProcedureReference.ProcedureReference.Name.BaseIdentifier.Value;
			var args = pr.Parameters.Select(p =>
			{
				var tr = NewTranslator();
				var s = tr.Expr(p.ParameterValue, out var t);
				return (p.Variable?.Name, Evaluate(t.Lit ? "(" + s + ")::text" : s), t);
			}).ToList();
			switch (name.ToLowerInvariant())
			{
				case "sp_executesql":
					// The parameter definition string is skipped: each parameter takes the type of
					// the value passed, with literals as String, and arguments given without a
					// name are dropped. SQL Server types parameters by that definition and also
					// takes them by position.
					ExecuteWith(args.Skip(2).Where(a => a.Item1 != null).Select(a => (a.Item1, a.Item2, a.t.Lit ? TType.String : a.t)), System.Convert.ToString(args[0].Item2));
					return;
				case "sp_columns_managed":
					// SqlClient's Columns schema collection: the columns of INFORMATION_SCHEMA.COLUMNS that fit the names given
					ExecuteWith(new[] { "@Catalog", "@Owner", "@Table", "@Column" }.Select((n, i) => (n, i < args.Count ? args[i].Item2 : null, TType.String)),
						"SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE (@Catalog IS NULL OR TABLE_CATALOG = @Catalog) AND (@Owner IS NULL OR TABLE_SCHEMA = @Owner)"
						+ " AND (@Table IS NULL OR TABLE_NAME = @Table) AND (@Column IS NULL OR COLUMN_NAME = @Column) ORDER BY TABLE_NAME, ORDINAL_POSITION");
					return;
				case "sp_rename":
					{
						var from = System.Convert.ToString(args[0].Item2);
						var to = System.Convert.ToString(args[1].Item2);
						var kind = args.Count > 2 ? System.Convert.ToString(args[2].Item2) : "OBJECT";
						var parts = from.Split('.').Select(x => x.Trim('[', ']')).ToArray();
						Atomic(() =>
						{
							if (kind.Equals("COLUMN", StringComparison.OrdinalIgnoreCase))
							{
								var t = Cat.Find(null, parts[parts.Length - 2]) ?? throw new SqlError(15248, "Either the parameter @objname is ambiguous or the claimed @objtype (COLUMN) is wrong.");
								var c = t.Find(parts[parts.Length - 1]) ?? throw new SqlError(15248, "Either the parameter @objname is ambiguous or the claimed @objtype (COLUMN) is wrong.");
								ExecDdl("ALTER TABLE " + t.PgName + " RENAME COLUMN " + Translator.Q(c.Name) + " TO " + Translator.Q(to));
							}
							else
							{
								var t = Cat.Find(null, parts[parts.Length - 1]) ?? throw new SqlError(15248, "Either the parameter @objname is ambiguous or the claimed @objtype (OBJECT) is wrong.");
								ExecDdl("ALTER " + (t.IsView ? "VIEW " : "TABLE ") + t.PgName + " RENAME TO " + Translator.Q(to));
							}
							Catalog.Changed();
							return 0;
						});
						Sink.Info("Caution: Changing any part of an object name could break scripts and stored procedures.");
						return;
					}
			}
			// Any procedure other than these three gives 2812 in this stub, including system
			// procedures that SQL Server provides.
			throw new SqlError(2812, $"Could not find stored procedure '{name}'.");
		}

		/// <summary>Runs a batch with only the variables given, as a procedure's parameters.</summary>
		void ExecuteWith(IEnumerable<(string name, object value, TType type)> parameters, string batch)
		{
			var saved = new Dictionary<string, Variable>(variables, StringComparer.OrdinalIgnoreCase);
			try
			{
				variables.Clear();
				foreach (var (pname, value, t) in parameters) variables[pname] = new Variable { Type = t, Value = value };
				ExecuteBatch(batch);
			}
			finally { variables.Clear(); foreach (var kv in saved) variables[kv.Key] = kv.Value; }
		}
	}
}
