// SQL Server stand-in: serves TDS on 127.0.0.1 over a local PostgreSQL, or loads a T-SQL script into a database.
using System;
using System.Collections.Generic;
using System.IO;
using System.Text;
using Npgsql;

namespace SqlServerStandIn
{
	static class Program
	{
		static int Main(string[] args)
		{
			Encoding.RegisterProvider(CodePagesEncodingProvider.Instance);
			int port = 1433;
			string pg = Environment.GetEnvironmentVariable("SQLSERVER_PG") ?? "Host=127.0.0.1;Port=5432;Username=sqlserver;Password=sqlserver";
			string load = null, database = null;
			for (int i = 0; i < args.Length; i++)
			{
				switch (args[i])
				{
					case "--port": port = int.Parse(args[++i]); break;
					case "--pg": pg = args[++i]; break;
					case "--load": load = args[++i]; break;
					case "--database": database = args[++i]; break;
				}
			}
			if (load != null) return Load(pg, database ?? "evteno2", load);
			new TdsServer(pg, port).Run();
			return 0;
		}

		/// <summary>Creates the database when missing and runs the script's batches (split at GO) through the T-SQL engine.</summary>
		static int Load(string pg, string database, string file)
		{
			Database.Ensure(pg, database);
			var sink = new ConsoleSink();
			using (var s = new Session(pg, database) { Sink = sink })
			{
				var text = File.ReadAllText(file);
				var batch = new StringBuilder();
				foreach (var line in text.Split('\n'))
				{
					// Only a line holding GO alone ends a batch here; sqlcmd also takes GO
					// followed by a repeat count, which this loader leaves inside the batch text.
					if (line.Trim().Equals("GO", StringComparison.OrdinalIgnoreCase))
					{
						s.ClearVariables();
						int before = sink.Errors;
						s.ExecuteBatch(batch.ToString());
						if (sink.Errors > before) Console.Error.WriteLine("  in the batch: " + batch.ToString().Trim().Split('\n')[0]);
						batch.Clear();
					}
					else batch.Append(line).Append('\n');
				}
				if (batch.ToString().Trim().Length > 0) { s.ClearVariables(); s.ExecuteBatch(batch.ToString()); }
			}
			return sink.Errors == 0 ? 0 : 1;
		}
	}

	static class Database
	{
		/// <summary>An empty PostgreSQL database with the T-SQL schemas, functions and catalog views.</summary>
		public static void Ensure(string pg, string database)
		{
			var b = new NpgsqlConnectionStringBuilder(pg) { Database = "postgres" };
			using (var conn = new NpgsqlConnection(b.ConnectionString))
			{
				conn.Open();
				using var check = new NpgsqlCommand("SELECT 1 FROM pg_database WHERE datname = @d", conn);
				check.Parameters.AddWithValue("d", database.ToLowerInvariant());
				if (check.ExecuteScalar() == null)
					using (var create = new NpgsqlCommand("CREATE DATABASE " + Translator.Q(database.ToLowerInvariant()) + " TEMPLATE template0 ENCODING 'UTF8' LOCALE_PROVIDER icu ICU_LOCALE 'el-GR' LOCALE 'C.UTF-8'", conn))
						create.ExecuteNonQuery();
			}
			Bootstrap(pg, database);
		}

		public static void Bootstrap(string pg, string database)
		{
			var b = new NpgsqlConnectionStringBuilder(pg) { Database = database.ToLowerInvariant() };
			using var conn = new NpgsqlConnection(b.ConnectionString);
			conn.Open();
			using var stream = typeof(Database).Assembly.GetManifestResourceStream("Bootstrap.sql");
			var sql = new StreamReader(stream).ReadToEnd();
			using var cmd = new NpgsqlCommand(sql, conn);
			cmd.ExecuteNonQuery();
		}
	}

	sealed class ConsoleSink : IResultSink
	{
		public int Errors;
		public void Columns(List<TdsColumn> columns, List<object[]> rows, List<string> tables) { }
		public void Done(int curCmd, long count, bool hasCount, bool error) { }
		public void Error(int number, string message, byte severity) { Errors++; Console.Error.WriteLine($"Msg {number}, Level {severity}: {message}"); }
		public void Info(string message) { Console.WriteLine(message); }
		public void Transaction(byte envType, long descriptor) { }
	}
}
