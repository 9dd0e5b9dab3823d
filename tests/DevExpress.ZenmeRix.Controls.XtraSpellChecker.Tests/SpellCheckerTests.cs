/*
 * Loads real dictionaries of each kind and checks lookups, saving and alphabets: a plain word
 * list, a custom list written back to its file, an ISpell word and affix pair, and a dic and aff
 * pair. The later tests cover the search strategy's positions, ignore list and undo items over one
 * fixed sentence, and the comparison rules of the flag types.
 */
using System;
using System.Globalization;
using System.IO;
using System.IO.Compression;
using System.Text;
using DevExpress.ZenmeRix.Controls.XtraSpellChecker;
using DevExpress.ZenmeRix.Controls.XtraSpellChecker.Parser;
using DevExpress.ZenmeRix.Controls.XtraSpellChecker.Strategies;
using Xunit;

// Real input: Debian's wamerican, iamerican (ISpell) and hunspell-en-us dictionaries.
public class SpellCheckerTests {
	/// <summary>
	/// One culture, shared by every dictionary built from a path.
	/// </summary>
	static readonly CultureInfo english = new CultureInfo("en-US");

	[Fact]
	public void PlainWordListLoadsSortedAndChecksWords() {
		SpellCheckerDictionary dictionary = new SpellCheckerDictionary("/usr/share/dict/american-english", english);
		dictionary.Encoding = Encoding.UTF8;
		dictionary.Load();
		Assert.True(dictionary.Loaded);
		Assert.True(dictionary.WordCount > 90000);
		Assert.True(dictionary.FindWord("aardvark"));
		Assert.True(dictionary.FindWord("Zürich"));
		Assert.False(dictionary.FindWord("aardvarkk"));
		Assert.Contains('q', dictionary.Alphabet);
		// Returns the stream's characters as they are, here a, b and c.
		using(MemoryStream alphabet = new MemoryStream(Encoding.UTF8.GetBytes("abc")))
			Assert.Equal("abc", new string(dictionary.LoadAlphabetFromStream(alphabet)));
	}

	[Fact]
	public void CustomDictionarySavesAddedWordsAndKeepsThemWhenCaseSensitivityReturns() {
		string path = Path.GetTempFileName();
		try {
			File.WriteAllLines(path, new[] { "zebra", "Mango", "apple" });
			SpellCheckerCustomDictionary dictionary = new SpellCheckerCustomDictionary(path, english);
			dictionary.Load();
			dictionary.AddWord("Pear");
			// AddWord rewrites the file at once and sorts it with the capitalised words first.
			Assert.Equal(new[] { "Mango", "Pear", "apple", "zebra" }, File.ReadAllLines(path));
			dictionary.CaseSensitive = false;
			Assert.True(dictionary.FindWord("MANGO"));
			// Turning case sensitivity back on keeps each word's stored case and the count of 4,
			// so Pear matches and PEAR does not.
			dictionary.CaseSensitive = true;
			Assert.Equal(4, dictionary.WordCount);
			Assert.True(dictionary.FindWord("Pear"));
			Assert.False(dictionary.FindWord("PEAR"));
		} finally {
			File.Delete(path);
		}
	}

	[Fact]
	public void CustomDictionarySavesWordsAddedDuringAnUpdateWhenItEnds() {
		string path = Path.GetTempFileName();
		try {
			File.WriteAllLines(path, new[] { "apple" });
			SpellCheckerCustomDictionary dictionary = new SpellCheckerCustomDictionary(path, english);
			dictionary.Load();
			// After EndUpdate, the file holds the words added during the update, sorted, and their
			// letters, such as z, are in the alphabet.
			dictionary.BeginUpdate();
			dictionary.AddWord("zebra");
			dictionary.AddWord("Mango");
			dictionary.EndUpdate();
			Assert.Equal(new[] { "Mango", "apple", "zebra" }, File.ReadAllLines(path));
			Assert.Contains('z', dictionary.Alphabet);
		} finally {
			File.Delete(path);
		}
	}

	[Fact]
	public void ISpellDictionaryExpandsAffixes() {
		SpellCheckerISpellDictionary dictionary = new SpellCheckerISpellDictionary();
		dictionary.Encoding = Encoding.UTF8;
		// The word list is gzip-compressed and read through a decompressing stream, the affix file
		// is read as it is, and the third stream is null.
		using(Stream words = new GZipStream(File.OpenRead("/usr/share/ispell/american.mwl.gz"), CompressionMode.Decompress))
		using(Stream grammar = File.OpenRead("/usr/lib/ispell/english.aff"))
			dictionary.LoadFromStream(words, grammar, null);
		Assert.True(dictionary.Loaded);
		// Suffixed forms are accepted through the affix file, while a wrongly doubled form is
		// rejected.
		Assert.True(dictionary.FindWord("abandoned"));
		Assert.True(dictionary.FindWord("abandonment's"));
		Assert.True(dictionary.FindWord("implies"));
		Assert.False(dictionary.FindWord("abandonning"));
	}

	[Fact]
	public void OpenOfficeDictionaryTakesEncodingAndAlphabetFromAffixFile() {
		SpellCheckerOpenOfficeDictionary dictionary = new SpellCheckerOpenOfficeDictionary("/usr/share/hunspell/en_US.dic", "/usr/share/hunspell/en_US.aff", english);
		dictionary.Load();
		// The encoding comes from the affix file rather than from the caller, and comes out as
		// UTF-8.
		Assert.Equal(Encoding.UTF8.WebName, dictionary.Encoding.WebName);
		Assert.True(dictionary.FindWord("walked"));
		Assert.True(dictionary.FindWord("unnatural"));
		Assert.True(dictionary.FindWord("creations"));
		Assert.False(dictionary.FindWord("1th"));
		Assert.False(dictionary.FindWord("walkked"));
		Assert.Contains('é', dictionary.Alphabet);
		Assert.DoesNotContain('S', dictionary.Alphabet);
	}

	[Fact]
	public void PositionsAddSubtractAndRefuseUndefined() {
		// A null operand counts as zero: 5 + 7 is 12, 5 + null is 5 and null - 7 is -7.
		Assert.Equal(12, ((IntPosition)Position.Add(new IntPosition(5), new IntPosition(7))).ActualIntPosition);
		Assert.Equal(5, ((IntPosition)Position.Add(new IntPosition(5), null)).ActualIntPosition);
		Assert.Equal(-7, ((IntPosition)Position.Subtract(null, new IntPosition(7))).ActualIntPosition);
		Assert.True(Position.IsLess(new IntPosition(3), new IntPosition(4)));
		// Assert.Throws requires the exact type, so arithmetic with Undefined must throw Exception
		// itself.
		Assert.Throws<Exception>(() => Position.Add(Position.Undefined, new IntPosition(1)));
	}

	[Fact]
	public void CompositeUndoRemovesIgnoresNewestFirstAndRestartsAtTheFurthestStart() {
		SearchStrategy strategy = new SearchStrategy("teh cat sat on teh mat");
		// The sentence has 22 characters, and both copies of teh are ignored, at 0 to 3 and at 15
		// to 18.
		strategy.IgnoreList.Add(new IntPosition(0), new IntPosition(3), "teh");
		strategy.IgnoreList.Add(new IntPosition(15), new IntPosition(18), "teh");
		TestUndo undo = new TestUndo(strategy);
		undo.AddUndoItem(new UndoIgnoreItem(strategy) { StartPosition = new IntPosition(0), FinishPosition = new IntPosition(3), OldText = "teh" });
		undo.AddUndoItem(new UndoIgnoreItem(strategy) { StartPosition = new IntPosition(15), FinishPosition = new IntPosition(18), OldText = "teh" });
		undo.AddUndoItem(new UndoAddWordItem(strategy) { StartPosition = new IntPosition(8), FinishPosition = new IntPosition(11) });
		// Undoing removes both ignores, leaves the current position at 15 (the largest start among
		// 0, 15 and 8) and empties the undo list.
		undo.DoCompositeUndoOperation();
		Assert.Equal(0, strategy.IgnoreList.Count);
		Assert.Equal(15, ((IntPosition)strategy.CurrentPosition).ActualIntPosition);
		Assert.False(undo.HasUndoItems());
	}

	[Fact]
	public void ChangeAllShiftsLaterItemsAndSilentReplaceUndoesTheText() {
		SearchStrategy strategy = new SearchStrategy("teh cat sat on teh mat");
		CompositeUndoItem undo = new CompositeUndoItem(strategy);
		// The first item already spans 0 to 6, the length of the replacement thekkk, and restores
		// teh there.
		UndoSilentReplaceItem first = new UndoSilentReplaceItem(strategy) { StartPosition = new IntPosition(0), FinishPosition = new IntPosition(6), OldText = "teh" };
		UndoSilentReplaceItem second = new UndoSilentReplaceItem(strategy) { StartPosition = new IntPosition(15), FinishPosition = new IntPosition(18), OldText = "teh" };
		undo.AddUndoItem(first);
		undo.AddUndoItem(second);
		strategy.ReplaceWord(new IntPosition(0), new IntPosition(3), "thekkk");
		// Replacing 3 characters with 6 lengthens the text by 3, so the later item moves from
		// 15–18 to 18–21 while the first stays at 0.
		undo.UpdateItemPositionsByChangeAll();
		Assert.Equal(0, ((IntPosition)first.StartPosition).ActualIntPosition);
		Assert.Equal(18, ((IntPosition)second.StartPosition).ActualIntPosition);
		Assert.Equal(21, ((IntPosition)second.FinishPosition).ActualIntPosition);
		undo.DoCompositeUndoOperation();
		// Both silent replaces write teh back, which restores the original sentence.
		Assert.Equal("teh cat sat on teh mat", strategy.Text);
	}

	[Fact]
	public void FlagsCompareByValueAndStringFlagRefusesEmptyFlag() {
		Assert.Equal(new StringFlag("A"), new StringFlag("A"));
		Assert.True(new StringFlag("A").CompareTo((IFlag)new StringFlag("B")) < 0);
		// EmptyFlag compares equal to any flag, but a StringFlag compared with EmptyFlag throws
		// InvalidCastException.
		Assert.Equal(0, EmptyFlag.Instance.CompareTo(new StringFlag("A")));
		Assert.Throws<InvalidCastException>(() => new StringFlag("A").CompareTo((IFlag)EmptyFlag.Instance));
	}

	/// <summary>
	/// A plain subclass of CompositeUndoItem that only passes the strategy to its base.
	/// </summary>
	class TestUndo : CompositeUndoItem {
		public TestUndo(SearchStrategy strategy) : base(strategy) { }
	}
}
