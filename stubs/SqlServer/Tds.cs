// SQL Server stand-in: TDS 7.4 packets and tokens (the part of MS-TDS that System.Data.SqlClient uses).
using System;
using System.Collections.Generic;
using System.IO;
using System.Net.Sockets;
using System.Text;

namespace SqlServerStandIn
{
	static class TdsType
	{
		public const byte Null = 0x1F, Image = 0x22, Text = 0x23, Guid = 0x24, IntN = 0x26, Date = 0x28, Time = 0x29,
			DateTime2 = 0x2A, DateTimeOffset = 0x2B, Int1 = 0x30, Bit = 0x32, Int2 = 0x34, Int4 = 0x38, DateTim4 = 0x3A,
			Flt4 = 0x3B, Money = 0x3C, DateTime = 0x3D, Flt8 = 0x3E, Money4 = 0x7A, Int8 = 0x7F, Variant = 0x62,
			NText = 0x63, BitN = 0x68, DecimalN = 0x6A, NumericN = 0x6C, FltN = 0x6D, MoneyN = 0x6E, DateTimN = 0x6F,
			BigVarBinary = 0xA5, BigVarChar = 0xA7, BigBinary = 0xAD, BigChar = 0xAF, NVarChar = 0xE7, NChar = 0xEF,
			Xml = 0xF1, Udt = 0xF0;
	}

	/// <summary>Reads whole TDS messages (one or more packets) from the client socket.</summary>
	sealed class TdsPacketReader
	{
		readonly Stream stream;
		public TdsPacketReader(Stream s) { stream = s; }

		public byte LastStatus;

		/// <summary>Returns the message type and its payload, or -1 at end of stream.</summary>
		public int ReadMessage(out byte[] payload)
		{
			var ms = new MemoryStream();
			int type = -1;
			var header = new byte[8];
			while (true)
			{
				if (!ReadExactly(header, 8)) { payload = null; return -1; }
				type = header[0];
				byte status = header[1];
				int length = (header[2] << 8) | header[3];
				var body = new byte[length - 8];
				if (!ReadExactly(body, body.Length)) { payload = null; return -1; }
				if (ms.Length == 0) LastStatus = status;
				ms.Write(body, 0, body.Length);
				if ((status & 0x01) != 0) break;
			}
			payload = ms.ToArray();
			return type;
		}

		bool ReadExactly(byte[] buffer, int count)
		{
			int read = 0;
			while (read < count)
			{
				int n = stream.Read(buffer, read, count - read);
				if (n <= 0) return false;
				read += n;
			}
			return true;
		}
	}

	/// <summary>Builds a server response (a token stream) and sends it as packets of type 4.</summary>
	sealed class TdsWriter
	{
		readonly MemoryStream buffer = new MemoryStream();
		public int PacketSize = 4096;

		public void Byte(byte b) { buffer.WriteByte(b); }
		public void Bytes(byte[] b) { buffer.Write(b, 0, b.Length); }
		public void UShort(int v) { Byte((byte)v); Byte((byte)(v >> 8)); }
		public void Int(int v) { UShort(v & 0xFFFF); UShort((v >> 16) & 0xFFFF); }
		public void UInt(uint v) { Int((int)v); }
		public void Long(long v) { Int((int)v); Int((int)(v >> 32)); }
		public void UnicodeRaw(string s) { Bytes(Encoding.Unicode.GetBytes(s ?? "")); }
		public void BVarChar(string s) { s = s ?? ""; Byte((byte)s.Length); UnicodeRaw(s); }
		public void USVarChar(string s) { s = s ?? ""; UShort(s.Length); UnicodeRaw(s); }
		public long Position => buffer.Length;
		public byte[] ToArray() => buffer.ToArray();

		/// <summary>Token with a 2-byte length built by the body writer.</summary>
		public void LengthToken(byte token, Action<TdsWriter> body)
		{
			var inner = new TdsWriter();
			body(inner);
			var bytes = inner.buffer.ToArray();
			Byte(token);
			UShort(bytes.Length);
			Bytes(bytes);
		}

		public void EnvChange(byte type, string newValue, string oldValue)
		{
			LengthToken(0xE3, w => { w.Byte(type); w.BVarChar(newValue); w.BVarChar(oldValue); });
		}

		public void EnvChangeBytes(byte type, byte[] newValue, byte[] oldValue)
		{
			LengthToken(0xE3, w =>
			{
				w.Byte(type);
				w.Byte((byte)(newValue?.Length ?? 0)); if (newValue != null) w.Bytes(newValue);
				w.Byte((byte)(oldValue?.Length ?? 0)); if (oldValue != null) w.Bytes(oldValue);
			});
		}

		public void Message(bool error, int number, byte state, byte severity, string text, string server, int line)
		{
			LengthToken(error ? (byte)0xAA : (byte)0xAB, w =>
			{
				w.Int(number); w.Byte(state); w.Byte(severity);
				w.USVarChar(text); w.BVarChar(server); w.BVarChar(""); w.Int(line);
			});
		}

		public const int DoneMore = 0x1, DoneError = 0x2, DoneInXact = 0x4, DoneCount = 0x10, DoneAttn = 0x20;

		public void Done(byte token, int status, int curCmd, long count)
		{
			Byte(token); UShort(status); UShort(curCmd); Long(count);
		}

		/// <summary>Clears DONE_MORE in a DONE token written earlier (pos = its status field).</summary>
		public void ClearMore(long pos)
		{
			if (pos >= 0 && pos < buffer.Length) buffer.GetBuffer()[pos] &= 0xFE;
		}

		public void Send(Stream stream)
		{
			var data = buffer.ToArray();
			int max = PacketSize - 8;
			int offset = 0;
			byte id = 1;
			do
			{
				int n = Math.Min(max, data.Length - offset);
				bool last = offset + n >= data.Length;
				var packet = new byte[n + 8];
				packet[0] = 4;
				packet[1] = (byte)(last ? 1 : 0);
				packet[2] = (byte)((n + 8) >> 8);
				packet[3] = (byte)(n + 8);
				// Every packet carries the fixed SPID 0x0033 here, whereas SQL Server puts the
				// current session's own id in these two bytes.
				packet[4] = 0; packet[5] = 0x33;
				packet[6] = id++;
				Buffer.BlockCopy(data, offset, packet, 8, n);
				stream.Write(packet, 0, packet.Length);
				offset += n;
			} while (offset < data.Length);
			stream.Flush();
			buffer.SetLength(0);
		}
	}

	/// <summary>Reads little-endian TDS fields from a request payload.</summary>
	sealed class TdsReader
	{
		readonly byte[] data;
		public int Pos;
		public TdsReader(byte[] d, int pos = 0) { data = d; Pos = pos; }
		public bool End => Pos >= data.Length;
		public int Remaining => data.Length - Pos;
		public byte Byte() => data[Pos++];
		public int UShort() { int v = data[Pos] | (data[Pos + 1] << 8); Pos += 2; return v; }
		public int Int() { int v = BitConverter.ToInt32(data, Pos); Pos += 4; return v; }
		public uint UInt() { uint v = BitConverter.ToUInt32(data, Pos); Pos += 4; return v; }
		public long Long() { long v = BitConverter.ToInt64(data, Pos); Pos += 8; return v; }
		public byte[] Bytes(int n) { var b = new byte[n]; Buffer.BlockCopy(data, Pos, b, 0, n); Pos += n; return b; }
		public string Unicode(int chars) { var s = Encoding.Unicode.GetString(data, Pos, chars * 2); Pos += chars * 2; return s; }
		public string BVarChar() => Unicode(Byte());
		public string USVarChar() => Unicode(UShort());
		public string UnicodeAt(int offset, int chars) => Encoding.Unicode.GetString(data, offset, chars * 2);

		/// <summary>Skips ALL_HEADERS and returns the transaction descriptor found there.</summary>
		public long AllHeaders()
		{
			long descriptor = 0;
			int total = Int();
			int end = Pos - 4 + total;
			while (Pos < end)
			{
				int start = Pos;
				int len = Int();
				int type = UShort();
				if (type == 2) descriptor = Long();
				Pos = start + len;
			}
			Pos = end;
			return descriptor;
		}

		/// <summary>Reads a PLP value (chunks); null for the PLP null marker.</summary>
		public byte[] Plp()
		{
			ulong total = (ulong)Long();
			if (total == 0xFFFFFFFFFFFFFFFF) return null;
			var ms = new MemoryStream();
			while (true)
			{
				int chunk = Int();
				if (chunk == 0) break;
				ms.Write(data, Pos, chunk);
				Pos += chunk;
			}
			return ms.ToArray();
		}
	}
}
