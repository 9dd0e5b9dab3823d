// SQL Server stand-in: the TDS endpoint (PRELOGIN, LOGIN7, SQL batches, RPC, transaction manager, attention).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Numerics;
using System.Text;
using System.Threading;

namespace SqlServerStandIn
{
	sealed class TdsColumn
	{
		public string Name;
		public TType Type;
		public bool Nullable, Identity, Key, Hidden;
		public byte Updatable;
		public string BaseColumn;
		public int TableNumber;
		public bool Fixed;
	}

	/// <summary>Writes results as TDS tokens.</summary>
	sealed class TdsSink : IResultSink
	{
		readonly TdsWriter w;
		public bool Rpc;
		public bool AnyDone, AnyError;
		long lastDoneStatus = -1;
		public Session Session;
		// Greek_CI_AS: LCID 0x0408, ignore case, kana and width.
		public static readonly byte[] CollationBytes = { 0x08, 0x04, 0xD0, 0x00, 0x00 };

		public TdsSink(TdsWriter writer) { w = writer; }

		public void Columns(List<TdsColumn> cols, List<object[]> rows, List<string> tables)
		{
			w.Byte(0x81);
			w.UShort(cols.Count);
			foreach (var c in cols)
			{
				bool plp = false;
				int flags = (c.Nullable ? 0x01 : 0) | (c.Updatable << 2) | (c.Identity ? 0x10 : 0) | (c.Hidden ? 0x2000 : 0) | (c.Key ? 0x4000 : 0);
				w.Int(0);
				w.UShort(flags);
				// A column that allows no nulls comes with a fixed-length type, as the client expects.
				c.Fixed = !c.Nullable && (c.Type.Kind == Kind.Bit || c.Type.Kind == Kind.Bool || c.Type.Kind == Kind.Int || c.Type.Kind == Kind.BigInt
					|| c.Type.Kind == Kind.Real || c.Type.Kind == Kind.Float || c.Type.Kind == Kind.DateTime);
				if (c.Fixed)
				{
					switch (c.Type.Kind)
					{
						case Kind.Int: w.Byte(TdsType.Int4); break;
						case Kind.BigInt: w.Byte(TdsType.Int8); break;
						case Kind.Real: w.Byte(TdsType.Flt4); break;
						case Kind.Float: w.Byte(TdsType.Flt8); break;
						case Kind.DateTime: w.Byte(TdsType.DateTime); break;
						default: w.Byte(TdsType.Bit); break;
					}
					w.BVarChar(c.Name);
					continue;
				}
				switch (c.Type.Kind)
				{
					case Kind.Bit: case Kind.Bool: w.Byte(TdsType.BitN); w.Byte(1); break;
					case Kind.Int: w.Byte(TdsType.IntN); w.Byte(4); break;
					case Kind.BigInt: w.Byte(TdsType.IntN); w.Byte(8); break;
					case Kind.Real: w.Byte(TdsType.FltN); w.Byte(4); break;
					case Kind.Float: w.Byte(TdsType.FltN); w.Byte(8); break;
					case Kind.Decimal: w.Byte(TdsType.DecimalN); w.Byte(DecimalLength(c.Type.Precision)); w.Byte(c.Type.Precision); w.Byte(c.Type.Scale); break;
					case Kind.DateTime: w.Byte(TdsType.DateTimN); w.Byte(8); break;
					case Kind.Date: w.Byte(TdsType.Date); break;
					case Kind.Guid: w.Byte(TdsType.Guid); w.Byte(16); break;
					case Kind.Binary: w.Byte(TdsType.BigVarBinary); w.UShort(0xFFFF); plp = true; break;
					default:
						w.Byte(TdsType.NVarChar);
						if (c.Type.Length > 0 && c.Type.Length <= 4000) w.UShort(c.Type.Length * 2); else { w.UShort(0xFFFF); plp = true; }
						w.Bytes(CollationBytes);
						break;
				}
				w.BVarChar(c.Name);
			}
			if (tables != null)
			{
				// Every table is listed under the schema dbo here, whereas SQL Server names each
				// table's own schema.
				w.LengthToken(0xA4, x => { foreach (var t in tables) { x.Byte(2); x.USVarChar("dbo"); x.USVarChar(t); } });
				w.LengthToken(0xA5, x =>
				{
					for (int i = 0; i < cols.Count; i++)
					{
						var c = cols[i];
						bool different = c.BaseColumn != null && c.BaseColumn != c.Name;
						int status = (c.TableNumber == 0 ? 0x04 : 0) | (c.Key ? 0x08 : 0) | (c.Hidden ? 0x10 : 0) | (different ? 0x20 : 0);
						x.Byte((byte)(i + 1)); x.Byte((byte)c.TableNumber); x.Byte((byte)status);
						if (different) x.BVarChar(c.BaseColumn);
					}
				});
			}
			foreach (var row in rows)
			{
				w.Byte(0xD1);
				for (int i = 0; i < cols.Count; i++) Value(cols[i], row[i]);
			}
		}

		static byte DecimalLength(byte precision) => (byte)(precision <= 9 ? 5 : precision <= 19 ? 9 : precision <= 28 ? 13 : 17);

		void Value(TdsColumn c, object v)
		{
			if (v is DBNull) v = null;
			if (c.Fixed)
			{
				FixedValue(c, v);
				return;
			}
			switch (c.Type.Kind)
			{
				case Kind.Bit: case Kind.Bool:
					if (v == null) { w.Byte(0); return; }
					w.Byte(1); w.Byte((byte)(v is bool b ? (b ? 1 : 0) : System.Convert.ToInt64(v) != 0 ? 1 : 0)); return;
				case Kind.Int:
					if (v == null) { w.Byte(0); return; }
					w.Byte(4); w.Int(System.Convert.ToInt32(v)); return;
				case Kind.BigInt:
					if (v == null) { w.Byte(0); return; }
					w.Byte(8); w.Long(System.Convert.ToInt64(v)); return;
				case Kind.Real:
					if (v == null) { w.Byte(0); return; }
					w.Byte(4); w.Bytes(BitConverter.GetBytes(System.Convert.ToSingle(v))); return;
				case Kind.Float:
					if (v == null) { w.Byte(0); return; }
					w.Byte(8); w.Bytes(BitConverter.GetBytes(System.Convert.ToDouble(v))); return;
				case Kind.Decimal:
					{
						if (v == null) { w.Byte(0); return; }
						var d = System.Convert.ToDecimal(v, CultureInfo.InvariantCulture);
						int len = DecimalLength(c.Type.Precision);
						w.Byte((byte)len);
						w.Byte((byte)(d < 0 ? 0 : 1));
						var digits = Math.Round(Math.Abs(d), c.Type.Scale, MidpointRounding.AwayFromZero).ToString("F" + c.Type.Scale, CultureInfo.InvariantCulture).Replace(".", "");
						var bytes = BigInteger.Parse(digits, CultureInfo.InvariantCulture).ToByteArray();
						var mag = new byte[len - 1];
						Array.Copy(bytes, mag, Math.Min(bytes.Length, mag.Length));
						w.Bytes(mag);
						return;
					}
				case Kind.DateTime:
					{
						if (v == null) { w.Byte(0); return; }
						var dt = v is DateTimeOffset dto ? dto.DateTime : System.Convert.ToDateTime(v);
						var (days, ticks) = ToSqlDateTime(dt);
						w.Byte(8); w.Int(days); w.UInt(ticks);
						return;
					}
				case Kind.Date:
					{
						if (v == null) { w.Byte(0); return; }
						var dt = v is DateOnly dO ? dO.ToDateTime(TimeOnly.MinValue) : System.Convert.ToDateTime(v);
						int days = (int)(dt.Date - DateTime.MinValue).TotalDays;
						w.Byte(3); w.Byte((byte)days); w.Byte((byte)(days >> 8)); w.Byte((byte)(days >> 16));
						return;
					}
				case Kind.Guid:
					if (v == null) { w.Byte(0); return; }
					w.Byte(16); w.Bytes(((Guid)v).ToByteArray()); return;
				case Kind.Binary:
					{
						if (v == null) { w.Long(-1); return; }
						Plp((byte[])v);
						return;
					}
				default:
					{
						if (v == null) { if (c.Type.Length > 0 && c.Type.Length <= 4000) w.UShort(0xFFFF); else w.Long(-1); return; }
						var s = v is string str ? str : v is DateTime dt ? dt.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
							: v is TimeSpan ts ? ts.ToString() : System.Convert.ToString(v, CultureInfo.InvariantCulture);
						var bytes = Encoding.Unicode.GetBytes(s);
						if (c.Type.Length > 0 && c.Type.Length <= 4000) { w.UShort(bytes.Length); w.Bytes(bytes); }
						else Plp(bytes);
						return;
					}
			}
		}

		/// <summary>Value of a fixed-length column: the variable-length form without its length byte.</summary>
		void FixedValue(TdsColumn c, object v)
		{
			var inner = new TdsWriter();
			var sink = new TdsSink(inner);
			var copy = new TdsColumn { Type = c.Type, Nullable = true };
			sink.Value(copy, v);
			var bytes = inner.ToArray();
			for (int i = 1; i < bytes.Length; i++) w.Byte(bytes[i]);
		}

		void Plp(byte[] b)
		{
			w.Long(b.Length);
			if (b.Length > 0) { w.Int(b.Length); w.Bytes(b); }
			w.Int(0);
		}

		public static (int, uint) ToSqlDateTime(DateTime dt)
		{
			var baseDate = new DateTime(1900, 1, 1);
			int days = (int)Math.Floor((dt.Date - baseDate).TotalDays);
			long ticksOfDay = dt.TimeOfDay.Ticks;
			uint t = (uint)Math.Round(ticksOfDay * 300.0 / TimeSpan.TicksPerSecond, MidpointRounding.AwayFromZero);
			if (t >= 25920000) { days++; t = 0; }
			return (days, t);
		}

		public static DateTime FromSqlDateTime(int days, uint ticks) =>
			new DateTime(1900, 1, 1).AddDays(days).AddTicks((long)Math.Round(ticks * (double)TimeSpan.TicksPerSecond / 300.0));

		public void Done(int curCmd, long count, bool hasCount, bool error)
		{
			AnyDone = true;
			if (error) AnyError = true;
			int status = TdsWriter.DoneMore | (hasCount ? TdsWriter.DoneCount : 0) | (error ? TdsWriter.DoneError : 0) | (Session != null && Session.InTransaction ? TdsWriter.DoneInXact : 0);
			lastDoneStatus = w.Position + 1;
			w.Done(Rpc ? (byte)0xFF : (byte)0xFD, status, curCmd, count);
		}

		public void Error(int number, string message, byte severity)
		{
			AnyError = true;
			w.Message(true, number, 1, severity, message, "localhost", 1);
		}

		public void Info(string message) => w.Message(false, 0, 1, 0, message, "localhost", 1);

		public void Transaction(byte envType, long descriptor)
		{
			var d = BitConverter.GetBytes(descriptor);
			if (envType == 8) w.EnvChangeBytes(8, d, null);
			else w.EnvChangeBytes(envType, null, d);
		}

		/// <summary>Closes the response: the last DONE loses its MORE flag (batches), or DONEPROC follows (RPC).</summary>
		public void Finish()
		{
			if (Rpc)
			{
				// The return status is always 0 here, whereas SQL Server sends the value the
				// procedure returned.
				w.Byte(0x79); w.Int(0);
				w.Done(0xFE, AnyError ? TdsWriter.DoneError : 0, 0, 0);
				return;
			}
			if (!AnyDone) { w.Done(0xFD, 0, 0, 0); return; }
			w.ClearMore(lastDoneStatus);
		}
	}

	sealed class TdsServer
	{
		readonly string pg;
		readonly HashSet<string> bootstrapped = new HashSet<string>();
		readonly int port;
		public TdsServer(string pgConnectionString, int port) { pg = pgConnectionString; this.port = port; }

		public void Run()
		{
			var listener = new TcpListener(IPAddress.Loopback, port);
			listener.Start();
			Console.WriteLine($"SQL Server stand-in listening on 127.0.0.1:{port}");
			while (true)
			{
				var client = listener.AcceptTcpClient();
				var thread = new Thread(() => Serve(client)) { IsBackground = true };
				thread.Start();
			}
		}

		void Serve(TcpClient client)
		{
			Session session = null;
			try
			{
				client.NoDelay = true;
				var stream = client.GetStream();
				var reader = new TdsPacketReader(stream);
				var writer = new TdsWriter();
				while (true)
				{
					int type = reader.ReadMessage(out var payload);
					if (type < 0) break;
					switch (type)
					{
						case 18: PreLogin(writer); writer.Send(stream); break;
						case 16:
							session = Login(payload, writer);
							writer.Send(stream);
							if (session == null) return;
							break;
						case 1: case 3: case 14:
							{
								if (session == null) return;
								if ((reader.LastStatus & 0x18) != 0) session.Reset();
								var sink = new TdsSink(writer) { Rpc = type == 3, Session = session };
								session.Sink = sink;
								try
								{
									if (type == 1) Batch(session, payload);
									else if (type == 3) Rpc(session, payload, sink);
									else TransactionManager(session, payload, sink);
								}
								catch (Exception ex) when (!(ex is IOException))
								{
									sink.Error(50000, ex.Message, 16);
									sink.Done(0, 0, false, true);
								}
								sink.Finish();
								writer.Send(stream);
								break;
							}
						case 6:
							writer.Done(0xFD, TdsWriter.DoneAttn, 0, 0);
							writer.Send(stream);
							break;
						default:
							return;
					}
				}
			}
			catch (IOException) { }
			catch (SocketException) { }
			catch (Exception ex) { Console.Error.WriteLine(ex); }
			finally
			{
				session?.Dispose();
				client.Close();
			}
		}

		static void PreLogin(TdsWriter w)
		{
			// VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS.
			var options = new List<(byte, byte[])>
			{
				(0, new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }),
				(1, new byte[] { 2 }),
				(2, new byte[] { 0 }),
				(3, new byte[0]),
				(4, new byte[] { 0 }),
			};
			int offset = options.Count * 5 + 1;
			foreach (var (t, d) in options)
			{
				w.Byte(t); w.Byte((byte)(offset >> 8)); w.Byte((byte)offset); w.Byte((byte)(d.Length >> 8)); w.Byte((byte)d.Length);
				offset += d.Length;
			}
			w.Byte(0xFF);
			foreach (var (_, d) in options) w.Bytes(d);
		}

		Session Login(byte[] p, TdsWriter w)
		{
			var r = new TdsReader(p);
			int packetSize = BitConverter.ToInt32(p, 8);
			string Field(int at) { int off = p[at] | (p[at + 1] << 8); int len = p[at + 2] | (p[at + 3] << 8); return r.UnicodeAt(off, len); }
			// No password is read or checked, so any login to a database that opens succeeds,
			// whereas SQL Server rejects credentials it cannot verify.
			string host = Field(36), user = Field(40), app = Field(48), database = Field(68);
			if (string.IsNullOrEmpty(database)) database = "master";
			Session s;
			try
			{
				// A database loaded by an older stand-in gets this one's T-SQL functions (once a database a run).
				lock (bootstrapped) if (database != "master" && bootstrapped.Add(database.ToLowerInvariant())) Database.Bootstrap(pg, database);
				s = new Session(pg, database) { UserName = user, HostName = host, AppName = app };
			}
			catch (Exception ex)
			{
				w.Message(true, 4060, 1, 11, $"Cannot open database \"{database}\" requested by the login. The login failed. ({ex.Message})", "localhost", 1);
				w.Done(0xFD, TdsWriter.DoneError, 0, 0);
				return null;
			}
			if (packetSize < 512 || packetSize > 32767) packetSize = 4096;
			w.EnvChange(1, database, "master");
			w.Message(false, 5701, 2, 0, $"Changed database context to '{database}'.", "localhost", 1);
			w.EnvChangeBytes(7, TdsSink.CollationBytes, null);
			w.EnvChange(2, "us_english", "");
			w.LengthToken(0xAD, x =>
			{
				x.Byte(1);
				x.Byte(0x74); x.Byte(0x00); x.Byte(0x00); x.Byte(0x04);
				x.BVarChar("Microsoft SQL Server");
				x.Byte(15); x.Byte(0); x.Byte(0x07); x.Byte(0xD0);
			});
			w.EnvChange(4, packetSize.ToString(CultureInfo.InvariantCulture), "4096");
			w.Done(0xFD, 0, 0, 0);
			w.PacketSize = packetSize;
			return s;
		}

		static void Batch(Session s, byte[] p)
		{
			var r = new TdsReader(p);
			r.AllHeaders();
			var text = r.Unicode(r.Remaining / 2);
			s.ClearVariables();
			s.ExecuteBatch(text);
		}

		static void TransactionManager(Session s, byte[] p, TdsSink sink)
		{
			var r = new TdsReader(p);
			r.AllHeaders();
			int request = r.UShort();
			// Save-transaction requests do nothing here, and the transaction names are read and
			// ignored, so a named rollback undoes the whole transaction, whereas SQL Server keeps
			// savepoints and rolls back to them.
			switch (request)
			{
				case 5: s.BeginTransaction(); break;
				case 7:
					{
						r.BVarChar();
						bool begin = !r.End && (r.Byte() & 1) != 0;
						s.Commit();
						if (begin) s.BeginTransaction();
						break;
					}
				case 8:
					{
						r.BVarChar();
						bool begin = !r.End && (r.Byte() & 1) != 0;
						if (s.InTransaction) s.Rollback();
						if (begin) s.BeginTransaction();
						break;
					}
				case 9: break;
				default: sink.Error(50000, "Distributed transactions are not supported.", 16); break;
			}
			sink.Done(0, 0, false, false);
		}

		static void Rpc(Session s, byte[] p, TdsSink sink)
		{
			var r = new TdsReader(p);
			r.AllHeaders();
			int nameLen = r.UShort();
			string proc;
			if (nameLen == 0xFFFF) { int id = r.UShort(); proc = id == 10 ? "sp_executesql" : id == 13 ? "sp_prepexec" : id == 11 ? "sp_prepare" : id == 12 ? "sp_execute" : "proc" + id; }
			else proc = r.Unicode(nameLen);
			// The RPC option flags are read and ignored here, whereas SQL Server honours them, for
			// example recompile.
			r.UShort();
			var ps = new List<(string name, TType type, object value)>();
			while (!r.End)
			{
				if (p[r.Pos] == 0x80 || p[r.Pos] == 0xFF) break;
				string name = r.BVarChar();
				// The status byte is read and dropped, so output parameters are not marked,
				// whereas SQL Server sends their values back after the call.
				r.Byte();
				var (t, v) = ReadParameter(r);
				ps.Add((name, t, v));
			}
			s.ClearVariables();
			// Only sp_executesql and sp_reset_connection run here. Any other name, including
			// sp_prepare, sp_prepexec and sp_execute, gets error 2812, whereas SQL Server runs
			// them.
			switch (proc.ToLowerInvariant())
			{
				case "sp_executesql":
					{
						var text = ps.Count > 0 ? System.Convert.ToString(ps[0].value) : "";
						// The declaration-list parameter is skipped, and each later parameter
						// keeps the type it was sent with, whereas SQL Server converts each one to
						// the type declared in that list.
						for (int i = 2; i < ps.Count; i++) s.SetParameter(ps[i].name, ps[i].type, ps[i].value);
						// SET options given inside sp_executesql last until it ends, as in SQL Server (SqlClient puts
						// FMTONLY and NO_BROWSETABLE in the text of a parameterized schema query and resets nothing).
						var (noCount, fmtOnly, browse, quoted) = (s.NoCount, s.FmtOnly, s.Browse, s.QuotedIdentifier);
						try { s.ExecuteBatch(text); }
						finally { (s.NoCount, s.FmtOnly, s.Browse, s.QuotedIdentifier) = (noCount, fmtOnly, browse, quoted); }
						break;
					}
				case "sp_reset_connection": s.Reset(); break;
				default:
					sink.Error(2812, $"Could not find stored procedure '{proc}'.", 16);
					sink.Done(0, 0, false, true);
					break;
			}
		}

		static Encoding Ansi()
		{
			try { return Encoding.GetEncoding(1253); } catch { return Encoding.Latin1; }
		}

		/// <summary>TYPE_INFO and value of one RPC parameter.</summary>
		static (TType, object) ReadParameter(TdsReader r)
		{
			byte type = r.Byte();
			switch (type)
			{
				case TdsType.IntN: case TdsType.BitN: case TdsType.FltN: case TdsType.MoneyN: case TdsType.DateTimN: case TdsType.Guid:
					{
						int max = r.Byte();
						int len = r.Byte();
						if (len == 0) return (TypeFor(type, max), null);
						var b = r.Bytes(len);
						return FixedValue(type, b);
					}
				case TdsType.Int1: return (TType.Int, (int)r.Byte());
				case TdsType.Bit: return (TType.Bit, (short)r.Byte());
				case TdsType.Int2: return (TType.Int, (int)BitConverter.ToInt16(r.Bytes(2), 0));
				case TdsType.Int4: return (TType.Int, r.Int());
				case TdsType.Int8: return (TType.BigInt, r.Long());
				case TdsType.Flt4: return (TType.Real, BitConverter.ToSingle(r.Bytes(4), 0));
				case TdsType.Flt8: return (TType.Float, BitConverter.ToDouble(r.Bytes(8), 0));
				case TdsType.DateTime: return FixedValue(TdsType.DateTimN, r.Bytes(8));
				case TdsType.DateTim4: return FixedValue(TdsType.DateTimN, r.Bytes(4));
				case TdsType.Money: return FixedValue(TdsType.MoneyN, r.Bytes(8));
				case TdsType.Money4: return FixedValue(TdsType.MoneyN, r.Bytes(4));
				case TdsType.DecimalN: case TdsType.NumericN:
					{
						r.Byte(); byte precision = r.Byte(); byte scale = r.Byte();
						var t = new TType(Kind.Decimal) { Precision = precision, Scale = scale };
						int len = r.Byte();
						if (len == 0) return (t, null);
						byte sign = r.Byte();
						var mag = r.Bytes(len - 1);
						var bi = new BigInteger(mag, isUnsigned: true, isBigEndian: false);
						var d = (decimal)bi / (decimal)BigInteger.Pow(10, scale);
						return (t, sign == 0 ? -d : d);
					}
				case TdsType.Date:
					{
						int len = r.Byte();
						if (len == 0) return (TType.Date, null);
						var b = r.Bytes(3);
						return (TType.Date, DateTime.MinValue.AddDays(b[0] | (b[1] << 8) | (b[2] << 16)));
					}
				case TdsType.Time: case TdsType.DateTime2: case TdsType.DateTimeOffset:
					{
						byte scale = r.Byte();
						int len = r.Byte();
						if (len == 0) return (type == TdsType.Time ? TType.String : TType.DateTime, null);
						var b = r.Bytes(len);
						int timeLen = scale <= 2 ? 3 : scale <= 4 ? 4 : 5;
						long units = 0;
						for (int i = timeLen - 1; i >= 0; i--) units = (units << 8) | b[i];
						var time = TimeSpan.FromTicks(units * (long)Math.Pow(10, 7 - scale));
						if (type == TdsType.Time) return (TType.String, time.ToString());
						int days = b[timeLen] | (b[timeLen + 1] << 8) | (b[timeLen + 2] << 16);
						return (TType.DateTime, DateTime.MinValue.AddDays(days).Add(time));
					}
				case TdsType.NVarChar: case TdsType.NChar: case TdsType.BigVarChar: case TdsType.BigChar:
					{
						int max = r.UShort();
						// The five collation bytes are skipped, and non-Unicode text is decoded as
						// code page 1253 (or Latin-1 if that code page is unavailable), whereas
						// SQL Server uses the collation the client sent.
						r.Bytes(5);
						bool unicode = type == TdsType.NVarChar || type == TdsType.NChar;
						byte[] data;
						if (max == 0xFFFF) data = r.Plp();
						else { int len = r.UShort(); data = len == 0xFFFF ? null : r.Bytes(len); }
						int length = max == 0xFFFF ? -1 : unicode ? max / 2 : max;
						var t = new TType(Kind.String) { Length = length };
						return (t, data == null ? null : unicode ? Encoding.Unicode.GetString(data) : Ansi().GetString(data));
					}
				case TdsType.BigVarBinary: case TdsType.BigBinary:
					{
						int max = r.UShort();
						byte[] data;
						if (max == 0xFFFF) data = r.Plp();
						else { int len = r.UShort(); data = len == 0xFFFF ? null : r.Bytes(len); }
						return (TType.Binary, data);
					}
				case TdsType.Text: case TdsType.NText: case TdsType.Image:
					{
						r.Int();
						if (type != TdsType.Image) r.Bytes(5);
						int len = r.Int();
						byte[] data = len == -1 ? null : r.Bytes(len);
						if (type == TdsType.Image) return (TType.Binary, data);
						return (TType.String, data == null ? null : type == TdsType.NText ? Encoding.Unicode.GetString(data) : Ansi().GetString(data));
					}
				case TdsType.Xml:
					{
						byte schema = r.Byte();
						if (schema != 0) { r.BVarChar(); r.BVarChar(); r.USVarChar(); }
						var data = r.Plp();
						return (TType.String, data == null ? null : Encoding.Unicode.GetString(data));
					}
			}
			// Types not handled above, such as sql_variant and UDTs, end the request with an error
			// here, whereas SQL Server accepts them as parameters.
			throw new InvalidDataException($"Unsupported parameter type 0x{type:X2}.");
		}

		static TType TypeFor(byte type, int len)
		{
			switch (type)
			{
				case TdsType.IntN: return len == 8 ? TType.BigInt : TType.Int;
				case TdsType.BitN: return TType.Bit;
				case TdsType.FltN: return len == 4 ? TType.Real : TType.Float;
				case TdsType.MoneyN: return new TType(Kind.Decimal) { Precision = 19, Scale = 4 };
				case TdsType.DateTimN: return TType.DateTime;
				default: return TType.Guid;
			}
		}

		static (TType, object) FixedValue(byte type, byte[] b)
		{
			switch (type)
			{
				case TdsType.IntN:
					switch (b.Length)
					{
						case 1: return (TType.Int, (int)b[0]);
						case 2: return (TType.Int, (int)BitConverter.ToInt16(b, 0));
						case 4: return (TType.Int, BitConverter.ToInt32(b, 0));
						default: return (TType.BigInt, BitConverter.ToInt64(b, 0));
					}
				case TdsType.BitN: return (TType.Bit, (short)(b[0] != 0 ? 1 : 0));
				case TdsType.FltN: return b.Length == 4 ? (TType.Real, (object)BitConverter.ToSingle(b, 0)) : (TType.Float, BitConverter.ToDouble(b, 0));
				case TdsType.MoneyN:
					{
						long v = b.Length == 4 ? BitConverter.ToInt32(b, 0) : ((long)BitConverter.ToInt32(b, 0) << 32) | BitConverter.ToUInt32(b, 4);
						return (new TType(Kind.Decimal) { Precision = 19, Scale = 4 }, v / 10000m);
					}
				case TdsType.DateTimN:
					if (b.Length == 4) return (TType.DateTime, new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2)));
					return (TType.DateTime, TdsSink.FromSqlDateTime(BitConverter.ToInt32(b, 0), BitConverter.ToUInt32(b, 4)));
				default: return (TType.Guid, new Guid(b));
			}
		}
	}
}
