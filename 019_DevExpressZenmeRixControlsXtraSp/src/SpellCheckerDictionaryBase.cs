// Missing own logic of the spell checker: the word store every dictionary is built on (sorted word list, alphabet, case handling).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Text;
namespace DevExpress.ZenmeRix.Controls.XtraSpellChecker {
	/// <summary>
	/// Keeps words in a plain list that loaders fill through AddWordCore and then sort and
	/// deduplicate with SortDictionary. HasWord depends on that ordinal order because it uses
	/// binary search. With CaseSensitive off, both stored words and queries are lower-cased using
	/// Culture's TextInfo. BeginLoad and EndLoad bracket a load, and the alphabet comes from an
	/// alphabet file, a stream, or the letters found in the words.
	/// </summary>
	public abstract class SpellCheckerDictionaryBase {
		readonly List<string> wordList = new List<string>();
		string dictionaryPath = string.Empty;
		string alphabetPath = string.Empty;
		CultureInfo culture = CultureInfo.InvariantCulture;
		Encoding encoding = Encoding.Default;
		bool caseSensitive = true;
		bool loaded;
		char[] alphabet = new char[0];
		protected SpellCheckerDictionaryBase() { }
		protected SpellCheckerDictionaryBase(string dictionaryPath, CultureInfo culture) {
			this.dictionaryPath = dictionaryPath;
			if(culture != null) this.culture = culture;
		}
		public virtual string DictionaryPath { get { return dictionaryPath; } set { dictionaryPath = value; } }
		public virtual string AlphabetPath { get { return alphabetPath; } set { alphabetPath = value; } }
		/// <summary>
		/// Null assignments to Culture and Encoding fall back to the invariant culture and
		/// Encoding.Default.
		/// </summary>
		public virtual CultureInfo Culture { get { return culture; } set { culture = value ?? CultureInfo.InvariantCulture; } }
		public virtual Encoding Encoding { get { return encoding; } set { encoding = value ?? Encoding.Default; } }
		public bool CaseSensitive {
			get { return caseSensitive; }
			// OnCaseSensitiveChanged runs only on a real change, and the stored words are not
			// converted here.
			set {
				if(caseSensitive == value) return;
				caseSensitive = value;
				OnCaseSensitiveChanged();
			}
		}
		public bool Loaded { get { return loaded; } }
		public int WordCount { get { return wordList.Count; } }
		protected internal IList<string> WordList { get { return wordList; } }
		/// <summary>
		/// Returns a copy, so callers cannot alter the stored alphabet.
		/// </summary>
		public char[] Alphabet { get { return (char[])alphabet.Clone(); } }
		protected virtual void OnCaseSensitiveChanged() { }
		public abstract void Load();
		/// <summary>
		/// Clears the words but, unlike Clear, keeps the alphabet.
		/// </summary>
		protected void BeginLoad() {
			loaded = false;
			wordList.Clear();
		}
		protected void EndLoad() { loaded = true; }
		public virtual void Clear() {
			wordList.Clear();
			alphabet = new char[0];
			loaded = false;
		}
		/// <summary>
		/// Trims the word and drops null or blank words. No sorting or duplicate check happens
		/// here, so SortDictionary must run before HasWord.
		/// </summary>
		protected internal void AddWordCore(string word) {
			if(word == null) return;
			word = word.Trim();
			if(word.Length == 0) return;
			wordList.Add(CaseSensitive ? word : ToLower(word));
		}
		/// <summary>
		/// Sorts ordinally, then compacts in place, keeping one copy of each run of equal words.
		/// For example, ["b","a","b"] sorts to ["a","b","b"], count ends at 2, and the tail is
		/// removed, leaving ["a","b"].
		/// </summary>
		protected void SortDictionary() {
			wordList.Sort(StringComparer.Ordinal);
			int count = 0;
			for(int i = 0; i < wordList.Count; i++)
				if(count == 0 || wordList[count - 1] != wordList[i]) wordList[count++] = wordList[i];
			wordList.RemoveRange(count, wordList.Count - count);
		}
		/// <summary>
		/// Lower-casing can make distinct words equal, such as "Apple" and "apple", so the list is
		/// sorted and deduplicated again.
		/// </summary>
		protected void ConvertToLower() {
			for(int i = 0; i < wordList.Count; i++) wordList[i] = ToLower(wordList[i]);
			SortDictionary();
		}
		string ToLower(string word) { return Culture.TextInfo.ToLower(word); }
		protected bool CanOpenFile(string path) {
			return !string.IsNullOrEmpty(path) && File.Exists(path);
		}
		protected void SetDictionaryPathInternal(string path) { dictionaryPath = path; }
		/// <summary>
		/// Prefers the alphabet file. Without one, it collects each distinct letter of the
		/// lower-cased words, which SetAlphabetChars then sorts.
		/// </summary>
		protected virtual void FillAlphabet() {
			char[] chars = ReadAlphabetFile();
			if(chars == null) {
				List<char> letters = new List<char>();
				foreach(string word in wordList)
					foreach(char ch in ToLower(word))
						if(Char.IsLetter(ch) && !letters.Contains(ch)) letters.Add(ch);
				chars = letters.ToArray();
			}
			FillAlphabetCore(chars);
		}
		protected virtual void FillAlphabetCore(char[] chars) {
			SetAlphabetChars(chars);
		}
		/// <summary>
		/// A null stream falls back to FillAlphabet. Otherwise the reader disposes the stream it
		/// was given.
		/// </summary>
		protected void FillAlphabetFromStream(Stream stream) {
			if(stream == null) {
				FillAlphabet();
				return;
			}
			using(StreamReader reader = new StreamReader(stream, Encoding))
				FillAlphabetCore(reader.ReadToEnd().ToCharArray());
		}
		protected char[] ReadAlphabetFile() {
			if(!CanOpenFile(AlphabetPath)) return null;
			return File.ReadAllText(AlphabetPath, Encoding).ToCharArray();
		}
		/// <summary>
		/// Whitespace and repeated characters are dropped and the rest sorted by char value, so "b
		/// a\nab" gives ['a','b'].
		/// </summary>
		protected void SetAlphabetChars(char[] chars) {
			List<char> distinct = new List<char>();
			if(chars != null)
				foreach(char ch in chars)
					if(!Char.IsWhiteSpace(ch) && !distinct.Contains(ch)) distinct.Add(ch);
			distinct.Sort();
			alphabet = distinct.ToArray();
		}
		public bool HasWord(string word) {
			if(string.IsNullOrEmpty(word)) return false;
			// The query is lower-cased the same way stored words are, so the lookup matches their
			// form.
			if(!CaseSensitive) word = ToLower(word);
			return wordList.BinarySearch(word, StringComparer.Ordinal) >= 0;
		}
		public virtual bool FindWord(string word) {
			return HasWord(word);
		}
	}
	public interface IFlag {
		int CompareTo(IFlag other);
	}
}
