// Stand-in for the control library's JSON helpers: script-literal JSON out (objects, lists, dates, script values), JSON in.
using System;
using System.Collections;
using System.Globalization;
using System.Reflection;
using System.Text;

namespace DevExpress.Web.ASPxClasses.Internal {
	public interface IJSONCustomObject {
		int PropertiesCount { get; }
		string GetPropertyName(int index);
		object GetPropertyValue(int index);
	}
	// Script text written as it is, e.g. a function.
	public class JSONScriptValue {
		readonly string script;
		public JSONScriptValue(string script) { this.script = script; }
		public string Script { get { return script; } }
		public override string ToString() { return script; }
	}
	public static class HtmlConvertor {
		public static string ToJSON(object value) {
			StringBuilder sb = new StringBuilder();
			Write(sb, value);
			return sb.ToString();
		}
		static void Write(StringBuilder sb, object value) {
			if(value == null || value == DBNull.Value) { sb.Append("null"); return; }
			JSONScriptValue script = value as JSONScriptValue;
			if(script != null) { sb.Append(script.Script); return; }
			if(value is string || value is char || value is Guid) { WriteString(sb, value.ToString()); return; }
			if(value is bool) { sb.Append((bool)value ? "true" : "false"); return; }
			if(value is Enum) { WriteString(sb, value.ToString().ToLowerInvariant()); return; }
			if(value is DateTime) {
				DateTime d = (DateTime)value;
				sb.AppendFormat(CultureInfo.InvariantCulture, "new Date({0},{1},{2},{3},{4},{5},{6})", d.Year, d.Month - 1, d.Day, d.Hour, d.Minute, d.Second, d.Millisecond);
				return;
			}
			if(value is double) { sb.Append(((double)value).ToString("R", CultureInfo.InvariantCulture)); return; }
			if(value is float) { sb.Append(((float)value).ToString("R", CultureInfo.InvariantCulture)); return; }
			if(value is IConvertible && Type.GetTypeCode(value.GetType()) >= TypeCode.SByte && Type.GetTypeCode(value.GetType()) <= TypeCode.Decimal) {
				sb.Append(((IConvertible)value).ToString(CultureInfo.InvariantCulture)); return;
			}
			IJSONCustomObject custom = value as IJSONCustomObject;
			if(custom != null) {
				sb.Append('{');
				for(int i = 0; i < custom.PropertiesCount; i++) {
					if(i > 0) sb.Append(',');
					WriteString(sb, custom.GetPropertyName(i));
					sb.Append(':');
					Write(sb, custom.GetPropertyValue(i));
				}
				sb.Append('}');
				return;
			}
			IDictionary dictionary = value as IDictionary;
			if(dictionary != null) {
				sb.Append('{');
				bool first = true;
				foreach(DictionaryEntry entry in dictionary) {
					if(!first) sb.Append(',');
					first = false;
					WriteString(sb, Convert.ToString(entry.Key, CultureInfo.InvariantCulture));
					sb.Append(':');
					Write(sb, entry.Value);
				}
				sb.Append('}');
				return;
			}
			IEnumerable list = value as IEnumerable;
			if(list != null) {
				sb.Append('[');
				bool first = true;
				foreach(object item in list) {
					if(!first) sb.Append(',');
					first = false;
					Write(sb, item);
				}
				sb.Append(']');
				return;
			}
			sb.Append('{');
			bool firstProperty = true;
			foreach(PropertyInfo property in value.GetType().GetProperties(BindingFlags.Public | BindingFlags.Instance)) {
				if(!property.CanRead || property.GetIndexParameters().Length > 0) continue;
				if(!firstProperty) sb.Append(',');
				firstProperty = false;
				WriteString(sb, property.Name);
				sb.Append(':');
				Write(sb, property.GetValue(value, null));
			}
			sb.Append('}');
		}
		static void WriteString(StringBuilder sb, string s) {
			sb.Append('"');
			foreach(char c in s) {
				switch(c) {
					case '"': sb.Append("\\\""); break;
					case '\\': sb.Append("\\\\"); break;
					case '\n': sb.Append("\\n"); break;
					case '\r': sb.Append("\\r"); break;
					case '\t': sb.Append("\\t"); break;
					case '<': sb.Append("\\u003c"); break;
					case '>': sb.Append("\\u003e"); break;
					default:
						if(c < ' ') sb.AppendFormat("\\u{0:x4}", (int)c);
						else sb.Append(c);
						break;
				}
			}
			sb.Append('"');
		}

		// Objects become Hashtables, arrays ArrayLists; whole numbers int (long when larger), others double; "new Date(y,m,d,...)" a DateTime.
		public static object FromJSON(string json) {
			if(string.IsNullOrEmpty(json)) return null;
			int pos = 0;
			object result = Read(json, ref pos);
			SkipSpace(json, ref pos);
			if(pos != json.Length) throw new FormatException("Unexpected text after the JSON value at " + pos);
			return result;
		}
		static void SkipSpace(string s, ref int pos) {
			while(pos < s.Length && char.IsWhiteSpace(s[pos])) pos++;
		}
		static object Read(string s, ref int pos) {
			SkipSpace(s, ref pos);
			if(pos >= s.Length) throw new FormatException("Unexpected end of JSON");
			char c = s[pos];
			if(c == '{') {
				Hashtable table = new Hashtable();
				pos++;
				SkipSpace(s, ref pos);
				if(s[pos] == '}') { pos++; return table; }
				while(true) {
					SkipSpace(s, ref pos);
					string key = s[pos] == '"' || s[pos] == '\'' ? ReadString(s, ref pos) : ReadName(s, ref pos);
					SkipSpace(s, ref pos);
					Expect(s, ref pos, ':');
					table[key] = Read(s, ref pos);
					SkipSpace(s, ref pos);
					if(s[pos] == ',') { pos++; continue; }
					Expect(s, ref pos, '}');
					return table;
				}
			}
			if(c == '[') {
				ArrayList list = new ArrayList();
				pos++;
				SkipSpace(s, ref pos);
				if(s[pos] == ']') { pos++; return list; }
				while(true) {
					list.Add(Read(s, ref pos));
					SkipSpace(s, ref pos);
					if(s[pos] == ',') { pos++; continue; }
					Expect(s, ref pos, ']');
					return list;
				}
			}
			if(c == '"' || c == '\'') return ReadString(s, ref pos);
			if(char.IsLetter(c)) {
				string name = ReadName(s, ref pos);
				switch(name) {
					case "true": return true;
					case "false": return false;
					case "null": case "undefined": return null;
					case "new":
						SkipSpace(s, ref pos);
						if(ReadName(s, ref pos) != "Date") break;
						SkipSpace(s, ref pos);
						Expect(s, ref pos, '(');
						int[] parts = new int[] { 1970, 0, 1, 0, 0, 0, 0 };
						for(int i = 0; ; i++) {
							SkipSpace(s, ref pos);
							if(s[pos] == ')') { pos++; break; }
							if(s[pos] == ',') { pos++; SkipSpace(s, ref pos); }
							parts[i] = Convert.ToInt32(ReadNumber(s, ref pos), CultureInfo.InvariantCulture);
						}
						return new DateTime(parts[0], parts[1] + 1, parts[2], parts[3], parts[4], parts[5], parts[6]);
				}
				throw new FormatException("Unexpected word in JSON: " + name);
			}
			return ReadNumber(s, ref pos);
		}
		static void Expect(string s, ref int pos, char c) {
			if(pos >= s.Length || s[pos] != c) throw new FormatException("'" + c + "' expected at " + pos);
			pos++;
		}
		static string ReadName(string s, ref int pos) {
			int start = pos;
			while(pos < s.Length && (char.IsLetterOrDigit(s[pos]) || s[pos] == '_' || s[pos] == '$')) pos++;
			return s.Substring(start, pos - start);
		}
		static object ReadNumber(string s, ref int pos) {
			int start = pos;
			while(pos < s.Length && "+-0123456789.eE".IndexOf(s[pos]) >= 0) pos++;
			string text = s.Substring(start, pos - start);
			if(text.Length == 0) throw new FormatException("Unexpected character in JSON at " + start);
			int i; long l;
			if(int.TryParse(text, NumberStyles.Integer, CultureInfo.InvariantCulture, out i)) return i;
			if(long.TryParse(text, NumberStyles.Integer, CultureInfo.InvariantCulture, out l)) return l;
			return double.Parse(text, NumberStyles.Float, CultureInfo.InvariantCulture);
		}
		static string ReadString(string s, ref int pos) {
			char quote = s[pos++];
			StringBuilder sb = new StringBuilder();
			while(s[pos] != quote) {
				char c = s[pos++];
				if(c != '\\') { sb.Append(c); continue; }
				char e = s[pos++];
				switch(e) {
					case 'n': sb.Append('\n'); break;
					case 'r': sb.Append('\r'); break;
					case 't': sb.Append('\t'); break;
					case 'b': sb.Append('\b'); break;
					case 'f': sb.Append('\f'); break;
					case 'u': sb.Append((char)Convert.ToInt32(s.Substring(pos, 4), 16)); pos += 4; break;
					default: sb.Append(e); break;
				}
			}
			pos++;
			return sb.ToString();
		}
	}
}
