// SQL Server stand-in: turns parsed T-SQL (ScriptDom) into PostgreSQL statements with T-SQL's types and rules.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn
{
	sealed class TranslateException : Exception
	{
		public int Number;
		public TranslateException(int number, string message) : base(message) { Number = number; }
	}

	/// <summary>How @variables are written: bound parameters ($n) in batches, plpgsql names in bodies.</summary>
	interface IVariables
	{
		string Ref(string name, out TType type);
	}

	sealed class OutColumn
	{
		public string Name;      // name in the PostgreSQL statement
		public string TsqlName;  // name the client sees
		public TType Type;
	}

	sealed class Source
	{
		public string Alias;            // exposed name (T-SQL)
		public string PgAlias;          // alias written to PostgreSQL
		public TableDef Table;
		public List<OutColumn> Derived; // derived table / transition table columns
		public bool Explicit;
		public TType ColumnType(string name, out string canonical)
		{
			if (Table != null)
			{
				var c = Table.Find(name);
				if (c != null) { canonical = c.Name; return c.Type; }
			}
			else if (Derived != null)
			{
				foreach (var c in Derived)
					if (string.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase)) { canonical = c.Name; return c.Type; }
			}
			canonical = null;
			return null;
		}
		public IEnumerable<OutColumn> AllColumns()
		{
			if (Table != null) return Table.Columns.Select(c => new OutColumn { Name = c.Name, TsqlName = c.Name, Type = c.Type });
			return Derived ?? Enumerable.Empty<OutColumn>();
		}
	}

	sealed class Scope
	{
		public readonly List<Source> Sources = new List<Source>();
		public Scope Parent;
		public List<OutColumn> SelectAliases;
	}

	sealed partial class Translator
	{
		readonly Catalog cat;
		readonly IVariables vars;
		Scope scope;
		public TableDef TriggerTable;          // set while translating a trigger body (inserted/deleted)
		public List<OutColumn> LastColumns;     // columns of the last top-level SELECT
		public TableDef IdentityTarget;         // INSERT into a table with an identity column
		public bool Browse;                     // NO_BROWSETABLE ON: add hidden key columns
		public bool Procedural;                 // inside a function or trigger body
		public bool ChangesSchema;

		public Translator(Catalog c, IVariables v) { cat = c; vars = v; }

		public static string Q(string s) => TableDef.Quote(s);
		static string Lit(string s) => "'" + s.Replace("'", "''") + "'";

		// ---------------------------------------------------------------- names


		TableDef FindTable(SchemaObjectName n, bool required = true)
		{
			var schema = n.SchemaIdentifier?.Value;
			var t = cat.Find(schema, n.BaseIdentifier.Value);
			if (t == null && required)
				throw new TranslateException(208, $"Invalid object name '{n.BaseIdentifier.Value}'.");
			return t;
		}

		string TableName(SchemaObjectName n)
		{
			var t = FindTable(n, false);
			return t != null ? t.PgName : "dbo." + Q(n.BaseIdentifier.Value);
		}

		string FunctionName(string name)
		{
			if (cat.Functions.TryGetValue(name, out var canonical)) return "dbo." + Q(canonical);
			return "dbo." + Q(name);
		}

		string ColumnOf(TableDef t, string name) => t?.Find(name)?.Name ?? name;

		Source FindSource(string qualifier, out Scope where)
		{
			for (var s = scope; s != null; s = s.Parent)
				foreach (var src in s.Sources)
					if (string.Equals(src.Alias, qualifier, StringComparison.OrdinalIgnoreCase)) { where = s; return src; }
			for (var s = scope; s != null; s = s.Parent)
				foreach (var src in s.Sources)
					if (src.Table != null && string.Equals(src.Table.Name, qualifier, StringComparison.OrdinalIgnoreCase)) { where = s; return src; }
			where = null;
			return null;
		}

		string Column(ColumnReferenceExpression c, out TType type)
		{
			type = TType.Unknown;
			if (c.ColumnType == ColumnType.Wildcard) return "*";
			// $IDENTITY and $ROWGUID are rejected here with error 207, unlike SQL Server, which
			// resolves them to the table's identity or ROWGUIDCOL column.
			if (c.ColumnType == ColumnType.IdentityCol || c.ColumnType == ColumnType.RowGuidCol)
				throw new TranslateException(207, "$IDENTITY is not supported.");
			var ids = c.MultiPartIdentifier.Identifiers;
			string name = ids[ids.Count - 1].Value;
			if (ids.Count >= 2)
			{
				string qualifier = ids[ids.Count - 2].Value;
				var src = FindSource(qualifier, out _);
				if (src == null) throw new TranslateException(4104, $"The multi-part identifier \"{string.Join(".", ids.Select(i => i.Value))}\" could not be bound.");
				var t = src.ColumnType(name, out var canonical);
				if (t == null) throw new TranslateException(207, $"Invalid column name '{name}'.");
				type = t;
				return Q(src.PgAlias) + "." + Q(canonical);
			}
			if (scope != null && scope.SelectAliases != null && OrderByContext)
				foreach (var a in scope.SelectAliases)
					if (string.Equals(a.TsqlName, name, StringComparison.OrdinalIgnoreCase)) { type = a.Type; return Q(a.Name); }
			for (var s = scope; s != null; s = s.Parent)
			{
				TType found = null; string canonical = null; int count = 0;
				foreach (var src in s.Sources)
				{
					var t = src.ColumnType(name, out var cn);
					if (t != null) { if (count == 0) { found = t; canonical = cn; } count++; }
				}
				if (count > 1) throw new TranslateException(209, $"Ambiguous column name '{name}'.");
				if (count == 1) { type = found; return Q(canonical); }
			}
			if (scope != null && scope.SelectAliases != null)
				foreach (var a in scope.SelectAliases)
					if (string.Equals(a.TsqlName, name, StringComparison.OrdinalIgnoreCase)) { type = a.Type; return Q(a.Name); }
			if (scope == null || scope.Sources.Count == 0 && scope.Parent == null)
				throw new TranslateException(207, $"Invalid column name '{name}'.");
			throw new TranslateException(207, $"Invalid column name '{name}'.");
		}

		bool OrderByContext;

		// ---------------------------------------------------------------- types and coercion

		static TType Arith(TType a, TType b)
		{
			Kind k(TType t) => t.Kind == Kind.Bit ? Kind.Int : t.Kind;
			var ka = k(a); var kb = k(b);
			if (ka == Kind.Float || kb == Kind.Float) return TType.Float;
			if (ka == Kind.Real || kb == Kind.Real) return TType.Float;
			if (ka == Kind.Decimal || kb == Kind.Decimal) return TType.Decimal;
			if (ka == Kind.BigInt || kb == Kind.BigInt) return TType.BigInt;
			if (ka == Kind.Int || kb == Kind.Int) return TType.Int;
			return a.IsUnknown ? b : a;
		}

		/// <summary>Makes an untyped parameter or literal a text value where PostgreSQL needs a type.</summary>
		static string Txt(string sql, TType t)
		{
			if (t.Kind == Kind.String && t.Lit) return "(" + sql + ")::text";
			return sql;
		}

		static string ToText(string sql, TType t)
		{
			switch (t.Kind)
			{
				case Kind.String: return Txt(sql, t);
				case Kind.Guid: return "tsql.guid_to_string(" + sql + ")";
				case Kind.DateTime: return "tsql.datetime_to_string(" + sql + ", 0)";
				case Kind.Null: return "NULL::text";
				case Kind.Unknown: return sql;
				default: return "(" + sql + ")::text";
			}
		}

		/// <summary>Converts a value to another T-SQL type as an implicit conversion would.</summary>
		static string Convert(string sql, TType from, TType to)
		{
			if (from.Kind == Kind.Null) return "NULL::" + to.PgName();
			if (from.Kind == to.Kind || from.Kind == Kind.Unknown || to.Kind == Kind.Unknown) return sql;
			if (to.Kind == Kind.String) return ToText(sql, from);
			if (from.Kind == Kind.String)
			{
				if (from.Lit && to.Kind != Kind.Bit && to.Kind != Kind.Int && to.Kind != Kind.BigInt && to.Kind != Kind.Decimal) return sql;
				switch (to.Kind)
				{
					case Kind.Int: case Kind.BigInt: return "tsql.to_int(" + Txt(sql, from) + ")" + (to.Kind == Kind.BigInt ? "::bigint" : "");
					case Kind.Decimal: case Kind.Float: case Kind.Real: return "tsql.to_numeric(" + Txt(sql, from) + ")" + (to.Kind == Kind.Decimal ? "" : "::float8");
					case Kind.Bit: return "tsql.to_bit(" + Txt(sql, from) + ")";
					case Kind.Guid: return "CAST(" + sql + " AS uuid)";
					case Kind.DateTime: return "tsql.to_datetime(" + Txt(sql, from) + ")";
					case Kind.Date: return "tsql.to_datetime(" + Txt(sql, from) + ")::date";
				}
				return sql;
			}
			if (to.IsNumeric && from.IsNumeric) return sql;
			if (to.Kind == Kind.Bit && from.Kind == Kind.Bool) return "tsql.to_bit(" + sql + ")";
			if (to.Kind == Kind.DateTime && from.Kind == Kind.Date) return sql + "::timestamp";
			if (to.Kind == Kind.DateTime && from.IsNumeric) return "(timestamp '1900-01-01' + (" + sql + ") * interval '1 day')";
			return sql;
		}

		/// <summary>Brings two operands of a comparison to one type, the one T-SQL's precedence picks.</summary>
		static void Unify(ref string a, ref TType ta, ref string b, ref TType tb)
		{
			if (ta.Kind == tb.Kind) { if (ta.Lit && tb.Lit) { a = Txt(a, ta); b = Txt(b, tb); } return; }
			if (ta.IsUnknown || tb.IsUnknown) return;
			int rank(TType t)
			{
				switch (t.Kind)
				{
					case Kind.DateTime: case Kind.Date: return 9;
					case Kind.Float: case Kind.Real: return 8;
					case Kind.Decimal: return 7;
					case Kind.BigInt: return 6;
					case Kind.Int: return 5;
					case Kind.Bit: return 4;
					case Kind.Guid: return 3;
					case Kind.String: return 2;
					default: return 1;
				}
			}
			if (ta.IsNumeric && tb.IsNumeric) return;
			if (rank(ta) >= rank(tb)) { b = Convert(b, tb, ta); tb = ta; }
			else { a = Convert(a, ta, tb); ta = tb; }
		}

		// ---------------------------------------------------------------- scalar expressions

		public string Expr(ScalarExpression e, out TType t)
		{
			var s = ExprCore(e, out t);
			if (e is PrimaryExpression pe && pe.Collation != null) s = "(" + ToText(s, t) + " COLLATE " + Collation(pe.Collation.Value) + ")";
			return s;
		}

		/// <summary>A SQL Server collation name as one of the ICU collations of the bootstrap.</summary>
		public static string Collation(string name)
		{
			var n = name.ToUpperInvariant();
			if (n.Contains("_CI_AI")) return "tsql.ci_ai";
			if (n.Contains("_CI_AS") || n.Contains("_CI_")) return "tsql.ci_as";
			if (n.Contains("BIN")) return "\"C\"";
			return "tsql.cs_as";
		}

		/// <summary>
		/// A datetime now as SQL Server makes it: on the 1/300-second grid, and in the microseconds that a parameter
		/// of that value comes back as, so that a row read and compared again (optimistic updates) finds itself.
		/// </summary>
		static string DateTimeNow(string ts) =>
			"(date_trunc('day', " + ts + ") + floor(round(round(extract(epoch FROM " + ts + " - date_trunc('day', " + ts + ")) * 300) * 100000 / 3.0) / 10) * interval '1 microsecond')";

		/// <summary>
		/// How text compares where a LIKE or REPLACE reads it: "cs" (case- and accent-sensitive), "ai" (case- and
		/// accent-insensitive) or "ci" (case-insensitive, accent-sensitive: the database's default), from an explicit
		/// COLLATE or the column's collation.
		/// </summary>
		static string CompareClass(ScalarExpression e, TType t)
		{
			var coll = e is PrimaryExpression pe && pe.Collation != null ? Collation(pe.Collation.Value) : t.Coll == null ? "" : "tsql." + t.Coll;
			if (coll == "tsql.ci_ai") return "ai";
			if (coll == "tsql.cs_as" || coll == "tsql.C" || coll == "\"C\"") return "cs";
			return "ci";
		}

		/// <summary>Text in the form that compares under the class (nondeterministic collations allow no LIKE or substring search).</summary>
		static string Folded(string sql, string cls)
		{
			if (cls == "cs") return "((" + sql + ") COLLATE \"default\")";
			if (cls == "ai") return "tsql.ai(" + sql + ")";
			return "upper((" + sql + ") COLLATE \"default\")";
		}

		string ExprCore(ScalarExpression e, out TType t)
		{
			switch (e)
			{
				case null: t = TType.Null; return "NULL";
				case ColumnReferenceExpression c: return Column(c, out t);
				case IntegerLiteral i:
					{
						if (long.TryParse(i.Value, out var v) && (v > int.MaxValue || v < int.MinValue)) { t = TType.BigInt; return i.Value; }
						t = TType.Int; return i.Value;
					}
				case NumericLiteral n: t = new TType(Kind.Decimal) { Precision = 38, Scale = (byte)(n.Value.Contains('.') ? n.Value.Length - n.Value.IndexOf('.') - 1 : 0) }; return n.Value;
				case RealLiteral r: t = TType.Float; return "(" + r.Value + ")::float8";
				case MoneyLiteral m: t = new TType(Kind.Decimal) { Precision = 19, Scale = 4 }; return m.Value.TrimStart('$');
				case StringLiteral s: t = new TType(Kind.String) { Lit = true }; return Lit(s.Value);
				case NullLiteral _: t = TType.Null; return "NULL";
				case BinaryLiteral b: t = TType.Binary; return "'\\x" + b.Value.Substring(2) + "'::bytea";
				case DefaultLiteral _: t = TType.Unknown; return "DEFAULT";
				case VariableReference v: return vars.Ref(v.Name, out t);
				case GlobalVariableExpression g: return vars.Ref(g.Name, out t);
				case ParenthesisExpression p: { var s = Expr(p.Expression, out t); return "(" + s + ")"; }
				case UnaryExpression u:
					{
						var s = Expr(u.Expression, out t);
						if (t.Kind == Kind.String) { s = Convert(s, t, TType.Decimal); t = TType.Decimal; }
						switch (u.UnaryExpressionType)
						{
							case UnaryExpressionType.Negative: return "(-" + s + ")";
							case UnaryExpressionType.Positive: return s;
							default: return "(~" + s + ")";
						}
					}
				case BinaryExpression b: return Binary(b, out t);
				case FunctionCall f: return Function(f, out t);
				case CastCall cc: return Cast(cc.Parameter, cc.DataType, null, false, out t);
				case ConvertCall cv: return Cast(cv.Parameter, cv.DataType, cv.Style, false, out t);
				case TryCastCall tc: return Cast(tc.Parameter, tc.DataType, null, true, out t);
				case TryConvertCall tv: return Cast(tv.Parameter, tv.DataType, tv.Style, true, out t);
				case SearchedCaseExpression sc:
					{
						var parts = new List<(string, string, TType)>();
						foreach (var w in sc.WhenClauses) { var r = Expr(w.ThenExpression, out var tt); parts.Add((Pred(w.WhenExpression), r, tt)); }
						string els = null; TType te = TType.Null;
						if (sc.ElseExpression != null) els = Expr(sc.ElseExpression, out te);
						return CaseOf(parts, els, te, null, out t);
					}
				case SimpleCaseExpression sc:
					{
						var input = Expr(sc.InputExpression, out var ti);
						var parts = new List<(string, string, TType)>();
						foreach (var w in sc.WhenClauses)
						{
							var wv = Expr(w.WhenExpression, out var tw);
							string a = input, b = wv; TType ta = ti;
							Unify(ref a, ref ta, ref b, ref tw);
							var r = Expr(w.ThenExpression, out var tt);
							parts.Add((a + " = " + b, r, tt));
						}
						string els = null; TType te = TType.Null;
						if (sc.ElseExpression != null) els = Expr(sc.ElseExpression, out te);
						return CaseOf(parts, els, te, null, out t);
					}
				case CoalesceExpression co:
					{
						var items = co.Expressions.Select(x => (Expr(x, out var tx), tx)).ToList();
						var target = items.Select(i => i.Item2).FirstOrDefault(x => !x.IsUnknown && !x.Lit) ?? items[0].Item2;
						t = target;
						return "COALESCE(" + string.Join(", ", items.Select(i => Convert(Txt(i.Item1, i.Item2.Kind == target.Kind ? i.Item2 : TType.Unknown), i.Item2, target))) + ")";
					}
				case NullIfExpression ni:
					{
						var a = Expr(ni.FirstExpression, out var ta); var b = Expr(ni.SecondExpression, out var tb);
						Unify(ref a, ref ta, ref b, ref tb);
						t = ta; return "NULLIF(" + a + ", " + b + ")";
					}
				case IIfCall ii:
					{
						var a = Expr(ii.ThenExpression, out var ta); var b = Expr(ii.ElseExpression, out var tb);
						return CaseOf(new List<(string, string, TType)> { (Pred(ii.Predicate), a, ta) }, b, tb, null, out t);
					}
				case ScalarSubquery sq:
					{
						var sql = QueryExpr(sq.QueryExpression, out var cols, false);
						t = cols.Count > 0 ? cols[0].Type : TType.Unknown;
						return "(" + sql + ")";
					}
				case ParameterlessCall pc:
					switch (pc.ParameterlessCallType)
					{
						case ParameterlessCallType.CurrentTimestamp: t = TType.DateTime; return DateTimeNow("statement_timestamp()::timestamp");
						// Every other parameterless call, such as CURRENT_USER, SESSION_USER,
						// SYSTEM_USER or USER, gives the fixed text 'dbo' in this stub. SQL Server
						// returns the actual database user or login name of the session.
						default: t = TType.String; return "'dbo'";
					}
				case LeftFunctionCall lf:
					{
						var a = Expr(lf.Parameters[0], out var ta); var n = Expr(lf.Parameters[1], out _);
						t = TType.String; return "left(" + ToText(a, ta) + ", " + n + ")";
					}
				case RightFunctionCall rf:
					{
						var a = Expr(rf.Parameters[0], out var ta); var n = Expr(rf.Parameters[1], out _);
						t = TType.String; return "right(" + ToText(a, ta) + ", " + n + ")";
					}
				case IdentifierLiteral il: t = TType.String; return Lit(il.Value);
				case OdbcLiteral ol: t = TType.DateTime; return Lit(ol.Value) + "::timestamp";
			}
			throw new TranslateException(102, "Unsupported expression: " + e.GetType().Name);
		}

		string CaseOf(List<(string when, string then, TType type)> parts, string els, TType elsType, string dummy, out TType t)
		{
			var all = parts.Select(p => p.type).Concat(new[] { elsType }).ToList();
			TType target = all.FirstOrDefault(x => !x.IsUnknown && !x.Lit) ?? all.FirstOrDefault(x => !x.IsUnknown) ?? TType.Unknown;
			if (target.Lit) target = TType.String;
			// T-SQL picks the branch type of highest precedence.
			foreach (var x in all)
				if (!x.IsUnknown && !x.Lit && x.Kind != target.Kind)
				{
					if (x.IsNumeric && target.IsNumeric) target = Arith(target, x);
					else if (target.Kind == Kind.String) target = x;
				}
			t = target;
			var sb = new StringBuilder("CASE");
			foreach (var p in parts) sb.Append(" WHEN ").Append(p.when).Append(" THEN ").Append(Conv(p.then, p.type, target));
			if (els != null) sb.Append(" ELSE ").Append(Conv(els, elsType, target));
			sb.Append(" END");
			return sb.ToString();
		}

		static string Conv(string sql, TType from, TType to)
		{
			if (from.Kind == Kind.Null) return "NULL";
			if (from.Lit && to.Kind == Kind.String) return Txt(sql, from);
			return Convert(sql, from, to);
		}

		string Binary(BinaryExpression b, out TType t)
		{
			var a = Expr(b.FirstExpression, out var ta);
			var c = Expr(b.SecondExpression, out var tb);
			switch (b.BinaryExpressionType)
			{
				case BinaryExpressionType.Add:
					if ((ta.IsString || ta.IsUnknown || ta.Kind == Kind.Null) && (tb.IsString || tb.IsUnknown || tb.Kind == Kind.Null) && (ta.IsString || tb.IsString))
					{ t = TType.String; return "(" + Txt(a, ta) + " || " + Txt(c, tb) + ")"; }
					if (ta.IsDate && (tb.IsNumeric || tb.IsString)) { t = TType.DateTime; return "(" + a + " + (" + Convert(c, tb, TType.Decimal) + ") * interval '1 day')"; }
					if (tb.IsDate && (ta.IsNumeric || ta.IsString)) { t = TType.DateTime; return "(" + c + " + (" + Convert(a, ta, TType.Decimal) + ") * interval '1 day')"; }
					if (ta.IsString) { a = Convert(a, ta, tb.IsNumeric ? tb : TType.Decimal); ta = tb; }
					if (tb.IsString) { c = Convert(c, tb, ta.IsNumeric ? ta : TType.Decimal); tb = ta; }
					t = Arith(ta, tb);
					return "(" + a + " + " + c + ")";
				case BinaryExpressionType.Subtract:
					if (ta.IsDate && tb.IsDate) { t = TType.DateTime; return "(timestamp '1900-01-01' + (" + a + " - " + c + "))"; }
					if (ta.IsDate) { t = TType.DateTime; return "(" + a + " - (" + Convert(c, tb, TType.Decimal) + ") * interval '1 day')"; }
					goto default;
				case BinaryExpressionType.BitwiseAnd: t = Arith(ta, tb); return "(" + a + " & " + c + ")";
				case BinaryExpressionType.BitwiseOr: t = Arith(ta, tb); return "(" + a + " | " + c + ")";
				case BinaryExpressionType.BitwiseXor: t = Arith(ta, tb); return "(" + a + " # " + c + ")";
				default:
					{
						if (ta.IsString) { a = Convert(a, ta, tb.IsNumeric ? tb : TType.Decimal); ta = tb.IsNumeric ? tb : TType.Decimal; }
						if (tb.IsString) { c = Convert(c, tb, ta.IsNumeric ? ta : TType.Decimal); tb = ta.IsNumeric ? ta : TType.Decimal; }
						t = Arith(ta, tb);
						string op = b.BinaryExpressionType == BinaryExpressionType.Subtract ? "-" : b.BinaryExpressionType == BinaryExpressionType.Multiply ? "*" : b.BinaryExpressionType == BinaryExpressionType.Divide ? "/" : "%";
						if (op == "/" && (t.Kind == Kind.Int || t.Kind == Kind.BigInt)) return "trunc((" + a + ")::numeric / (" + c + "))::" + (t.Kind == Kind.Int ? "int" : "bigint");
						return "(" + a + " " + op + " " + c + ")";
					}
			}
		}

		static string DatePartName(ScalarExpression e)
		{
			if (e is ColumnReferenceExpression c) return c.MultiPartIdentifier.Identifiers.Last().Value.ToLowerInvariant();
			if (e is StringLiteral s) return s.Value.ToLowerInvariant();
			if (e is IdentifierLiteral il) return il.Value.ToLowerInvariant();
			if (e != null && e.FirstTokenIndex >= 0)
				return string.Concat(Enumerable.Range(e.FirstTokenIndex, e.LastTokenIndex - e.FirstTokenIndex + 1).Select(i => e.ScriptTokenStream[i].Text)).Trim().ToLowerInvariant();
			throw new TranslateException(155, "Invalid datepart.");
		}

		string DateArg(ScalarExpression e)
		{
			var s = Expr(e, out var t);
			if (t.Kind == Kind.DateTime) return s;
			if (t.Kind == Kind.Date) return s + "::timestamp";
			if (t.Lit) return "tsql.to_datetime(" + Txt(s, t) + ")";
			return Convert(s, t, TType.DateTime);
		}

		string Function(FunctionCall f, out TType t)
		{
			string name = f.FunctionName.Value;
			string upper = name.ToUpperInvariant();
			if (f.CallTarget is MultiPartIdentifierCallTarget mp)
			{
				var args0 = f.Parameters.Select(p => { var s = Expr(p, out var tp); return Txt(s, tp); });
				t = TType.String;
				return FunctionName(name) + "(" + string.Join(", ", args0) + ")";
			}
			var p = f.Parameters;
			string A(int i, out TType ti) => Expr(p[i], out ti);
			string S(int i) { var s = Expr(p[i], out var ti); return ToText(s, ti); }
			string N(int i) { var s = Expr(p[i], out var ti); return ti.IsString ? Convert(s, ti, TType.Decimal) : s; }
			string over = f.OverClause != null ? " " + Over(f.OverClause) : "";
			string distinct = f.UniqueRowFilter == UniqueRowFilter.Distinct ? "DISTINCT " : "";
			switch (upper)
			{
				case "ISNULL":
					{
						var a = A(0, out var ta); var b = A(1, out var tb);
						if (ta.IsUnknown) { t = tb; return "COALESCE(" + a + ", " + b + ")"; }
						t = ta;
						if (tb.Kind == Kind.Null) return "COALESCE(" + a + ", NULL)";
						if (ta.Lit) { t = TType.String; return "COALESCE(" + Txt(a, ta) + ", " + ToText(b, tb) + ")"; }
						if (tb.Lit && ta.Kind != Kind.Bit && !ta.IsNumeric) return "COALESCE(" + a + ", " + b + ")";
						if (ta.Kind == tb.Kind && ta.Kind != Kind.Decimal) return "COALESCE(" + a + ", " + b + ")";
						var conv = Convert(b, tb, ta);
						return "COALESCE(" + a + ", CAST(" + conv + " AS " + ta.PgName() + "))";
					}
				case "GETDATE": case "CURRENT_TIMESTAMP": t = TType.DateTime; return DateTimeNow("statement_timestamp()::timestamp");
				// The result is cut to milliseconds with timestamp(3), and SYSUTCDATETIME below is
				// cut the same way. SQL Server returns datetime2(7), with 100-nanosecond
				// precision.
				case "SYSDATETIME": t = TType.DateTime; return "statement_timestamp()::timestamp(3)";
				case "GETUTCDATE": t = TType.DateTime; return DateTimeNow("(statement_timestamp() AT TIME ZONE 'UTC')");
				case "SYSUTCDATETIME": t = TType.DateTime; return "(statement_timestamp() AT TIME ZONE 'UTC')::timestamp(3)";
				// NEWSEQUENTIALID gives a random uuid here, just like NEWID. In SQL Server each
				// value it makes is greater than the one it made before on that machine, so values
				// generated one after another are ordered rather than random.
				case "NEWID": case "NEWSEQUENTIALID": t = TType.Guid; return "gen_random_uuid()";
				case "LEN": t = TType.Int; return "tsql.len(" + S(0) + ")";
				case "DATALENGTH": { var a = A(0, out var ta); t = TType.Int; return ta.Kind == Kind.Binary ? "octet_length(" + a + ")" : ta.IsString ? "(length(" + Txt(a, ta) + ") * 2)" : "octet_length((" + a + ")::text)"; }
				case "SUBSTRING": { var a = A(0, out var ta); t = ta.Kind == Kind.Binary ? TType.Binary : TType.String; return "substr(" + (ta.Kind == Kind.Binary ? a : ToText(a, ta)) + ", " + N(1) + ", " + N(2) + ")"; }
				case "UPPER": t = TType.String; return "upper(" + S(0) + ")";
				case "LOWER": t = TType.String; return "lower(" + S(0) + ")";
				case "LTRIM": t = TType.String; return "ltrim(" + S(0) + ")";
				case "RTRIM": t = TType.String; return "rtrim(" + S(0) + ")";
				case "TRIM": t = TType.String; return "btrim(" + S(0) + ")";
				case "REVERSE": t = TType.String; return "reverse(" + S(0) + ")";
				case "REPLACE":
					{
						t = TType.String;
						Expr(p[0], out var t0);
						if (CompareClass(p[0], t0) == "cs") return "replace((" + S(0) + ") COLLATE \"default\", (" + S(1) + ") COLLATE \"default\", " + S(2) + ")";
						return "tsql.replace_ci(" + S(0) + ", " + S(1) + ", " + S(2) + ")";
					}
				case "CHARINDEX": t = TType.Int; return "tsql.charindex(" + S(0) + ", " + S(1) + (p.Count > 2 ? ", " + N(2) : "") + ")";
				case "PATINDEX": t = TType.Int; return "coalesce((SELECT min(i) FROM generate_series(1, greatest(length(" + S(1) + "), 1)) i WHERE tsql.like(substr(" + S(1) + ", i), " + S(0) + ")), 0)";
				case "CONCAT": t = TType.String; return "concat(" + string.Join(", ", Enumerable.Range(0, p.Count).Select(S)) + ")";
				case "SPACE": t = TType.String; return "repeat(' ', " + N(0) + ")";
				case "REPLICATE": t = TType.String; return "repeat(" + S(0) + ", " + N(1) + ")";
				case "STUFF": t = TType.String; return "overlay(" + S(0) + " placing " + S(3) + " from " + N(1) + " for " + N(2) + ")";
				case "STR": t = TType.String; return "tsql.str((" + N(0) + ")::float8" + (p.Count > 1 ? ", " + N(1) : "") + (p.Count > 2 ? ", " + N(2) : "") + ")";
				case "ASCII": case "UNICODE": t = TType.Int; return "ascii(" + S(0) + ")";
				case "CHAR": case "NCHAR": t = TType.String; return "chr(" + N(0) + ")";
				case "ABS": { var a = N(0); Expr(p[0], out t); return "abs(" + a + ")"; }
				case "CEILING": { var a = N(0); Expr(p[0], out t); return "ceiling(" + a + ")"; }
				case "FLOOR": { var a = N(0); Expr(p[0], out t); return "floor(" + a + ")"; }
				case "SIGN": { var a = N(0); Expr(p[0], out t); return "sign(" + a + ")"; }
				case "SQRT": t = TType.Float; return "sqrt((" + N(0) + ")::float8)";
				case "SQUARE": t = TType.Float; return "power((" + N(0) + ")::float8, 2)";
				case "POWER": { var a = N(0); Expr(p[0], out t); return "power(" + a + ", " + N(1) + ")"; }
				case "EXP": t = TType.Float; return "exp((" + N(0) + ")::float8)";
				case "LOG": t = TType.Float; return p.Count > 1 ? "log((" + N(1) + ")::numeric, (" + N(0) + ")::numeric)::float8" : "ln((" + N(0) + ")::float8)";
				case "LOG10": t = TType.Float; return "log((" + N(0) + ")::float8)";
				case "PI": t = TType.Float; return "pi()";
				// Any seed argument is ignored here, so RAND(5) is as random as RAND(). In SQL
				// Server a seeded RAND returns the same value for the same seed.
				case "RAND": t = TType.Float; return "random()";
				case "ROUND":
					{
						var a = A(0, out var ta); if (ta.IsString) { a = Convert(a, ta, TType.Decimal); ta = TType.Decimal; }
						t = ta.Kind == Kind.Bit ? TType.Int : ta;
						string fn = p.Count > 2 ? "trunc" : "round";
						if (p.Count > 2 && p[2] is IntegerLiteral il && il.Value == "0") fn = "round";
						if (ta.Kind == Kind.Float || ta.Kind == Kind.Real) return fn + "((" + a + ")::numeric, " + N(1) + ")::float8";
						if (ta.Kind == Kind.Int || ta.Kind == Kind.Bit || ta.Kind == Kind.BigInt) return fn + "((" + a + ")::numeric, " + N(1) + ")::" + (ta.Kind == Kind.BigInt ? "bigint" : "int");
						return fn + "(" + a + ", " + N(1) + ")";
					}
				case "YEAR": t = TType.Int; return "extract(year FROM " + DateArg(p[0]) + ")::int";
				case "MONTH": t = TType.Int; return "extract(month FROM " + DateArg(p[0]) + ")::int";
				case "DAY": t = TType.Int; return "extract(day FROM " + DateArg(p[0]) + ")::int";
				case "DATEPART": t = TType.Int; return "tsql.datepart(" + Lit(DatePartName(p[0])) + ", " + DateArg(p[1]) + ")";
				case "DATENAME": t = TType.String; return "tsql.datename(" + Lit(DatePartName(p[0])) + ", " + DateArg(p[1]) + ")";
				case "DATEADD": t = TType.DateTime; return "tsql.dateadd(" + Lit(DatePartName(p[0])) + ", " + N(1) + ", " + DateArg(p[2]) + ")";
				case "DATEDIFF": t = TType.Int; return "tsql.datediff(" + Lit(DatePartName(p[0])) + ", " + DateArg(p[1]) + ", " + DateArg(p[2]) + ")";
				case "EOMONTH": t = TType.Date; return "(date_trunc('month', " + DateArg(p[0]) + ") + interval '1 month - 1 day')::date";
				case "ISNUMERIC": t = TType.Int; return "tsql.isnumeric(" + S(0) + ")";
				// Only a leading four-digit, two-digit, two-digit pattern is tested here. So
				// '2020-13-45' gives 1 and 'Jan 1 2020' gives 0. SQL Server returns 1 only when
				// the text converts to a valid date or time, and it accepts many other formats.
				case "ISDATE": t = TType.Int; return "CASE WHEN " + S(0) + " ~ '^\\s*\\d{4}-?\\d{2}-?\\d{2}' THEN 1 ELSE 0 END";
				case "OBJECT_ID": t = TType.Int; return "tsql.object_id(" + S(0) + (p.Count > 1 ? ", " + S(1) : "") + ")";
				case "OBJECT_NAME": t = TType.String; return "tsql.object_name(" + N(0) + ")";
				case "COL_LENGTH": t = TType.Int; return "tsql.col_length(" + S(0) + ", " + S(1) + ")";
				// The argument is ignored and the current database name is always returned. SQL
				// Server's DB_NAME(id) returns the name of the database with that id.
				case "DB_NAME": t = TType.String; return "current_database()::text";
				// The fixed value 5 is returned whatever argument is given. SQL Server returns the
				// real id of the current or named database.
				case "DB_ID": t = TType.Int; return "5";
				// The fixed text 'dbo' is returned and any schema id argument is ignored. SQL
				// Server returns the name of the schema with that id, or the caller's default
				// schema when no id is given.
				case "SCHEMA_NAME": t = TType.String; return "'dbo'";
				// The fixed value 1 is returned for any name. SQL Server returns the id of the
				// named schema; 1 is right only for dbo, or for no argument when dbo is the
				// default schema.
				case "SCHEMA_ID": t = TType.Int; return "1";
				case "SUSER_SNAME": case "SUSER_NAME": case "USER_NAME": case "HOST_NAME": case "APP_NAME": case "SCOPE_IDENTITY": case "IDENT_CURRENT": case "@@ROWCOUNT":
					return vars.Ref(upper + "()", out t);
				case "COUNT": t = TType.Int; return "(count(" + distinct + (p.Count == 0 || p[0] is ColumnReferenceExpression cr && cr.ColumnType == ColumnType.Wildcard ? "*" : Expr(p[0], out _)) + ")" + over + ")::int";
				case "COUNT_BIG": t = TType.BigInt; return "count(" + distinct + (p.Count == 0 || p[0] is ColumnReferenceExpression cr2 && cr2.ColumnType == ColumnType.Wildcard ? "*" : Expr(p[0], out _)) + ")" + over;
				case "SUM":
					{
						var a = A(0, out var ta);
						if (ta.IsString) { a = Convert(a, ta, TType.Decimal); ta = TType.Decimal; }
						if (ta.Kind == Kind.Int || ta.Kind == Kind.Bit) { t = TType.Int; return "(sum(" + distinct + a + ")" + over + ")::int"; }
						if (ta.Kind == Kind.BigInt) { t = TType.BigInt; return "(sum(" + distinct + a + ")" + over + ")::bigint"; }
						t = ta.Kind == Kind.Real ? TType.Float : ta.Kind == Kind.Decimal ? new TType(Kind.Decimal) { Precision = 38, Scale = ta.Scale } : ta;
						return "sum(" + distinct + a + ")" + over;
					}
				case "AVG":
					{
						var a = A(0, out var ta);
						if (ta.Kind == Kind.Int || ta.Kind == Kind.Bit || ta.Kind == Kind.BigInt) { t = ta.Kind == Kind.BigInt ? TType.BigInt : TType.Int; return "trunc(avg(" + distinct + a + ")" + over + ")::" + (t.Kind == Kind.BigInt ? "bigint" : "int"); }
						t = ta.Kind == Kind.Real ? TType.Float : ta.Kind == Kind.Decimal ? TType.Decimal : ta;
						return "avg(" + distinct + a + ")" + over;
					}
				case "MIN": case "MAX":
					{
						var a = A(0, out var ta); t = ta;
						if (ta.Kind == Kind.Guid) throw new TranslateException(8117, $"Operand data type uniqueidentifier is invalid for {upper.ToLowerInvariant()} operator.");
						return upper.ToLowerInvariant() + "(" + distinct + Txt(a, ta) + ")" + over;
					}
				case "STDEV": t = TType.Float; return "stddev_samp(" + N(0) + ")" + over;
				case "STDEVP": t = TType.Float; return "stddev_pop(" + N(0) + ")" + over;
				case "VAR": t = TType.Float; return "var_samp(" + N(0) + ")" + over;
				case "VARP": t = TType.Float; return "var_pop(" + N(0) + ")" + over;
				case "STRING_AGG": t = TType.String; return "string_agg(" + S(0) + ", " + S(1) + ")" + over;
				case "ROW_NUMBER": t = TType.BigInt; return "row_number()" + over;
				case "RANK": t = TType.BigInt; return "rank()" + over;
				case "DENSE_RANK": t = TType.BigInt; return "dense_rank()" + over;
				case "NTILE": t = TType.BigInt; return "ntile(" + N(0) + ")" + over;
				case "QUOTENAME": t = TType.String; return "('[' || replace(" + S(0) + ", ']', ']]') || ']')";
				case "FORMAT":
					{
						var a = A(0, out var ta); t = TType.String;
						if (ta.IsDate) return "to_char(" + a + ", replace(replace(replace(replace(replace(" + S(1) + ", 'yyyy', 'YYYY'), 'dd', 'DD'), 'HH', 'HH24'), 'mm', 'MI'), 'MM', 'MM'))";
						// For non-date values the format string and any culture argument are
						// ignored and the plain text form is returned. SQL Server applies the .NET
						// format pattern, so FORMAT(1234.5, 'N2') gives '1,234.50' there, not
						// '1234.5'.
						return "(" + a + ")::text";
					}
			}
			if (cat.Functions.ContainsKey(name))
			{
				var args0 = f.Parameters.Select(x => { var s = Expr(x, out var tp); return Txt(s, tp); });
				t = TType.String;
				return FunctionName(name) + "(" + string.Join(", ", args0) + ")";
			}
			throw new TranslateException(195, $"'{name}' is not a recognized built-in function name.");
		}

		string Over(OverClause o)
		{
			var parts = new List<string>();
			if (o.Partitions != null && o.Partitions.Count > 0) parts.Add("PARTITION BY " + string.Join(", ", o.Partitions.Select(x => Expr(x, out _))));
			if (o.OrderByClause != null) parts.Add(OrderBy(o.OrderByClause));
			return "OVER (" + string.Join(" ", parts) + ")";
		}

		/// <summary>Type named in a CAST, CONVERT, DECLARE or column definition.</summary>
		public static TType TypeOf(DataTypeReference d)
		{
			if (d is SqlDataTypeReference s)
			{
				int P(int i, int def) => s.Parameters.Count > i ? (s.Parameters[i] is MaxLiteral ? -1 : int.Parse(s.Parameters[i].Value, CultureInfo.InvariantCulture)) : def;
				switch (s.SqlDataTypeOption)
				{
					case SqlDataTypeOption.Bit: return TType.Bit;
					// TINYINT and SMALLINT are read as INT, so CAST(300 AS tinyint) yields 300
					// here. In SQL Server it raises an arithmetic overflow error, because tinyint
					// holds only 0 to 255 and smallint only -32768 to 32767.
					case SqlDataTypeOption.TinyInt: case SqlDataTypeOption.SmallInt: return TType.Int;
					case SqlDataTypeOption.Int: return TType.Int;
					case SqlDataTypeOption.BigInt: return TType.BigInt;
					case SqlDataTypeOption.Real: return TType.Real;
					case SqlDataTypeOption.Float: return P(0, 53) <= 24 ? TType.Real : TType.Float;
					case SqlDataTypeOption.Decimal: case SqlDataTypeOption.Numeric:
						return new TType(Kind.Decimal) { Precision = (byte)P(0, 18), Scale = (byte)P(1, 0) };
					case SqlDataTypeOption.Money: return new TType(Kind.Decimal) { Precision = 19, Scale = 4 };
					case SqlDataTypeOption.SmallMoney: return new TType(Kind.Decimal) { Precision = 10, Scale = 4 };
					// DATETIMEOFFSET, SMALLDATETIME and DATETIME2 all become the plain datetime
					// kind. As a result a datetimeoffset keeps no offset, and smalldatetime is not
					// rounded to the minute, unlike SQL Server.
					case SqlDataTypeOption.DateTime: case SqlDataTypeOption.DateTime2: case SqlDataTypeOption.SmallDateTime: case SqlDataTypeOption.DateTimeOffset: return TType.DateTime;
					case SqlDataTypeOption.Date: return TType.Date;
					case SqlDataTypeOption.Time: return new TType(Kind.Time);
					case SqlDataTypeOption.UniqueIdentifier: return TType.Guid;
					case SqlDataTypeOption.Char: case SqlDataTypeOption.NChar: case SqlDataTypeOption.VarChar: case SqlDataTypeOption.NVarChar:
						{
							// A CHAR, NCHAR, VARCHAR or NVARCHAR with no length gets 30 for the
							// var types and 1 for the fixed ones in every context. SQL Server uses
							// 30 only in CAST and CONVERT. In a DECLARE or column definition the
							// default length is 1, so there DECLARE @s varchar holds one
							// character.
							int len = P(0, s.SqlDataTypeOption == SqlDataTypeOption.VarChar || s.SqlDataTypeOption == SqlDataTypeOption.NVarChar ? 30 : 1);
							if (s.Parameters.Count == 0 && (s.SqlDataTypeOption == SqlDataTypeOption.VarChar || s.SqlDataTypeOption == SqlDataTypeOption.NVarChar)) len = 30;
							return new TType(Kind.String) { Length = len };
						}
					// SQL_VARIANT is read as text. SQL Server keeps the base type of each stored
					// value, so SQL_VARIANT_PROPERTY and comparisons there follow that base type.
					case SqlDataTypeOption.Text: case SqlDataTypeOption.NText: case SqlDataTypeOption.Sql_Variant: return TType.String;
					case SqlDataTypeOption.Binary: case SqlDataTypeOption.VarBinary: case SqlDataTypeOption.Image: case SqlDataTypeOption.Timestamp: case SqlDataTypeOption.Rowversion: return TType.Binary;
				}
				return TType.String;
			}
			if (d is XmlDataTypeReference) return TType.String;
			if (d is UserDataTypeReference u && u.Name.BaseIdentifier.Value.Equals("sysname", StringComparison.OrdinalIgnoreCase)) return new TType(Kind.String) { Length = 128 };
			return TType.String;
		}

		string Cast(ScalarExpression value, DataTypeReference type, ScalarExpression style, bool tryCast, out TType t)
		{
			var s = Expr(value, out var from);
			t = TypeOf(type);
			string st = style != null ? Expr(style, out _) : null;
			string pg = t.PgName();
			if (from.Kind == Kind.Null) return "NULL::" + pg;
			switch (t.Kind)
			{
				case Kind.String:
					{
						string text;
						if (from.Kind == Kind.DateTime || from.Kind == Kind.Date) text = "tsql.datetime_to_string(" + s + (from.Kind == Kind.Date ? "::timestamp" : "") + ", " + (st ?? "0") + ")";
						else text = ToText(s, from);
						return t.Length < 0 ? "(" + text + ")::text" : "(" + text + ")::" + pg;
					}
				case Kind.Int: case Kind.BigInt:
					if (from.IsString) return "tsql.to_int(" + Txt(s, from) + ")" + (t.Kind == Kind.BigInt ? "::bigint" : "");
					if (from.Kind == Kind.Decimal || from.Kind == Kind.Float || from.Kind == Kind.Real) return "trunc(" + s + ")::" + pg;
					return "(" + s + ")::" + pg;
				case Kind.Decimal:
					if (from.IsString) return "tsql.to_numeric(" + Txt(s, from) + ")::" + pg;
					return "(" + s + ")::" + pg;
				case Kind.Real: case Kind.Float:
					if (from.IsString) return "tsql.to_numeric(" + Txt(s, from) + ")::" + pg;
					return "(" + s + ")::" + pg;
				case Kind.Bit:
					if (from.Kind == Kind.Bit) return s;
					return "tsql.to_bit(" + (from.IsString ? Txt(s, from) : from.IsNumeric ? "(" + s + ")::numeric" : s) + ")";
				case Kind.DateTime:
					if (from.IsString) return "tsql.string_to_datetime(" + Txt(s, from) + ", " + (st ?? "0") + ")";
					if (from.IsNumeric) return "(timestamp '1900-01-01' + (" + s + ") * interval '1 day')";
					return "(" + s + ")::timestamp";
				case Kind.Date:
					if (from.IsString) return "tsql.string_to_datetime(" + Txt(s, from) + ", " + (st ?? "0") + ")::date";
					return "(" + s + ")::date";
				case Kind.Guid:
					return "CAST(" + Txt(s, from) + " AS uuid)";
				case Kind.Binary:
					if (from.IsString) return "convert_to(" + Txt(s, from) + ", 'UTF8')";
					return "(" + s + ")::bytea";
			}
			return "CAST(" + s + " AS " + pg + ")";
		}

		// ---------------------------------------------------------------- predicates

		public string Pred(BooleanExpression b)
		{
			switch (b)
			{
				case BooleanParenthesisExpression p: return "(" + Pred(p.Expression) + ")";
				case BooleanBinaryExpression bb:
					return Pred(bb.FirstExpression) + (bb.BinaryExpressionType == BooleanBinaryExpressionType.And ? " AND " : " OR ") + Pred(bb.SecondExpression);
				case BooleanNotExpression n: return "NOT (" + Pred(n.Expression) + ")";
				case BooleanComparisonExpression c:
					{
						var a = Expr(c.FirstExpression, out var ta); var d = Expr(c.SecondExpression, out var td);
						Unify(ref a, ref ta, ref d, ref td);
						string op;
						switch (c.ComparisonType)
						{
							case BooleanComparisonType.Equals: op = "="; break;
							case BooleanComparisonType.NotEqualToBrackets: case BooleanComparisonType.NotEqualToExclamation: op = "<>"; break;
							case BooleanComparisonType.GreaterThan: op = ">"; break;
							case BooleanComparisonType.LessThan: op = "<"; break;
							case BooleanComparisonType.GreaterThanOrEqualTo: case BooleanComparisonType.NotLessThan: op = ">="; break;
							case BooleanComparisonType.LessThanOrEqualTo: case BooleanComparisonType.NotGreaterThan: op = "<="; break;
							default: throw new TranslateException(102, "Unsupported comparison.");
						}
						return a + " " + op + " " + d;
					}
				case BooleanIsNullExpression n: return Txt(Expr(n.Expression, out var nt), nt) + (n.IsNot ? " IS NOT NULL" : " IS NULL");
				case LikePredicate l:
					{
						var a = Expr(l.FirstExpression, out var ta); var p = Expr(l.SecondExpression, out var tp);
						var cls = CompareClass(l.FirstExpression, ta);
						if (cls == "ci" && l.SecondExpression is PrimaryExpression pp && pp.Collation != null) cls = CompareClass(l.SecondExpression, tp);
						a = Folded(ToText(a, ta), cls);
						string not = l.NotDefined ? "NOT " : "";
						if (l.EscapeExpression != null) return a + " " + not + "LIKE " + Folded(Txt(p, tp), cls) + " ESCAPE " + Expr(l.EscapeExpression, out _);
						if (l.SecondExpression is StringLiteral sl && sl.Value.Contains('['))
							return not + "tsql.like(" + a + ", " + Folded(Txt(p, tp), cls) + ")";
						return a + " " + not + "LIKE " + Folded(ToText(p, tp), cls) + " ESCAPE ''";
					}
				case BooleanTernaryExpression t:
					{
						var a = Expr(t.FirstExpression, out var ta); var lo = Expr(t.SecondExpression, out var tl); var hi = Expr(t.ThirdExpression, out var th);
						var a2 = a; var ta2 = ta;
						Unify(ref a, ref ta, ref lo, ref tl);
						Unify(ref a2, ref ta2, ref hi, ref th);
						return a + (t.TernaryExpressionType == BooleanTernaryExpressionType.NotBetween ? " NOT BETWEEN " : " BETWEEN ") + lo + " AND " + hi;
					}
				case InPredicate i:
					{
						var a = Expr(i.Expression, out var ta);
						string not = i.NotDefined ? " NOT IN " : " IN ";
						if (i.Subquery != null) return a + not + "(" + QueryExpr(i.Subquery.QueryExpression, out _, false) + ")";
						var items = new List<string>();
						string left = a;
						foreach (var v in i.Values)
						{
							var x = Expr(v, out var tx); var l2 = a; var tl2 = ta;
							Unify(ref l2, ref tl2, ref x, ref tx);
							left = l2; items.Add(x);
						}
						return left + not + "(" + string.Join(", ", items) + ")";
					}
				case ExistsPredicate e: return "EXISTS (" + QueryExpr(e.Subquery.QueryExpression, out _, false) + ")";
				case SubqueryComparisonPredicate sc:
					{
						var a = Expr(sc.Expression, out _);
						string op = sc.ComparisonType == BooleanComparisonType.Equals ? "=" : sc.ComparisonType == BooleanComparisonType.GreaterThan ? ">" : sc.ComparisonType == BooleanComparisonType.LessThan ? "<" : sc.ComparisonType == BooleanComparisonType.GreaterThanOrEqualTo ? ">=" : sc.ComparisonType == BooleanComparisonType.LessThanOrEqualTo ? "<=" : "<>";
						string q = sc.SubqueryComparisonPredicateType == SubqueryComparisonPredicateType.All ? "ALL" : "ANY";
						return a + " " + op + " " + q + " (" + QueryExpr(sc.Subquery.QueryExpression, out _, false) + ")";
					}
			}
			throw new TranslateException(102, "Unsupported predicate: " + b.GetType().Name);
		}
	}
}
