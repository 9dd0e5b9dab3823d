// SQL Server stand-in: the tables, columns and functions of one PostgreSQL database, found by T-SQL names.
using System;
using System.Collections.Generic;
using Npgsql;

namespace SqlServerStandIn
{
	enum Kind { Unknown, Null, Bit, Int, BigInt, Real, Float, Decimal, DateTime, Date, Time, Guid, String, Binary, Bool }

	/// <summary>A T-SQL type as the translator and the TDS writer see it.</summary>
	sealed class TType
	{
		public Kind Kind;
		public int Length = -1;      // characters or bytes; -1 = max
		public byte Precision = 18, Scale;
		public bool Lit;             // a literal or a string parameter: PostgreSQL infers its type
		public string Coll;          // a column's collation (PostgreSQL name), when not the database's
		public TType(Kind k) { Kind = k; }
		public static readonly TType Unknown = new TType(Kind.Unknown), Null = new TType(Kind.Null), Bit = new TType(Kind.Bit),
			Int = new TType(Kind.Int), BigInt = new TType(Kind.BigInt), Float = new TType(Kind.Float), Real = new TType(Kind.Real),
			DateTime = new TType(Kind.DateTime), Date = new TType(Kind.Date), Guid = new TType(Kind.Guid), String = new TType(Kind.String),
			Binary = new TType(Kind.Binary), Bool = new TType(Kind.Bool), Decimal = new TType(Kind.Decimal) { Precision = 38, Scale = 255 };
		public bool IsString => Kind == Kind.String;
		public bool IsNumeric => Kind == Kind.Bit || Kind == Kind.Int || Kind == Kind.BigInt || Kind == Kind.Real || Kind == Kind.Float || Kind == Kind.Decimal;
		public bool IsDate => Kind == Kind.DateTime || Kind == Kind.Date;
		public bool IsUnknown => Kind == Kind.Unknown || Kind == Kind.Null;

		/// <summary>The PostgreSQL type that stores this T-SQL type.</summary>
		public string PgName()
		{
			switch (Kind)
			{
				case Kind.Bit: return "smallint";
				case Kind.Int: return "integer";
				case Kind.BigInt: return "bigint";
				case Kind.Real: return "real";
				case Kind.Float: return "double precision";
				case Kind.Decimal: return Scale == 255 ? "numeric" : $"numeric({Precision},{Scale})";
				case Kind.DateTime: return "timestamp";
				case Kind.Date: return "date";
				case Kind.Time: return "time";
				case Kind.Guid: return "uuid";
				case Kind.String: return Length < 0 ? "text" : $"varchar({Length})";
				case Kind.Binary: return "bytea";
				case Kind.Bool: return "boolean";
				default: return "text";
			}
		}

		public static TType FromPg(uint oid, int typmod)
		{
			switch (oid)
			{
				case 16: return Bit;
				case 21: return Bit;
				case 23: return Int;
				case 20: return BigInt;
				case 700: return Real;
				case 701: return Float;
				case 1700:
					if (typmod >= 4) return new TType(Kind.Decimal) { Precision = (byte)(((typmod - 4) >> 16) & 0xFFFF), Scale = (byte)((typmod - 4) & 0xFFFF) };
					return Decimal;
				case 1114: case 1184: return DateTime;
				case 1082: return Date;
				case 1083: return new TType(Kind.Time);
				case 2950: return Guid;
				case 1043: case 1042: return typmod > 4 ? new TType(Kind.String) { Length = typmod - 4 } : String;
				case 25: case 19: case 705: case 18: return String;
				case 17: return Binary;
				case 26: return BigInt;
				default: return String;
			}
		}
	}

	sealed class ColumnDef
	{
		public string Name;
		public short AttNum;
		public TType Type;
		public bool NotNull, Identity, Key;
	}

	sealed class TableDef
	{
		public uint Oid;
		public string Schema, Name;
		public bool IsView;
		public List<ColumnDef> Columns = new List<ColumnDef>();
		public readonly Dictionary<string, ColumnDef> ByName = new Dictionary<string, ColumnDef>(StringComparer.OrdinalIgnoreCase);
		public ColumnDef Find(string name) { ByName.TryGetValue(name, out var c); return c; }
		public IEnumerable<ColumnDef> KeyColumns() { foreach (var c in Columns) if (c.Key) yield return c; }
		public string PgName => Quote(Schema) + "." + Quote(Name);
		public static string Quote(string s) => "\"" + Names.Pg(s).Replace("\"", "\"\"") + "\"";
	}

	/// <summary>
	/// PostgreSQL keeps 63 bytes of a name and Greek letters take two: a longer T-SQL name becomes a shorter
	/// one ending in a hash of the whole name, and tsql.names maps it back.
	/// </summary>
	static class Names
	{
		public static readonly System.Collections.Concurrent.ConcurrentDictionary<string, string> Long = new System.Collections.Concurrent.ConcurrentDictionary<string, string>();
		public static string Pg(string name)
		{
			// SQL Server keeps identifiers of up to 128 characters; only the PostgreSQL name is
			// shortened here, and the T-SQL name comes back through tsql.names.
			if (System.Text.Encoding.UTF8.GetByteCount(name) <= 63) return name;
			var hash = Convert.ToHexString(System.Security.Cryptography.MD5.HashData(System.Text.Encoding.UTF8.GetBytes(name))).Substring(0, 8).ToLowerInvariant();
			int n = name.Length;
			while (System.Text.Encoding.UTF8.GetByteCount(name.Substring(0, n)) > 54) n--;
			var pg = name.Substring(0, n) + "~" + hash;
			Long[pg] = name;
			return pg;
		}

		/// <summary>Stores the long names met so far, so that the catalog can show them.</summary>
		public static void Save(NpgsqlConnection conn, NpgsqlTransaction tx)
		{
			foreach (var kv in Long)
				using (var cmd = new NpgsqlCommand("INSERT INTO tsql.names (pg, tsql) VALUES ($1, $2) ON CONFLICT (pg) DO NOTHING", conn, tx))
				{
					cmd.Parameters.Add(new NpgsqlParameter { Value = kv.Key });
					cmd.Parameters.Add(new NpgsqlParameter { Value = kv.Value });
					cmd.ExecuteNonQuery();
				}
		}
	}

	/// <summary>Snapshot of the catalog; reloaded after DDL (Version changes).</summary>
	sealed class Catalog
	{
		public static int Version;
		public int LoadedVersion = -1;
		public readonly Dictionary<string, TableDef> Tables = new Dictionary<string, TableDef>(StringComparer.OrdinalIgnoreCase); // "schema.name"
		public readonly Dictionary<uint, TableDef> ByOid = new Dictionary<uint, TableDef>();
		public readonly Dictionary<string, string> Functions = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
		public Dictionary<string, string> PgToTsql = new Dictionary<string, string>();
		public readonly Dictionary<string, string> ColumnNames = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);

		public static void Changed() { System.Threading.Interlocked.Increment(ref Version); }

		public void Load(NpgsqlConnection conn, NpgsqlTransaction tx)
		{
			Tables.Clear(); ByOid.Clear(); Functions.Clear(); ColumnNames.Clear();
			int version = Version;
			var names = new Dictionary<string, string>();
			using (var cmd = new NpgsqlCommand("SELECT pg, tsql FROM tsql.names", conn, tx))
			using (var r = cmd.ExecuteReader())
				while (r.Read()) names[r.GetString(0)] = r.GetString(1);
			string T(string pg) => names.TryGetValue(pg, out var t) ? t : pg;
			PgToTsql = names;
			using (var cmd = new NpgsqlCommand(@"SELECT c.oid, n.nspname, c.relname, c.relkind, a.attnum, a.attname, a.atttypid, a.atttypmod, a.attnotnull, a.attidentity <> '',
				EXISTS (SELECT 1 FROM pg_index i WHERE i.indrelid = c.oid AND i.indisprimary AND a.attnum = ANY (i.indkey)),
				(SELECT co.collname FROM pg_collation co WHERE co.oid = a.attcollation AND a.attcollation <> 100)
				FROM pg_class c JOIN pg_namespace n ON n.oid = c.relnamespace
				JOIN pg_attribute a ON a.attrelid = c.oid AND a.attnum > 0 AND NOT a.attisdropped
				WHERE n.nspname IN ('dbo', 'sys', 'INFORMATION_SCHEMA') AND c.relkind IN ('r', 'v', 'p', 'm')
				ORDER BY c.oid, a.attnum", conn, tx))
			using (var r = cmd.ExecuteReader())
			{
				TableDef t = null;
				while (r.Read())
				{
					uint oid = (uint)r.GetValue(0);
					if (t == null || t.Oid != oid)
					{
						t = new TableDef { Oid = oid, Schema = r.GetString(1), Name = T(r.GetString(2)), IsView = r.GetChar(3) == 'v' };
						Tables[t.Schema + "." + t.Name] = t;
						ByOid[oid] = t;
					}
					var c = new ColumnDef
					{
						AttNum = r.GetInt16(4), Name = T(r.GetString(5)), Type = TType.FromPg((uint)r.GetValue(6), r.GetInt32(7)),
						NotNull = r.GetBoolean(8), Identity = r.GetBoolean(9), Key = r.GetBoolean(10)
					};
					if (!r.IsDBNull(11)) c.Type = new TType(c.Type.Kind) { Length = c.Type.Length, Precision = c.Type.Precision, Scale = c.Type.Scale, Coll = r.GetString(11) };
					t.Columns.Add(c);
					t.ByName[c.Name] = c;
					if (t.Schema == "dbo" && !ColumnNames.ContainsKey(c.Name)) ColumnNames[c.Name] = c.Name;
				}
			}
			using (var cmd = new NpgsqlCommand("SELECT p.proname FROM pg_proc p JOIN pg_namespace n ON n.oid = p.pronamespace WHERE n.nspname = 'dbo'", conn, tx))
			using (var r = cmd.ExecuteReader())
				while (r.Read()) Functions[r.GetString(0)] = r.GetString(0);
			LoadedVersion = version;
		}

		/// <summary>Finds a table or view by its T-SQL name (schema may be null); dbo first, then sys.</summary>
		public TableDef Find(string schema, string name)
		{
			if (name == null) return null;
			TableDef t;
			if (schema == null || schema.Equals("dbo", StringComparison.OrdinalIgnoreCase))
			{
				if (Tables.TryGetValue("dbo." + name, out t)) return t;
				if (Tables.TryGetValue("sys." + name, out t)) return t;
				return null;
			}
			if (schema.Equals("sys", StringComparison.OrdinalIgnoreCase)) return Tables.TryGetValue("sys." + name, out t) ? t : null;
			if (schema.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase)) return Tables.TryGetValue("INFORMATION_SCHEMA." + name, out t) ? t : null;
			// A schema other than dbo, sys or INFORMATION_SCHEMA gives null in this stub, so no
			// table outside those three is ever found, unlike SQL Server, which resolves objects
			// in any schema that exists.
			return null;
		}
	}
}
