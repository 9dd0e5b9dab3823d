// Missing own logic of the spell checker: ISpell and OpenOffice (Hunspell) affix files read, and every word of a .dic expanded
// through its affix rules into the dictionary.
using System;
using System.Collections.Generic;
using System.IO;
using System.Text;
using System.Text.RegularExpressions;
namespace DevExpress.ZenmeRix.Controls.XtraSpellChecker.Native {
	/// <summary>
	/// Expands each word of a dictionary file into every form that its affix flags allow, and
	/// passes all of them to the dictionary's AddWordCore. DecompressDictionary clears Rules and
	/// feeds each grammar line to ReadGrammarLine, which builds one AffixRule per flag, each
	/// holding AffixEntry objects. Only after the whole grammar is read does it parse dictionary
	/// lines, so every rule exists before any word is expanded. ExpandWord applies suffix rules
	/// first and prefix rules second, and it puts a prefix on suffixed forms when both rules allow
	/// cross products. AffixOpenOfficeDecompressor changes only the line formats, flag encodings,
	/// aliases and root filtering, and it resets its own settings before running the shared pass.
	/// </summary>
	public class AffixEntry {
		public AffixEntry(string strip, string append, string condition, bool isPrefix, IList<IFlag> continuation, bool ignoreCase) {
			IgnoreCase = ignoreCase;
			Strip = strip;
			Append = append;
			IsPrefix = isPrefix;
			Continuation = continuation ?? new IFlag[0];
			// The condition fragment is wrapped in a non-capturing group before anchoring, so an
			// alternation such as a|b is anchored as a whole. As an example, the suffix condition
			// [^aeiou]y becomes (?:[^aeiou]y)$, which matches "fly" but not "day".
			Condition = new Regex(isPrefix ? "^(?:" + condition + ")" : "(?:" + condition + ")$", (ignoreCase ? RegexOptions.IgnoreCase : RegexOptions.None) | RegexOptions.CultureInvariant);
		}
		public bool IgnoreCase { get; private set; }
		public string Strip { get; private set; }
		public string Append { get; private set; }
		public bool IsPrefix { get; private set; }
		public Regex Condition { get; private set; }
		public IList<IFlag> Continuation { get; private set; }
		/// <summary>
		/// Returns null when the condition fails, when the word is not longer than Strip, or when
		/// the word does not start (prefix) or end (suffix) with Strip. Example: a suffix with
		/// Strip "y" and Append "ies" applied to "fly" finds the last character equal to "y" and
		/// returns "fl" + "ies" = "flies".
		/// </summary>
		public string Apply(string word) {
			if(!Condition.IsMatch(word) || word.Length <= Strip.Length) return null;
			string part = IsPrefix ? word.Substring(0, Strip.Length) : word.Substring(word.Length - Strip.Length);
			if(string.Compare(part, Strip, IgnoreCase ? StringComparison.OrdinalIgnoreCase : StringComparison.Ordinal) != 0) return null;
			// With IgnoreCase set, a word that is not entirely upper case gets a lower-cased
			// Append. So an entry appending "ING" turns "walk" into "walking", while "WALK"
			// becomes "WALKING".
			string append = IgnoreCase && word.ToUpperInvariant() != word ? Append.ToLowerInvariant() : Append;
			return IsPrefix ? append + word.Substring(Strip.Length) : word.Substring(0, word.Length - Strip.Length) + append;
		}
	}
	/// <summary>
	/// Groups all entries declared under one flag. CrossProduct says whether these forms may be
	/// combined with forms from a cross-product rule of the other kind, that is, a prefix placed on
	/// a suffixed word.
	/// </summary>
	public class AffixRule {
		public AffixRule(IFlag flag, bool isPrefix, bool crossProduct) {
			Flag = flag;
			IsPrefix = isPrefix;
			CrossProduct = crossProduct;
			Entries = new List<AffixEntry>();
		}
		public IFlag Flag { get; private set; }
		public bool IsPrefix { get; private set; }
		public bool CrossProduct { get; private set; }
		public List<AffixEntry> Entries { get; private set; }
	}
	public class AffixISpellDecompressor {
		protected readonly Dictionary<IFlag, AffixRule> Rules = new Dictionary<IFlag, AffixRule>();
				/// <summary>
				/// Opens both files from the dictionary's paths and disposes them after the stream
				/// overload returns. A missing file makes File.OpenRead throw rather than return
				/// false.
				/// </summary>
				public virtual bool DecompressDictionary(SpellCheckerISpellDictionary dictionary) {
			using(FileStream dictionaryStream = File.OpenRead(dictionary.DictionaryPath))
			using(FileStream grammarStream = File.OpenRead(dictionary.GrammarPath))
				return DecompressDictionary(dictionary, dictionaryStream, grammarStream);
		}
		/// <summary>
		/// Returns false without touching Rules if either stream is null. The readers are created
		/// with leaveOpen set to true, so the caller still owns both streams and must dispose them.
		/// </summary>
		public virtual bool DecompressDictionary(SpellCheckerISpellDictionary dictionary, Stream dictionaryStream, Stream grammarStream) {
			if(dictionaryStream == null || grammarStream == null) return false;
			Rules.Clear();
			using(StreamReader reader = new StreamReader(grammarStream, dictionary.Encoding, false, 4096, true)) {
				string line;
				while((line = reader.ReadLine()) != null) ReadGrammarLine(dictionary, line);
			}
			using(StreamReader reader = new StreamReader(dictionaryStream, dictionary.Encoding, false, 4096, true)) {
				string line;
				bool first = true;
				while((line = reader.ReadLine()) != null) {
					// Only the very first line is offered to SkipFirstDictionaryLine. The first
					// flag is cleared either way, so a numeric line later in the file is read as a
					// word.
					if(first && SkipFirstDictionaryLine(line)) { first = false; continue; }
					first = false;
					string word;
					IList<IFlag> flags = ParseDictionaryLine(line, out word);
					// A null or empty word adds nothing. This covers blank lines and words nulled
					// by a forbidden flag.
					if(!string.IsNullOrEmpty(word)) ExpandWord(dictionary, word, flags);
				}
			}
			return true;
		}
		protected virtual bool SkipFirstDictionaryLine(string line) { return false; }
		/// <summary>
		/// Reads the form word/FLAGS, where any further slashes in the flag part are removed. For
		/// "walk/GD" the word is "walk" and the flags are G and D.
		/// </summary>
		protected virtual IList<IFlag> ParseDictionaryLine(string line, out string word) {
			line = line.Trim();
			int slash = line.IndexOf('/');
			word = slash < 0 ? line : line.Substring(0, slash);
			return slash < 0 ? new IFlag[0] : ParseFlags(line.Substring(slash + 1).Replace("/", ""));
		}
		protected virtual IList<IFlag> ParseFlags(string text) {
			List<IFlag> flags = new List<IFlag>();
			foreach(char ch in text) flags.Add(new StringFlag(ch.ToString()));
			return flags;
		}
		/// <summary>
		/// These two fields carry the parser's place across lines: which section (prefixes or
		/// suffixes) and which flag block new entries belong to.
		/// </summary>
		protected IFlag currentFlag;
		protected bool? readingPrefixes;
		protected virtual void ReadGrammarLine(SpellCheckerISpellDictionary dictionary, string line) {
			int comment = line.IndexOf('#');
			if(comment >= 0) line = line.Substring(0, comment);
			line = line.Trim();
			if(line.Length == 0) return;
			if(line == "prefixes" || line == "suffixes") {
				readingPrefixes = line == "prefixes";
				currentFlag = null;
				return;
			}
			// Lines before the first "prefixes" or "suffixes" header are ignored.
			if(readingPrefixes == null) return;
			if(line.StartsWith("flag ")) {
				// For a header such as "flag *D:", the name is D and the leading '*' turns cross
				// product on.
				string name = line.Substring(5).Trim().TrimEnd(':');
				bool cross = name.StartsWith("*");
				name = name.TrimStart('*', '~');
				currentFlag = new StringFlag(name);
				Rules[currentFlag] = new AffixRule(currentFlag, readingPrefixes.Value, cross);
				return;
			}
			// An entry line has the form condition > change, and spaces and tabs are removed from
			// the condition. For example, "E  > -E,ING" gives condition E, strip E and append ING,
			// so "make" becomes "mak" + "ing". A change without a leading '-' strips nothing.
			int arrow = line.IndexOf('>');
			if(currentFlag == null || arrow < 0) return;
			string condition = line.Substring(0, arrow).Replace(" ", "").Replace("\t", "");
			string change = line.Substring(arrow + 1).Trim();
			string strip = string.Empty;
			if(change.StartsWith("-")) {
				int comma = change.IndexOf(',');
				strip = change.Substring(1, comma - 1);
				change = change.Substring(comma + 1);
			}
			// After the strip part, a lone '-' means nothing is appended, as in "-E,-".
			if(change == "-") change = string.Empty;
			// ISpell entries are always case-insensitive and never carry continuation flags.
			Rules[currentFlag].Entries.Add(new AffixEntry(strip, change, condition, readingPrefixes.Value, null, true));
		}
		protected virtual bool AddRoot(IList<IFlag> flags) { return true; }
		/// <summary>
		/// Suffix forms that come from cross-product rules are remembered so that a cross-product
		/// prefix rule can also be applied to them. For example, with "walked" from such a suffix
		/// rule and a cross-product prefix "re", both "rewalk" and "rewalked" are added.
		/// </summary>
		protected virtual void ExpandWord(SpellCheckerISpellDictionary dictionary, string word, IList<IFlag> flags) {
			if(AddRoot(flags)) dictionary.AddWordCore(word);
			List<string> crossSuffixed = new List<string>();
			foreach(IFlag flag in flags) {
				AffixRule rule;
				if(!Rules.TryGetValue(flag, out rule) || rule.IsPrefix) continue;
				foreach(AffixEntry entry in rule.Entries) {
					string form = entry.Apply(word);
					if(form == null) continue;
					dictionary.AddWordCore(form);
					if(rule.CrossProduct) crossSuffixed.Add(form);
					// Continuation flags are followed one level deep only, because AddSuffixes
					// does not follow the continuations of the entries it applies.
					foreach(IFlag next in entry.Continuation) AddSuffixes(dictionary, form, next);
				}
			}
			foreach(IFlag flag in flags) {
				AffixRule rule;
				if(!Rules.TryGetValue(flag, out rule) || !rule.IsPrefix) continue;
				foreach(AffixEntry entry in rule.Entries) {
					string form = entry.Apply(word);
					if(form != null) dictionary.AddWordCore(form);
					if(!rule.CrossProduct) continue;
					foreach(string suffixed in crossSuffixed) {
						string both = entry.Apply(suffixed);
						if(both != null) dictionary.AddWordCore(both);
					}
				}
			}
		}
		/// <summary>
		/// Applies one suffix rule to a form that has already been derived. A prefix rule or an
		/// unknown flag adds nothing.
		/// </summary>
		void AddSuffixes(SpellCheckerISpellDictionary dictionary, string word, IFlag flag) {
			AffixRule rule;
			if(!Rules.TryGetValue(flag, out rule) || rule.IsPrefix) return;
			foreach(AffixEntry entry in rule.Entries) {
				string form = entry.Apply(word);
				if(form != null) dictionary.AddWordCore(form);
			}
		}
	}
	public class AffixOpenOfficeDecompressor : AffixISpellDecompressor {
		/// <summary>
		/// Set from the FLAG line. "long" means two characters per flag and "num" means
		/// comma-separated numbers; any other value means one character per flag.
		/// </summary>
		string flagType = string.Empty;
		/// <summary>
		/// Holds the AF lines in file order. A numeric flag part n on a dictionary line selects the
		/// n-th entry, counting from 1.
		/// </summary>
		readonly List<string> aliases = new List<string>();
		/// <summary>
		/// Holds the flags from NEEDAFFIX and ONLYINCOMPOUND lines. Words carrying one of these
		/// flags are not added as roots; only their affixed forms are added.
		/// </summary>
		readonly List<IFlag> skipRootFlags = new List<IFlag>();
		readonly List<IFlag> forbiddenFlags = new List<IFlag>();
		/// <summary>
		/// Resets the settings of the previous affix file so they do not carry into this one.
		/// </summary>
		public override bool DecompressDictionary(SpellCheckerISpellDictionary dictionary, Stream dictionaryStream, Stream grammarStream) {
			flagType = string.Empty;
			aliases.Clear();
			skipRootFlags.Clear();
			forbiddenFlags.Clear();
			return base.DecompressDictionary(dictionary, dictionaryStream, grammarStream);
		}
		/// <summary>
		/// The first .dic line is skipped only when it parses as an integer, which is the word
		/// count in this format.
		/// </summary>
		protected override bool SkipFirstDictionaryLine(string line) {
			int count;
			return int.TryParse(line.Trim(), out count);
		}
		/// <summary>
		/// Everything after the first tab or space is cut off before the slash is looked for. For
		/// "house/S po:noun" the word is "house" and the flag is S.
		/// </summary>
		protected override IList<IFlag> ParseDictionaryLine(string line, out string word) {
			int end = line.IndexOfAny(new char[] { '\t', ' ' });
			if(end >= 0) line = line.Substring(0, end);
			int slash = line.IndexOf('/');
			word = slash < 0 ? line : line.Substring(0, slash);
			if(slash < 0) return new IFlag[0];
			IList<IFlag> flags = ParseFlags(line.Substring(slash + 1));
			// A forbidden flag nulls the word so the caller skips the line, but the flags are
			// still returned.
			foreach(IFlag flag in forbiddenFlags)
				if(flags.Contains(flag)) word = null;
			return flags;
		}
		protected override IList<IFlag> ParseFlags(string text) {
			int alias;
			// When aliases exist, a flag part such as "2" is replaced by the second AF entry
			// before decoding. Numbers outside 1..Count are decoded as written.
			if(aliases.Count > 0 && int.TryParse(text, out alias) && alias > 0 && alias <= aliases.Count) text = aliases[alias - 1];
			List<IFlag> flags = new List<IFlag>();
			if(flagType == "long") {
				// Reads characters in pairs, so "AaBb" gives Aa and Bb. An odd trailing character
				// is dropped.
				for(int i = 0; i + 1 < text.Length; i += 2) flags.Add(new StringFlag(text.Substring(i, 2)));
			} else if(flagType == "num") {
				// Splits on commas and trims each piece, so "101, 7" gives 101 and 7.
				foreach(string number in text.Split(',')) if(number.Trim().Length > 0) flags.Add(new StringFlag(number.Trim()));
			} else
				return base.ParseFlags(text);
			return flags;
		}
		protected override void ReadGrammarLine(SpellCheckerISpellDictionary dictionary, string line) {
			// Flags on AF, NEEDAFFIX and FORBIDDENWORD lines are decoded with the FLAG and AF
			// settings read up to that line.
			string[] parts = line.Split(new char[] { ' ', '\t' }, StringSplitOptions.RemoveEmptyEntries);
			if(parts.Length < 2 || parts[0].StartsWith("#")) return;
			switch(parts[0]) {
				case "FLAG": flagType = parts[1]; return;
				case "TRY": dictionary.FillAlphabetFromLine(parts[1]); return;
				// The "AF n" count line is not stored; every other AF line adds one alias.
				case "AF": if(!IsCount(parts)) aliases.Add(parts[1]); return;
				case "NEEDAFFIX": case "ONLYINCOMPOUND": skipRootFlags.AddRange(ParseFlags(parts[1])); return;
				case "FORBIDDENWORD": forbiddenFlags.AddRange(ParseFlags(parts[1])); return;
				case "PFX": case "SFX": break;
				default: return;
			}
			bool isPrefix = parts[0] == "PFX";
			IFlag flag = new StringFlag(parts[1]);
			// A four-field line for a new flag is the header "PFX flag cross count", where "Y"
			// turns cross product on. Later lines for the same flag are entries of the form "PFX
			// flag strip append [condition]".
			if(parts.Length == 4 && !Rules.ContainsKey(flag)) {
				Rules[flag] = new AffixRule(flag, isPrefix, parts[2] == "Y");
				return;
			}
			// Entry lines for a flag that has no header are ignored.
			if(parts.Length < 4 || !Rules.ContainsKey(flag)) return;
			// "0" stands for an empty strip or append. For example, "SFX S y ies [^aeiou]y" strips
			// "y", appends "ies", and requires a consonant before the final y.
			string strip = parts[2] == "0" ? string.Empty : parts[2];
			string append = parts[3];
			IList<IFlag> continuation = null;
			int slash = append.IndexOf('/');
			if(slash >= 0) {
				// Flags after '/' in the append field are applied later to the form this entry
				// derives.
				continuation = ParseFlags(append.Substring(slash + 1));
				append = append.Substring(0, slash);
			}
			if(append == "0") append = string.Empty;
			// Without a condition field, "." matches any word that has at least one character.
			string condition = parts.Length > 4 ? parts[4] : ".";
			Rules[flag].Entries.Add(new AffixEntry(strip, append, condition, isPrefix, continuation, false));
		}
		/// <summary>
		/// Returns true for count lines such as "AF 5": exactly two fields, with an integer as the
		/// second.
		/// </summary>
		static bool IsCount(string[] parts) {
			int count;
			return parts.Length == 2 && int.TryParse(parts[1], out count);
		}
		protected override bool AddRoot(IList<IFlag> flags) {
			foreach(IFlag flag in skipRootFlags)
				if(flags.Contains(flag)) return false;
			return true;
		}
	}
	public static class AffixOpenOfficeFileReader {
		public static Encoding GetEncoding(string path) {
			if(string.IsNullOrEmpty(path) || !File.Exists(path)) return null;
			using(FileStream stream = File.OpenRead(path)) return GetEncodingFromStream(stream);
		}
		/// <summary>
		/// The stream must be seekable, because its position is restored afterwards. The scan uses
		/// ISO-8859-1, which maps every byte to some character, so a SET line can be found before
		/// the real encoding is known. "ISO8859-1" is rewritten to "ISO-8859-1" and
		/// "microsoft-cp1251" to "cp1251"; a name that GetEncoding rejects with ArgumentException
		/// gives null.
		/// </summary>
		public static Encoding GetEncodingFromStream(Stream stream) {
			if(stream == null || !stream.CanSeek) return null;
			long start = stream.Position;
			try {
				string value = FindValue(stream, Encoding.GetEncoding("iso-8859-1"), "SET");
				if(value == null) return null;
				if(value.StartsWith("ISO8859", StringComparison.OrdinalIgnoreCase)) value = "ISO-8859" + value.Substring(7);
				if(value.StartsWith("microsoft-", StringComparison.OrdinalIgnoreCase)) value = value.Substring(10);
				try { return Encoding.GetEncoding(value); } catch(ArgumentException) { return null; }
			} finally {
				stream.Position = start;
			}
		}
		/// <summary>
		/// Decodes the TRY line with the given encoding. Returns null when the file or the line is
		/// absent.
		/// </summary>
		public static char[] GetAlphabetChars(string path, Encoding encoding) {
			if(string.IsNullOrEmpty(path) || !File.Exists(path)) return null;
			using(FileStream stream = File.OpenRead(path)) {
				string value = FindValue(stream, encoding, "TRY");
				return value == null ? null : value.ToCharArray();
			}
		}
		/// <summary>
		/// Returns the second field of the first line whose first field exactly equals keyword. The
		/// reader is neither disposed nor closing the stream, and its read-ahead leaves the stream
		/// position past that line.
		/// </summary>
		static string FindValue(Stream stream, Encoding encoding, string keyword) {
			StreamReader reader = new StreamReader(stream, encoding, false, 4096, true);
			string line;
			while((line = reader.ReadLine()) != null) {
				string[] parts = line.Split(new char[] { ' ', '\t' }, StringSplitOptions.RemoveEmptyEntries);
				if(parts.Length >= 2 && parts[0] == keyword) return parts[1];
			}
			return null;
		}
	}
}
