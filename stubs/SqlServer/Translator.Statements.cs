// SQL Server stand-in: queries, DML and DDL of T-SQL as PostgreSQL statements.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn
{
	sealed partial class Translator
	{
		readonly Dictionary<string, List<OutColumn>> ctes = new Dictionary<string, List<OutColumn>>(StringComparer.OrdinalIgnoreCase);
		public List<string> SelectVariables;       // SELECT @a = ..., @b = ...: the variables, in column order

		// ---------------------------------------------------------------- queries

		public string QueryExpr(QueryExpression q, out List<OutColumn> cols, bool top)
		{
			switch (q)
			{
				case QuerySpecification qs: return QuerySpec(qs, out cols, top);
				case QueryParenthesisExpression p:
					{
						var inner = QueryExpr(p.QueryExpression, out cols, top);
						var sql = "(" + inner + ")";
						if (p.OrderByClause != null) sql += " " + UnionOrderBy(p.OrderByClause, cols);
						return sql;
					}
				case BinaryQueryExpression b:
					{
						var left = QueryExpr(b.FirstQueryExpression, out cols, top);
						var right = QueryExpr(b.SecondQueryExpression, out var rcols, false);
						// Branch columns of other types (string against number) take the type of higher precedence.
						string op = b.BinaryQueryExpressionType == BinaryQueryExpressionType.Union ? "UNION" : b.BinaryQueryExpressionType == BinaryQueryExpressionType.Except ? "EXCEPT" : "INTERSECT";
						if (b.All) op += " ALL";
						var sql = Wrap(left, b.FirstQueryExpression) + " " + op + " " + Wrap(right, b.SecondQueryExpression);
						if (b.OrderByClause != null) sql += " " + UnionOrderBy(b.OrderByClause, cols);
						return sql;
					}
			}
			throw new TranslateException(102, "Unsupported query: " + q.GetType().Name);
		}

		static string Wrap(string sql, QueryExpression q)
		{
			if (q is QuerySpecification qs && (qs.TopRowFilter != null || qs.OrderByClause != null)) return "(" + sql + ")";
			return sql;
		}

		string UnionOrderBy(OrderByClause o, List<OutColumn> cols)
		{
			var items = new List<string>();
			foreach (var e in o.OrderByElements)
			{
				string s;
				if (e.Expression is ColumnReferenceExpression c)
				{
					var name = c.MultiPartIdentifier.Identifiers.Last().Value;
					var col = cols.FirstOrDefault(x => string.Equals(x.TsqlName, name, StringComparison.OrdinalIgnoreCase))
						?? cols.FirstOrDefault(x => string.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase));
					s = col != null ? Q(col.Name) : Q(name);
				}
				else if (e.Expression is IntegerLiteral il) s = il.Value;
				else s = Expr(e.Expression, out _);
				items.Add(s + (e.SortOrder == SortOrder.Descending ? " DESC" : ""));
			}
			return "ORDER BY " + string.Join(", ", items);
		}

		string OrderBy(OrderByClause o)
		{
			bool saved = OrderByContext;
			OrderByContext = true;
			try
			{
				return "ORDER BY " + string.Join(", ", o.OrderByElements.Select(e =>
				{
					if (e.Expression is IntegerLiteral il) return il.Value + (e.SortOrder == SortOrder.Descending ? " DESC" : "");
					var s = Expr(e.Expression, out var t);
					return Txt(s, t) + (e.SortOrder == SortOrder.Descending ? " DESC" : "");
				}));
			}
			finally { OrderByContext = saved; }
		}

		string QuerySpec(QuerySpecification qs, out List<OutColumn> cols, bool top)
		{
			var saved = scope;
			scope = new Scope { Parent = saved };
			try
			{
				string from = qs.FromClause != null ? string.Join(", ", qs.FromClause.TableReferences.Select(TableRef)) : null;
				cols = new List<OutColumn>();
				var items = new List<string>();
				int n = 0;
				if (top) SelectVariables = null;
				foreach (var el in qs.SelectElements)
				{
					n++;
					switch (el)
					{
						case SelectStarExpression star:
							{
								if (star.Qualifier != null)
								{
									var q = star.Qualifier.Identifiers.Last().Value;
									var src = FindSource(q, out _) ?? throw new TranslateException(4104, $"The multi-part identifier \"{q}\" could not be bound.");
									items.Add(Q(src.PgAlias) + ".*");
									cols.AddRange(src.AllColumns().Select(c => new OutColumn { Name = c.Name, TsqlName = c.TsqlName, Type = c.Type }));
								}
								else
								{
									if (scope.Sources.Count == 0) throw new TranslateException(263, "Must specify table to select from.");
									items.Add("*");
									foreach (var src in scope.Sources) cols.AddRange(src.AllColumns().Select(c => new OutColumn { Name = c.Name, TsqlName = c.TsqlName, Type = c.Type }));
								}
								break;
							}
						case SelectScalarExpression sc:
							{
								var sql = Expr(sc.Expression, out var t);
								sql = Txt(sql, t);
								if (t.Lit) t = new TType(Kind.String) { Length = t.Length };
								string alias = sc.ColumnName?.Value;
								if (alias != null) { items.Add(sql + " AS " + Q(alias)); cols.Add(new OutColumn { Name = alias, TsqlName = alias, Type = t }); }
								else if (sc.Expression is ColumnReferenceExpression cr)
								{
									var written = cr.MultiPartIdentifier.Identifiers.Last().Value;
									var canonical = sql.Substring(sql.LastIndexOf(".\"", StringComparison.Ordinal) + 1).Trim('"');
									if (!sql.EndsWith("\"", StringComparison.Ordinal)) canonical = written;
									if (canonical != written) { items.Add(sql + " AS " + Q(written)); canonical = written; }
									else items.Add(sql);
									cols.Add(new OutColumn { Name = canonical, TsqlName = written, Type = t });
								}
								else if (top) { var a = "__col" + n; items.Add(sql + " AS " + Q(a)); cols.Add(new OutColumn { Name = a, TsqlName = "", Type = t }); }
								else { var a = "__col" + n; items.Add(sql + " AS " + Q(a)); cols.Add(new OutColumn { Name = a, TsqlName = "", Type = t }); }
								break;
							}
						case SelectSetVariable sv:
							{
								var sql = Expr(sv.Expression, out var t);
								var a = "__var" + n;
								items.Add(Txt(sql, t) + " AS " + Q(a));
								cols.Add(new OutColumn { Name = a, TsqlName = sv.Variable.Name, Type = t });
								if (top) (SelectVariables ??= new List<string>()).Add(sv.Variable.Name);
								break;
							}
					}
				}
				if (top && Browse && qs.FromClause != null && scope.Sources.Count == 1 && scope.Sources[0].Table != null && qs.GroupByClause == null && qs.UniqueRowFilter != UniqueRowFilter.Distinct)
				{
					var src = scope.Sources[0];
					foreach (var k in src.Table.KeyColumns())
						if (!cols.Any(c => string.Equals(c.Name, k.Name, StringComparison.OrdinalIgnoreCase)))
						{
							items.Add(Q(src.PgAlias) + "." + Q(k.Name) + " AS " + Q("__hidden_" + k.Name));
							cols.Add(new OutColumn { Name = "__hidden_" + k.Name, TsqlName = k.Name, Type = k.Type });
						}
				}
				var sb = new StringBuilder("SELECT ");
				if (qs.UniqueRowFilter == UniqueRowFilter.Distinct) sb.Append("DISTINCT ");
				sb.Append(string.Join(", ", items));
				if (from != null) sb.Append(" FROM ").Append(from);
				if (qs.WhereClause != null) sb.Append(" WHERE ").Append(Pred(qs.WhereClause.SearchCondition));
				if (qs.GroupByClause != null)
					sb.Append(" GROUP BY ").Append(string.Join(", ", qs.GroupByClause.GroupingSpecifications.Select(g =>
						g is ExpressionGroupingSpecification eg ? Txt(Expr(eg.Expression, out var gt), gt) : throw new TranslateException(102, "Unsupported GROUP BY."))));
				if (qs.HavingClause != null) sb.Append(" HAVING ").Append(Pred(qs.HavingClause.SearchCondition));
				if (qs.OrderByClause != null)
				{
					scope.SelectAliases = cols;
					sb.Append(" ").Append(OrderBy(qs.OrderByClause));
				}
				if (qs.TopRowFilter != null)
				{
					var n2 = Expr(qs.TopRowFilter.Expression, out _);
					if (qs.TopRowFilter.WithTies) sb.Append(" FETCH FIRST (").Append(n2).Append(") ROWS WITH TIES");
					else sb.Append(" LIMIT ").Append(n2);
				}
				if (qs.OffsetClause != null)
					sb.Append(" OFFSET ").Append(Expr(qs.OffsetClause.OffsetExpression, out _)).Append(" LIMIT ").Append(Expr(qs.OffsetClause.FetchExpression, out _));
				return sb.ToString();
			}
			finally { scope = saved; }
		}

		string TableRef(TableReference r)
		{
			switch (r)
			{
				case NamedTableReference nt:
					{
						string name = nt.SchemaObject.BaseIdentifier.Value;
						string alias = nt.Alias?.Value;
						if (nt.SchemaObject.SchemaIdentifier == null && ctes.TryGetValue(name, out var cteCols))
						{
							scope.Sources.Add(new Source { Alias = alias ?? name, PgAlias = alias ?? name, Derived = cteCols, Explicit = alias != null });
							return Q(name) + " AS " + Q(alias ?? name);
						}
						if (TriggerTable != null && nt.SchemaObject.SchemaIdentifier == null &&
							(name.Equals("inserted", StringComparison.OrdinalIgnoreCase) || name.Equals("deleted", StringComparison.OrdinalIgnoreCase)))
						{
							scope.Sources.Add(new Source { Alias = alias ?? name, PgAlias = alias ?? name, Table = TriggerTable, Explicit = true });
							return name.ToLowerInvariant() + " AS " + Q(alias ?? name);
						}
						var t = FindTable(nt.SchemaObject);
						var src = new Source { Alias = alias ?? t.Name, PgAlias = alias ?? t.Name, Table = t, Explicit = alias != null };
						scope.Sources.Add(src);
						return t.PgName + " AS " + Q(src.PgAlias);
					}
				case QueryDerivedTable dt:
					{
						var sql = QueryExpr(dt.QueryExpression, out var cols, false);
						string alias = dt.Alias.Value;
						if (dt.Columns != null && dt.Columns.Count > 0)
						{
							for (int i = 0; i < dt.Columns.Count && i < cols.Count; i++) cols[i] = new OutColumn { Name = dt.Columns[i].Value, TsqlName = dt.Columns[i].Value, Type = cols[i].Type };
							scope.Sources.Add(new Source { Alias = alias, PgAlias = alias, Derived = cols, Explicit = true });
							return "(" + sql + ") AS " + Q(alias) + " (" + string.Join(", ", dt.Columns.Select(c => Q(c.Value))) + ")";
						}
						scope.Sources.Add(new Source { Alias = alias, PgAlias = alias, Derived = cols, Explicit = true });
						return "(" + sql + ") AS " + Q(alias);
					}
				case QualifiedJoin j:
					{
						var left = TableRef(j.FirstTableReference);
						var right = TableRef(j.SecondTableReference);
						string type = j.QualifiedJoinType == QualifiedJoinType.Inner ? "INNER JOIN" : j.QualifiedJoinType == QualifiedJoinType.LeftOuter ? "LEFT OUTER JOIN" : j.QualifiedJoinType == QualifiedJoinType.RightOuter ? "RIGHT OUTER JOIN" : "FULL OUTER JOIN";
						if (j.SecondTableReference is QualifiedJoin) right = "(" + right + ")";
						return left + " " + type + " " + right + " ON " + Pred(j.SearchCondition);
					}
				case UnqualifiedJoin u:
					{
						var left = TableRef(u.FirstTableReference);
						var right = TableRef(u.SecondTableReference);
						switch (u.UnqualifiedJoinType)
						{
							case UnqualifiedJoinType.CrossJoin: return left + " CROSS JOIN " + right;
							case UnqualifiedJoinType.CrossApply: return left + " CROSS JOIN LATERAL " + right;
							default: return left + " LEFT JOIN LATERAL " + right + " ON true";
						}
					}
				case JoinParenthesisTableReference jp: return "(" + TableRef(jp.Join) + ")";
			}
			throw new TranslateException(102, "Unsupported table reference: " + r.GetType().Name);
		}

		// ---------------------------------------------------------------- statements

		public string Select(SelectStatement s)
		{
			string with = Ctes(s.WithCtesAndXmlNamespaces);
			var saved = scope;
			scope = null;
			try
			{
				var sql = with + QueryExpr(s.QueryExpression, out var cols, true);
				LastColumns = cols;
				if (s.Into != null)
				{
					ChangesSchema = true;
					if (cat.Find(s.Into.SchemaIdentifier?.Value, s.Into.BaseIdentifier.Value) != null)
						throw new TranslateException(2714, $"There is already an object named '{s.Into.BaseIdentifier.Value}' in the database.");
					LastColumns = null;
					// The table is always made in schema dbo, whatever schema the INTO names,
					// unlike SQL Server, which creates it in that schema.
					return "CREATE TABLE dbo." + Q(s.Into.BaseIdentifier.Value) + " AS " + sql;
				}
				return sql;
			}
			finally { scope = saved; }
		}

		string Ctes(WithCtesAndXmlNamespaces w)
		{
			if (w == null || w.CommonTableExpressions.Count == 0) return "";
			var parts = new List<string>();
			foreach (var c in w.CommonTableExpressions)
			{
				var sql = QueryExpr(c.QueryExpression, out var cols, false);
				if (c.Columns.Count > 0)
					for (int i = 0; i < c.Columns.Count && i < cols.Count; i++) cols[i] = new OutColumn { Name = c.Columns[i].Value, TsqlName = c.Columns[i].Value, Type = cols[i].Type };
				ctes[c.ExpressionName.Value] = cols;
				parts.Add(Q(c.ExpressionName.Value) + (c.Columns.Count > 0 ? " (" + string.Join(", ", c.Columns.Select(x => Q(x.Value))) + ")" : "") + " AS (" + sql + ")");
			}
			return "WITH " + string.Join(", ", parts) + " ";
		}

		static SchemaObjectName TargetName(TableReference target)
		{
			if (target is NamedTableReference nt) return nt.SchemaObject;
			throw new TranslateException(102, "Unsupported DML target.");
		}

		/// <summary>Value for a column of a given type, converted as T-SQL's assignment does.</summary>
		string Assign(ScalarExpression e, TType target)
		{
			var s = Expr(e, out var t);
			if (t.Kind == Kind.Null || target == null) return Txt(s, t.Lit && target == null ? t : TType.Unknown);
			if (t.Lit && e is StringLiteral sl)
			{
				if (target.Kind == Kind.Bit) return "tsql.to_bit(" + s + ")";
				if (target.Kind == Kind.DateTime || target.Kind == Kind.Date) return "tsql.string_to_datetime(" + s + ", 0)" + (target.Kind == Kind.Date ? "::date" : "");
				if ((target.Kind == Kind.Int || target.Kind == Kind.BigInt || target.Kind == Kind.Decimal || target.Kind == Kind.Float || target.Kind == Kind.Real) && sl.Value.Trim() == "")
					return "0";
				return s;
			}
			if (t.Lit) return s;
			if (t.Kind == target.Kind || t.IsUnknown) return s;
			if (target.Kind == Kind.String) return ToText(s, t);
			if (t.Kind == Kind.String) return Convert(s, t, target);
			if (target.Kind == Kind.Bit && (t.Kind == Kind.Int || t.Kind == Kind.BigInt || t.Kind == Kind.Decimal || t.Kind == Kind.Float || t.Kind == Kind.Real))
				return "tsql.to_bit((" + s + ")::numeric)";
			return Convert(s, t, target);
		}

		public string Insert(InsertStatement st)
		{
			var ins = st.InsertSpecification;
			string with = Ctes(st.WithCtesAndXmlNamespaces);
			var t = FindTable(TargetName(ins.Target));
			if (t.IsView) { }
			if (t.Columns.Any(c => c.Identity)) IdentityTarget = t;
			var columns = ins.Columns != null && ins.Columns.Count > 0
				? ins.Columns.Select(c =>
				{
					var n = c.MultiPartIdentifier.Identifiers.Last().Value;
					return t.Find(n) ?? throw new TranslateException(207, $"Invalid column name '{n}'.");
				}).ToList()
				: t.Columns.Where(c => !c.Identity).ToList();
			var saved = scope;
			scope = new Scope();
			try
			{
				var sb = new StringBuilder(with + "INSERT INTO " + t.PgName);
				switch (ins.InsertSource)
				{
					case ValuesInsertSource v when v.IsDefaultValues:
						sb.Append(" DEFAULT VALUES");
						break;
					case ValuesInsertSource v:
						sb.Append(" (").Append(string.Join(", ", columns.Select(c => Q(c.Name)))).Append(") VALUES ");
						sb.Append(string.Join(", ", v.RowValues.Select(rv =>
						{
							if (rv.ColumnValues.Count != columns.Count)
								throw new TranslateException(110, "There are fewer columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.");
							return "(" + string.Join(", ", rv.ColumnValues.Select((x, i) => Assign(x, columns[i].Type))) + ")";
						})));
						break;
					case SelectInsertSource si:
						{
							scope = null;
							var q = QueryExpr(si.Select, out var cols, false);
							if (cols.Count != columns.Count && !cols.Any(c => c.Name == "*"))
								throw new TranslateException(120, "The select list for the INSERT statement contains fewer items than the insert list. The number of SELECT values must match the number of INSERT columns.");
							sb.Append(" (").Append(string.Join(", ", columns.Select(c => Q(c.Name)))).Append(") ");
							bool needs = false;
							var conv = new List<string>();
							for (int i = 0; i < columns.Count && i < cols.Count; i++)
							{
								var target = columns[i].Type; var from = cols[i].Type;
								string x = Q("__s") + "." + Q("__c" + i);
								string c2 = from.Kind == target.Kind || from.IsUnknown || (from.IsNumeric && target.IsNumeric && target.Kind != Kind.Bit) ? x
									: target.Kind == Kind.String ? ToText(x, from) : Convert(x, from.Lit ? new TType(Kind.String) : from, target);
								if (c2 != x) needs = true;
								conv.Add(c2);
							}
							if (needs)
								sb.Append("SELECT ").Append(string.Join(", ", conv)).Append(" FROM (").Append(q).Append(") AS ").Append(Q("__s"))
									.Append(" (").Append(string.Join(", ", Enumerable.Range(0, cols.Count).Select(i => Q("__c" + i)))).Append(")");
							else sb.Append(q);
							break;
						}
					default: throw new TranslateException(102, "Unsupported INSERT source.");
				}
				return sb.ToString();
			}
			finally { scope = saved; }
		}

		/// <summary>The FROM source that an UPDATE or DELETE names as its target, if any.</summary>
		Source TargetSource(SchemaObjectName name)
		{
			var n = name.BaseIdentifier.Value;
			foreach (var s in scope.Sources)
				if (s.Explicit && string.Equals(s.Alias, n, StringComparison.OrdinalIgnoreCase)) return s;
			foreach (var s in scope.Sources)
				if (!s.Explicit && s.Table != null && string.Equals(s.Table.Name, n, StringComparison.OrdinalIgnoreCase)) return s;
			return null;
		}

		public string Update(UpdateStatement st)
		{
			var u = st.UpdateSpecification;
			string with = Ctes(st.WithCtesAndXmlNamespaces);
			var saved = scope;
			scope = new Scope();
			try
			{
				var name = TargetName(u.Target);
				string from = null;
				Source target = null;
				TableDef table;
				string head;
				if (u.FromClause != null)
				{
					from = string.Join(", ", u.FromClause.TableReferences.Select(TableRef));
					target = TargetSource(name);
				}
				if (target != null)
				{
					table = target.Table ?? throw new TranslateException(4421, "Derived table is not updatable.");
					head = "UPDATE " + table.PgName + " AS " + Q("__t");
				}
				else
				{
					table = FindTable(name);
					var src = new Source { Alias = table.Name, PgAlias = table.Name, Table = table };
					scope.Sources.Insert(0, src);
					head = "UPDATE " + table.PgName + " AS " + Q(table.Name);
				}
				var sets = new List<string>();
				foreach (var sc in u.SetClauses)
				{
					if (!(sc is AssignmentSetClause a) || a.Column == null) throw new TranslateException(102, "Unsupported SET clause.");
					var cn = a.Column.MultiPartIdentifier.Identifiers.Last().Value;
					var col = table.Find(cn) ?? throw new TranslateException(207, $"Invalid column name '{cn}'.");
					string value;
					if (a.AssignmentKind == AssignmentKind.Equals) value = Assign(a.NewValue, col.Type);
					else
					{
						var v = Expr(a.NewValue, out var tv);
						string op = a.AssignmentKind == AssignmentKind.AddEquals ? (col.Type.IsString ? "||" : "+") : a.AssignmentKind == AssignmentKind.SubtractEquals ? "-" : a.AssignmentKind == AssignmentKind.MultiplyEquals ? "*" : "/";
						value = Q(col.Name) + " " + op + " " + Txt(v, tv);
					}
					sets.Add(Q(col.Name) + " = " + value);
				}
				var sb = new StringBuilder(with + head + " SET " + string.Join(", ", sets));
				var where = new List<string>();
				if (target != null) where.Add(Q("__t") + ".ctid = " + Q(target.PgAlias) + ".ctid");
				if (u.WhereClause != null) where.Add("(" + Pred(u.WhereClause.SearchCondition) + ")");
				if (from != null) sb.Append(" FROM ").Append(from);
				if (where.Count > 0) sb.Append(" WHERE ").Append(string.Join(" AND ", where));
				return sb.ToString();
			}
			finally { scope = saved; }
		}

		public string Delete(DeleteStatement st)
		{
			var d = st.DeleteSpecification;
			string with = Ctes(st.WithCtesAndXmlNamespaces);
			var saved = scope;
			scope = new Scope();
			try
			{
				var name = TargetName(d.Target);
				string from = null;
				Source target = null;
				string head;
				if (d.FromClause != null)
				{
					from = string.Join(", ", d.FromClause.TableReferences.Select(TableRef));
					target = TargetSource(name);
				}
				if (target != null)
				{
					var table = target.Table ?? throw new TranslateException(4421, "Derived table is not updatable.");
					head = "DELETE FROM " + table.PgName + " AS " + Q("__t");
				}
				else
				{
					var table = FindTable(name);
					scope.Sources.Insert(0, new Source { Alias = table.Name, PgAlias = table.Name, Table = table });
					head = "DELETE FROM " + table.PgName + " AS " + Q(table.Name);
				}
				var sb = new StringBuilder(with + head);
				var where = new List<string>();
				if (target != null) where.Add(Q("__t") + ".ctid = " + Q(target.PgAlias) + ".ctid");
				if (d.WhereClause != null) where.Add("(" + Pred(d.WhereClause.SearchCondition) + ")");
				if (from != null) sb.Append(" USING ").Append(from);
				if (where.Count > 0) sb.Append(" WHERE ").Append(string.Join(" AND ", where));
				return sb.ToString();
			}
			finally { scope = saved; }
		}

		// ---------------------------------------------------------------- DDL

		string ColumnDefinition(ColumnDefinition c, bool forAlter, List<string> after, string tableName)
		{
			var t = TypeOf(c.DataType);
			var sb = new StringBuilder(Q(c.ColumnIdentifier.Value) + " " + t.PgName());
			// Text compares as the database's default collation would (Greek_CI_AS-like) unless the column names another.
			if (t.IsString) sb.Append(" COLLATE ").Append(c.Collation != null ? Collation(c.Collation.Value) : "tsql.ci_as");
			if (c.IdentityOptions != null)
			{
				var seed = c.IdentityOptions.IdentitySeed != null ? Expr(c.IdentityOptions.IdentitySeed, out _) : "1";
				var inc = c.IdentityOptions.IdentityIncrement != null ? Expr(c.IdentityOptions.IdentityIncrement, out _) : "1";
				// GENERATED BY DEFAULT accepts explicit values in INSERT without SET
				// IDENTITY_INSERT, which SQL Server requires before it takes such values.
				sb.Append($" GENERATED BY DEFAULT AS IDENTITY (START WITH {seed} INCREMENT BY {inc})");
			}
			bool notNull = false;
			foreach (var con in c.Constraints)
			{
				switch (con)
				{
					case NullableConstraintDefinition n: if (!n.Nullable) { sb.Append(" NOT NULL"); notNull = true; } break;
					case UniqueConstraintDefinition u:
						if (con.ConstraintIdentifier != null) sb.Append(" CONSTRAINT ").Append(Q(con.ConstraintIdentifier.Value));
						// A PostgreSQL UNIQUE constraint lets a column hold many NULLs, while a
						// SQL Server UNIQUE constraint allows only one.
						sb.Append(u.IsPrimaryKey ? " PRIMARY KEY" : " UNIQUE");
						break;
					case CheckConstraintDefinition ck: sb.Append(" CHECK (").Append(Pred(ck.CheckCondition)).Append(")"); break;
					case ForeignKeyConstraintDefinition fk:
						sb.Append(" REFERENCES ").Append(TableName(fk.ReferenceTableName));
						if (fk.ReferencedTableColumns.Count > 0) sb.Append(" (").Append(string.Join(", ", fk.ReferencedTableColumns.Select(x => Q(x.Value)))).Append(")");
						break;
				}
			}
			if (c.IdentityOptions != null || c.Constraints.OfType<UniqueConstraintDefinition>().Any(u => u.IsPrimaryKey)) notNull = true;
			if (c.DefaultConstraint != null)
			{
				var def = Assign(c.DefaultConstraint.Expression, t);
				if (forAlter && !notNull && !c.DefaultConstraint.WithValues)
					after.Add("ALTER TABLE " + tableName + " ALTER COLUMN " + Q(c.ColumnIdentifier.Value) + " SET DEFAULT " + def);
				else sb.Append(" DEFAULT ").Append(def);
			}
			return sb.ToString();
		}

		string TableConstraint(ConstraintDefinition con)
		{
			string name = con.ConstraintIdentifier != null ? "CONSTRAINT " + Q(con.ConstraintIdentifier.Value) + " " : "";
			switch (con)
			{
				case UniqueConstraintDefinition u:
					return name + (u.IsPrimaryKey ? "PRIMARY KEY" : "UNIQUE") + " (" + string.Join(", ", u.Columns.Select(x => Q(x.Column.MultiPartIdentifier.Identifiers.Last().Value))) + ")";
				case CheckConstraintDefinition ck: return name + "CHECK (" + Pred(ck.CheckCondition) + ")";
				case ForeignKeyConstraintDefinition fk:
					return name + "FOREIGN KEY (" + string.Join(", ", fk.Columns.Select(x => Q(x.Value))) + ") REFERENCES " + TableName(fk.ReferenceTableName)
						+ (fk.ReferencedTableColumns.Count > 0 ? " (" + string.Join(", ", fk.ReferencedTableColumns.Select(x => Q(x.Value))) + ")" : "");
				case DefaultConstraintDefinition df:
					return null;
			}
			throw new TranslateException(102, "Unsupported constraint.");
		}

		public string CreateTable(CreateTableStatement s)
		{
			ChangesSchema = true;
			var name = s.SchemaObjectName.BaseIdentifier.Value;
			if (cat.Find(s.SchemaObjectName.SchemaIdentifier?.Value, name) != null)
				throw new TranslateException(2714, $"There is already an object named '{name}' in the database.");
			scope = new Scope();
			var parts = new List<string>();
			var after = new List<string>();
			// The table always goes into dbo, even when the statement names another schema, which
			// SQL Server would use.
			string pgName = "dbo." + Q(name);
			foreach (var c in s.Definition.ColumnDefinitions) parts.Add(ColumnDefinition(c, false, after, pgName));
			foreach (var con in s.Definition.TableConstraints) { var x = TableConstraint(con); if (x != null) parts.Add(x); }
			var sql = "CREATE TABLE " + pgName + " (" + string.Join(", ", parts) + ")";
			foreach (var ix in s.Definition.Indexes)
				after.Add("CREATE " + (ix.Unique ? "UNIQUE " : "") + "INDEX " + Q(ix.Name.Value) + " ON " + pgName + " (" + string.Join(", ", ix.Columns.Select(x => Q(x.Column.MultiPartIdentifier.Identifiers.Last().Value))) + ")");
			return string.Join(";\n", new[] { sql }.Concat(after));
		}

		public string AlterTableAdd(AlterTableAddTableElementStatement s)
		{
			ChangesSchema = true;
			var t = FindTable(s.SchemaObjectName);
			scope = new Scope();
			scope.Sources.Add(new Source { Alias = t.Name, PgAlias = t.Name, Table = t });
			var stmts = new List<string>();
			var after = new List<string>();
			var actions = new List<string>();
			foreach (var c in s.Definition.ColumnDefinitions)
			{
				if (t.Find(c.ColumnIdentifier.Value) != null)
					throw new TranslateException(2705, $"Column names in each table must be unique. Column name '{c.ColumnIdentifier.Value}' in table '{t.Name}' is specified more than once.");
				actions.Add("ADD COLUMN " + ColumnDefinition(c, true, after, t.PgName));
			}
			foreach (var con in s.Definition.TableConstraints)
			{
				if (con is DefaultConstraintDefinition df)
				{
					var col = t.Find(df.Column.Value);
					after.Add("ALTER TABLE " + t.PgName + " ALTER COLUMN " + Q(col?.Name ?? df.Column.Value) + " SET DEFAULT " + Assign(df.Expression, col?.Type));
					continue;
				}
				actions.Add("ADD " + TableConstraint(con));
			}
			if (actions.Count > 0) stmts.Add("ALTER TABLE " + t.PgName + " " + string.Join(", ", actions));
			stmts.AddRange(after);
			return string.Join(";\n", stmts);
		}

		public TableDef AlteredTable;

		public string AlterColumn(AlterTableAlterColumnStatement s)
		{
			ChangesSchema = true;
			var t = FindTable(s.SchemaObjectName);
			AlteredTable = t;
			var col = t.Find(s.ColumnIdentifier.Value) ?? throw new TranslateException(4924, $"ALTER TABLE ALTER COLUMN failed because column '{s.ColumnIdentifier.Value}' does not exist in table '{t.Name}'.");
			var stmts = new List<string>();
			if (s.DataType != null)
			{
				var nt = TypeOf(s.DataType);
				string conv = Q(col.Name);
				if (col.Type.Kind != nt.Kind)
					conv = nt.Kind == Kind.String ? ToText(conv, col.Type) : Convert(conv, col.Type, nt);
				stmts.Add("ALTER TABLE " + t.PgName + " ALTER COLUMN " + Q(col.Name) + " TYPE " + nt.PgName()
					+ (nt.IsString ? " COLLATE " + (s.Collation != null ? Collation(s.Collation.Value) : "tsql.ci_as") : "") + " USING " + conv);
			}
			var opt = s.AlterTableAlterColumnOption;
			if (opt == AlterTableAlterColumnOption.NoOptionDefined && s.DataType != null)
			{
				// ALTER COLUMN c type NULL / NOT NULL: the nullability comes with the type.
				var text = string.Join("", Enumerable.Range(s.FirstTokenIndex, s.LastTokenIndex - s.FirstTokenIndex + 1).Select(i => s.ScriptTokenStream[i].Text)).ToUpperInvariant();
				// With neither NULL nor NOT NULL given, nullability stays as it was here, while
				// SQL Server under default settings makes the altered column nullable.
				if (text.TrimEnd().EndsWith("NOT NULL", StringComparison.Ordinal)) stmts.Add("ALTER TABLE " + t.PgName + " ALTER COLUMN " + Q(col.Name) + " SET NOT NULL");
				else if (text.TrimEnd().EndsWith("NULL", StringComparison.Ordinal)) stmts.Add("ALTER TABLE " + t.PgName + " ALTER COLUMN " + Q(col.Name) + " DROP NOT NULL");
			}
			return string.Join(";\n", stmts);
		}

		public string AlterTableDrop(AlterTableDropTableElementStatement s)
		{
			ChangesSchema = true;
			var t = FindTable(s.SchemaObjectName);
			AlteredTable = t;
			var actions = s.AlterTableDropTableElements.Select(e =>
				e.TableElementType == TableElementType.Column
					? "DROP COLUMN " + (e.IsIfExists ? "IF EXISTS " : "") + Q(ColumnOf(t, e.Name.Value))
					: "DROP CONSTRAINT " + (e.IsIfExists ? "IF EXISTS " : "") + Q(e.Name.Value));
			return "ALTER TABLE " + t.PgName + " " + string.Join(", ", actions);
		}

		public string CreateIndex(CreateIndexStatement s)
		{
			ChangesSchema = true;
			var t = FindTable(s.OnName);
			// CLUSTERED is not honoured here, and PostgreSQL needs index names to be unique within
			// the schema, not just per table as in SQL Server.
			var sb = new StringBuilder("CREATE " + (s.Unique ? "UNIQUE " : "") + "INDEX " + Q(s.Name.Value) + " ON " + t.PgName + " (");
			sb.Append(string.Join(", ", s.Columns.Select(c => Q(ColumnOf(t, c.Column.MultiPartIdentifier.Identifiers.Last().Value)) + (c.SortOrder == SortOrder.Descending ? " DESC" : ""))));
			sb.Append(")");
			if (s.IncludeColumns != null && s.IncludeColumns.Count > 0)
				sb.Append(" INCLUDE (").Append(string.Join(", ", s.IncludeColumns.Select(c => Q(ColumnOf(t, c.MultiPartIdentifier.Identifiers.Last().Value))))).Append(")");
			return sb.ToString();
		}

		/// <summary>The view's query, and the T-SQL text kept for re-creation.</summary>
		public string CreateView(ViewStatementBody s)
		{
			ChangesSchema = true;
			scope = null;
			var name = s.SchemaObjectName.BaseIdentifier.Value;
			var sql = Select(s.SelectStatement);
			var cols = s.Columns != null && s.Columns.Count > 0 ? " (" + string.Join(", ", s.Columns.Select(c => Q(c.Value))) + ")" : "";
			if (s.Columns == null || s.Columns.Count == 0)
				foreach (var c in LastColumns)
					if (c.TsqlName == "") throw new TranslateException(4511, $"Create View or Function failed because no column name was specified for column {LastColumns.IndexOf(c) + 1}.");
			// The view always goes into dbo, whatever schema it names, unlike SQL Server.
			return "CREATE VIEW dbo." + Q(name) + cols + " AS " + sql;
		}
	}
}
