using DevExpress.ZenmeRix.Controls.XtraSpellChecker.Native;
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing.Design;
using System.IO;
using System.Text;
using System.Globalization;
using DevExpress.Data;
namespace DevExpress.ZenmeRix.Controls.XtraSpellChecker {
	#region SpellCheckerDictionary
	public class SpellCheckerDictionary : SpellCheckerDictionaryBase {
		public SpellCheckerDictionary() { }
		public SpellCheckerDictionary(string dictionaryPath, CultureInfo culture)
			: base(dictionaryPath, culture) {
		}
		protected void InitAfterLoad() {
			FillAlphabet();
		}
		public override void Load() {
			LoadFromFile();
			InitAfterLoad();
			EndLoad();
		}
		public void Load(Stream dictionaryStream, Stream alphabethStream) {
			BeginLoad();
			LoadFromStream(dictionaryStream);
			FillAlphabetFromStream(alphabethStream);
			EndLoad();
		}
		protected virtual void LoadFromFile() {
			if(CanOpenFile(DictionaryPath)) {
				using(FileStream stream = new FileStream(DictionaryPath, FileMode.Open, FileAccess.Read, FileShare.Read)) {
					LoadFromStream(stream);
				}
			}
		}
		public void LoadFromStream(Stream stream) {
			using(StreamReader reader = new StreamReader(stream, Encoding)) {
				BeginLoad();
				string s = string.Empty;
				while((s = reader.ReadLine()) != null) {
					AddWordCore(s);
				}
			}
			SortDictionary();
		}
		public char[] LoadAlphabetFromStream(Stream stream) {
			char[] alphabetChars = null;
			if(stream != null) {
				using(StreamReader reader = new StreamReader(stream, Encoding)) {
					alphabetChars = reader.ReadToEnd().ToCharArray();
				}
			}
			return alphabetChars;
		}
	}
	#endregion
	#region SpellCheckerCustomDictionary
	public class SpellCheckerCustomDictionary : SpellCheckerDictionary {
		int lockUpdate;
		public SpellCheckerCustomDictionary() { }
		public SpellCheckerCustomDictionary(string dictionaryPath, CultureInfo culture) : base(dictionaryPath, culture) { }
		public void BeginUpdate() {
			lockUpdate++;
		}
		public void EndUpdate() {
			if(--lockUpdate == 0) {
				SortDictionary();
				Save();
				FillAlphabet();
			}
		}
		public bool IsLocked() {
			return lockUpdate != 0;
		}
		public virtual void AddWord(string word) {
			AddWordCore(word);
			if(!IsLocked()) {
				SortDictionary();
				Save();
				FillAlphabet();
			}
		}
		public virtual void AddWords(ICollection words) {
			BeginUpdate();
			try {
				foreach(string word in words) {
					AddWordCore(word);
				}
			} finally {
				EndUpdate();
			}
		}
		public override void Load() {
			if(CanOpenFile(DictionaryPath)) {
				base.Load();
			} else
				EndLoad();
		}
		public virtual void Save() {
			if(!Loaded) return;
			if(CanSaveToFile()) {
				SaveToFile();
			}
		}
		bool CanSaveToFile() {
			return !string.IsNullOrEmpty(DictionaryPath);
		}
		protected virtual void SaveToFile() {
			using(StreamWriter writer = new StreamWriter(DictionaryPath, false, Encoding)) {
				int wordCount = WordCount;
				for(int i = 0; i < wordCount; i++) {
					writer.WriteLine(WordList[i]);
				}
			}
		}
		public virtual void SaveAs(string fileName) {
			SetDictionaryPathInternal(fileName);
			Save();
		}
		protected override void OnCaseSensitiveChanged() {
			if(!CaseSensitive) {
				ConvertToLower();
			} else
				Load();
			base.OnCaseSensitiveChanged();
		}
	}
	#endregion
	#region SpellCheckerISpellDictionary
	public class SpellCheckerISpellDictionary : SpellCheckerDictionaryBase {
		AffixISpellDecompressor decompressor;
		string grammarPath = string.Empty;
		public SpellCheckerISpellDictionary() {
			decompressor = CreateAffixDecompressor();
		}
		public SpellCheckerISpellDictionary(string dictionaryPath, string grammarPath, CultureInfo culture) : base(dictionaryPath, culture) {
			this.grammarPath = grammarPath;
			decompressor = CreateAffixDecompressor();
		}
		protected virtual AffixISpellDecompressor CreateAffixDecompressor() {
			return new AffixISpellDecompressor();
		}
		[
		 DXDescription("DevExpress.ZenmeRix.Controls.XtraSpellChecker.SpellCheckerISpellDictionary,GrammarPath"),
#if !SILVERLIGHT
 EditorAttribute("DevExpress.ZenmeRix.Controls.XtraSpellChecker.Design.FileNameEditor,DevExpress.ZenmeRix.Controls.XtraSpellChecker.v6.3.Design", typeof(System.Drawing.Design.UITypeEditor))
#endif
		]
		public virtual string GrammarPath {
			get { return grammarPath; }
			set {
				if(grammarPath != value) {
					grammarPath = value;
					OnGrammarPathChanged();
				}
			}
		}
		protected virtual void OnGrammarPathChanged() {
		}
		protected AffixISpellDecompressor Decompressor {
			get { return decompressor; }
		}
		public override void Load() {
			Clear();
			if(CanOpenFile(DictionaryPath) && CanOpenFile(GrammarPath)) {
				bool readResult = Decompressor.DecompressDictionary(this);
				if(readResult) {
					SortDictionary();
					FillAlphabet();
					EndLoad();
				}
			}
		}
		public virtual void LoadFromStream(Stream dictionaryStream, Stream grammarStream, Stream alphabethStream) {
			Clear();
			bool readResult = Decompressor.DecompressDictionary(this, dictionaryStream, grammarStream);
			if(readResult) {
				SortDictionary();
				FillAlphabetFromStream(alphabethStream);
				EndLoad();
			}
		}
		protected internal virtual void FillAlphabetFromLine(string line) {
		}
		public override bool FindWord(string word) {
			return base.HasWord(word);
		}
	}
	#endregion
	#region SpellCheckerOpenOfficeDictionary
	public class SpellCheckerOpenOfficeDictionary : SpellCheckerISpellDictionary {
		public SpellCheckerOpenOfficeDictionary() { }
		public SpellCheckerOpenOfficeDictionary(string dictionaryPath, string grammarPath, CultureInfo culture) : base(dictionaryPath, grammarPath, culture) {
			SetEncoding();
		}
		protected override AffixISpellDecompressor CreateAffixDecompressor() {
			return new AffixOpenOfficeDecompressor();
		}
		protected override void OnGrammarPathChanged() {
			base.OnGrammarPathChanged();
			SetEncoding();
		}
		protected virtual void SetEncoding() {
			Encoding tempEncoding = AffixOpenOfficeFileReader.GetEncoding(GrammarPath);
			if(tempEncoding != null)
				Encoding = tempEncoding;
		}
		protected virtual void SetEncodingFromStream(Stream grammarStream) {
			Encoding tempEncoding = AffixOpenOfficeFileReader.GetEncodingFromStream(grammarStream);
			if(tempEncoding != null)
				Encoding = tempEncoding;
		}
		protected override void FillAlphabet() {
			char[] alphabetChars = ReadAlphabetFile();
			if(alphabetChars == null)
				alphabetChars = AffixOpenOfficeFileReader.GetAlphabetChars(GrammarPath, Encoding);
			FillAlphabetCore(alphabetChars);
		}
		protected override void FillAlphabetCore(char[] chars) {
			if(chars != null) {
				List<Char> alphabetChars = new List<Char>();
				for(int i = 0; i < chars.Length; i++) {
					if(Char.IsLetter(chars[i]) && Char.IsLower(chars[i]))
						alphabetChars.Add(chars[i]);
				}
				SetAlphabetChars(alphabetChars.ToArray());
			}
		}
		public override void LoadFromStream(Stream dictionaryStream, Stream grammarStream, Stream alphabethStream) {
			Clear();
			SetEncodingFromStream(grammarStream);
			bool readResult = Decompressor.DecompressDictionary(this, dictionaryStream, grammarStream);
			if(readResult) {
				SortDictionary();
				if(alphabethStream != null)
					FillAlphabetFromStream(alphabethStream);
				EndLoad();
			}
		}
		protected internal override void FillAlphabetFromLine(string line) {
			FillAlphabetCore(line.ToCharArray());
		}
	}
	#endregion
}
