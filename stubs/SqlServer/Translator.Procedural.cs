// SQL Server stand-in: T-SQL function and trigger bodies as PL/pgSQL.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn
{
	/// <summary>Variables of a function or trigger body: PL/pgSQL variables named like the T-SQL ones.</summary>
	sealed class BodyVariables : IVariables
	{
		public readonly Dictionary<string, TType> Declared = new Dictionary<string, TType>(StringComparer.OrdinalIgnoreCase);
		public string Ref(string name, out TType type)
		{
			switch (name.ToUpperInvariant())
			{
				// @@ROWCOUNT reads a counter that only INSERT, UPDATE and DELETE set. After SELECT
				// or SET it keeps its older value, unlike SQL Server, which resets it after those
				// statements too.
				case "@@ROWCOUNT": case "@@ROWCOUNT()": type = TType.Int; return "tsql_rowcount";
				// @@ERROR is always 0 and @@TRANCOUNT always 1 in this stub, whereas SQL Server
				// reports the last error number and the count of open transactions.
				case "@@ERROR": type = TType.Int; return "0";
				case "@@TRANCOUNT": type = TType.Int; return "1";
				// Both names map to lastval(), so SCOPE_IDENTITY() also sees identity values made
				// by triggers, unlike SQL Server, where only @@IDENTITY does.
				case "SCOPE_IDENTITY()": case "@@IDENTITY": type = TType.Decimal; return "lastval()";
				// Login and user names are fixed here rather than taken from the current session
				// as in SQL Server.
				case "SUSER_SNAME()": case "SUSER_NAME()": case "USER_NAME()": type = TType.String; return "'dbo'";
				case "HOST_NAME()": case "APP_NAME()": type = TType.String; return "''";
			}
			if (!Declared.TryGetValue(name, out type)) throw new TranslateException(137, $"Must declare the scalar variable \"{name}\".");
			return Translator.Q(name);
		}
	}

	sealed partial class Translator
	{
		/// <summary>CREATE FUNCTION (scalar) as a PL/pgSQL function in schema dbo.</summary>
		public string CreateFunction(FunctionStatementBody f, bool replace)
		{
			ChangesSchema = true;
			var bv = (BodyVariables)vars;
			var ps = new List<string>();
			foreach (var p in f.Parameters)
			{
				var t = TypeOf(p.DataType);
				bv.Declared[p.VariableName.Value] = t;
				ps.Add(Q(p.VariableName.Value) + " " + BaseName(t));
			}
			if (!(f.ReturnType is ScalarFunctionReturnType rt)) throw new TranslateException(102, "Only scalar functions are supported.");
			var ret = TypeOf(rt.DataType);
			var body = Body(f.StatementList?.Statements, out var declares);
			return (replace ? "CREATE OR REPLACE" : "CREATE") + " FUNCTION dbo." + Q(f.Name.BaseIdentifier.Value) + "(" + string.Join(", ", ps) + ") RETURNS " + BaseName(ret)
				+ " LANGUAGE plpgsql AS $tsql$\nDECLARE tsql_rowcount int := 0;\n" + declares + "BEGIN\n" + body + "RETURN NULL;\nEND\n$tsql$";
		}

		static string BaseName(TType t) => t.Kind == Kind.String ? (t.Length < 0 ? "text" : "varchar") : t.Kind == Kind.Decimal ? "numeric" : t.PgName();

		/// <summary>CREATE TRIGGER (AFTER, per statement) as a trigger function and one trigger per event.</summary>
		public List<string> CreateTrigger(CreateTriggerStatement s, out TableDef table)
		{
			ChangesSchema = true;
			table = FindTable(s.TriggerObject.Name);
			if (s.TriggerType == TriggerType.InsteadOf) throw new TranslateException(102, "INSTEAD OF triggers are not supported.");
			TriggerTable = table;
			string name = s.Name.BaseIdentifier.Value;
			var body = Body(s.StatementList.Statements, out var declares);
			var list = new List<string>
			{
				"CREATE OR REPLACE FUNCTION dbo." + Q(name) + "() RETURNS trigger LANGUAGE plpgsql AS $tsql$\nDECLARE tsql_rowcount int := 0;\n" + declares
					+ "BEGIN\n-- RECURSIVE_TRIGGERS is off: a trigger does not fire itself again.\nIF pg_trigger_depth() > 1 THEN RETURN NULL; END IF;\n" + body + "RETURN NULL;\nEND\n$tsql$"
			};
			foreach (var a in s.TriggerActions)
			{
				string ev = a.TriggerActionType == TriggerActionType.Insert ? "INSERT" : a.TriggerActionType == TriggerActionType.Update ? "UPDATE" : a.TriggerActionType == TriggerActionType.Delete ? "DELETE" : null;
				if (ev == null) continue;
				string refs = ev == "INSERT" ? "REFERENCING NEW TABLE AS inserted" : ev == "DELETE" ? "REFERENCING OLD TABLE AS deleted" : "REFERENCING OLD TABLE AS deleted NEW TABLE AS inserted";
				list.Add("CREATE TRIGGER " + Q(name + "_" + ev.ToLowerInvariant()) + " AFTER " + ev + " ON " + table.PgName + " " + refs + " FOR EACH STATEMENT EXECUTE FUNCTION dbo." + Q(name) + "()");
			}
			return list;
		}

		string Body(IList<TSqlStatement> statements, out string declares)
		{
			var decl = new StringBuilder();
			var sb = new StringBuilder();
			Procedural = true;
			if (statements != null) foreach (var st in statements) Statement(st, sb, decl);
			declares = decl.ToString();
			return sb.ToString();
		}

		void Statement(TSqlStatement st, StringBuilder sb, StringBuilder decl)
		{
			var bv = (BodyVariables)vars;
			switch (st)
			{
				case BeginEndBlockStatement be:
					foreach (var x in be.StatementList.Statements) Statement(x, sb, decl);
					return;
				case DeclareVariableStatement d:
					foreach (var v in d.Declarations)
					{
						var t = TypeOf(v.DataType);
						bv.Declared[v.VariableName.Value] = t;
						decl.Append(Q(v.VariableName.Value)).Append(' ').Append(t.PgName()).Append(";\n");
						if (v.Value != null) sb.Append(Q(v.VariableName.Value)).Append(" := ").Append(Assign(v.Value, t)).Append(";\n");
					}
					return;
				case SetVariableStatement sv:
					{
						var t = bv.Declared.TryGetValue(sv.Variable.Name, out var vt) ? vt : throw new TranslateException(137, $"Must declare the scalar variable \"{sv.Variable.Name}\".");
						string value;
						if (sv.AssignmentKind == AssignmentKind.Equals) value = Assign(sv.Expression, t);
						else
						{
							var e = Expr(sv.Expression, out var te);
							value = Q(sv.Variable.Name) + (t.IsString ? " || " : sv.AssignmentKind == AssignmentKind.AddEquals ? " + " : sv.AssignmentKind == AssignmentKind.SubtractEquals ? " - " : sv.AssignmentKind == AssignmentKind.MultiplyEquals ? " * " : " / ") + Txt(e, te);
						}
						sb.Append(Q(sv.Variable.Name)).Append(" := ").Append(value).Append(";\n");
						return;
					}
				case SelectStatement sel when sel.QueryExpression is QuerySpecification qs && qs.SelectElements.All(e => e is SelectSetVariable):
					{
						if (qs.FromClause == null && qs.WhereClause == null)
						{
							foreach (SelectSetVariable e in qs.SelectElements)
							{
								var t = bv.Declared.TryGetValue(e.Variable.Name, out var vt) ? vt : throw new TranslateException(137, $"Must declare the scalar variable \"{e.Variable.Name}\".");
								sb.Append(Q(e.Variable.Name)).Append(" := ").Append(Assign(e.Expression, t)).Append(";\n");
							}
							return;
						}
						var sql = Select(sel);
						int at = sql.IndexOf(" FROM ", StringComparison.Ordinal);
						var into = " INTO " + string.Join(", ", qs.SelectElements.Cast<SelectSetVariable>().Select(e => Q(e.Variable.Name)));
						sb.Append(at < 0 ? sql + into : sql.Substring(0, at) + into + sql.Substring(at)).Append(";\n");
						return;
					}
				case IfStatement i:
					sb.Append("IF ").Append(Pred(i.Predicate)).Append(" THEN\n");
					Statement(i.ThenStatement, sb, decl);
					if (i.ElseStatement != null) { sb.Append("ELSE\n"); Statement(i.ElseStatement, sb, decl); }
					sb.Append("END IF;\n");
					return;
				case WhileStatement w:
					sb.Append("WHILE ").Append(Pred(w.Predicate)).Append(" LOOP\n");
					Statement(w.Statement, sb, decl);
					sb.Append("END LOOP;\n");
					return;
				case BreakStatement _: sb.Append("EXIT;\n"); return;
				case ContinueStatement _: sb.Append("CONTINUE;\n"); return;
				case ReturnStatement r:
					sb.Append(TriggerTable != null || r.Expression == null ? "RETURN NULL;\n" : "RETURN " + Txt(Expr(r.Expression, out var rt0), rt0) + ";\n");
					return;
				case PrintStatement p: sb.Append("RAISE NOTICE '%', ").Append(Txt(Expr(p.Expression, out var pt), pt)).Append(";\n"); return;
				case PredicateSetStatement _: case SetOnOffStatement _: return;
				case InsertStatement ins: sb.Append(Insert(ins)).Append(";\nGET DIAGNOSTICS tsql_rowcount = ROW_COUNT;\n"); return;
				case UpdateStatement up: sb.Append(Update(up)).Append(";\nGET DIAGNOSTICS tsql_rowcount = ROW_COUNT;\n"); return;
				case DeleteStatement de: sb.Append(Delete(de)).Append(";\nGET DIAGNOSTICS tsql_rowcount = ROW_COUNT;\n"); return;
				case SelectStatement sel2: sb.Append("PERFORM ").Append(Select(sel2).Substring("SELECT ".Length)).Append(";\n"); return;
				// Severity and state are ignored, and every RAISERROR raises an exception here,
				// while SQL Server treats severity 10 or lower as an informational message.
				case RaiseErrorStatement re: sb.Append("RAISE EXCEPTION '%', ").Append(Txt(Expr(re.FirstParameter, out var et), et)).Append(";\n"); return;
			}
			throw new TranslateException(102, "Unsupported statement in a function or trigger: " + st.GetType().Name);
		}
	}
}
