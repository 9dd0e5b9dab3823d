// Missing own logic of the spell checker: the checked text and its search state, as far as the undo items call it.
using System.Collections.Generic;
using System.Text;
using DevExpress.ZenmeRix.Controls.XtraSpellChecker.Parser;
namespace DevExpress.ZenmeRix.Controls.XtraSpellChecker.Strategies {
	/// <summary>
	/// Holds the checked text in a StringBuilder together with current, word-start and delta
	/// positions, plus a list of ignored word occurrences. IgnoreList matches an occurrence by its
	/// word and by start and finish positions that are not less than each other in either
	/// direction. ReplaceWord edits the text and records where the change began and how much the
	/// length changed.
	/// </summary>
	public class IgnoreList {
		class Entry {
			public Position Start, Finish;
			public string Word;
		}
		readonly List<Entry> entries = new List<Entry>();
		public int Count { get { return entries.Count; } }
		public void Add(Position start, Position finish, string word) {
			entries.Add(new Entry { Start = start, Finish = finish, Word = word });
		}
		public bool Contains(Position start, Position finish, string word) {
			return IndexOf(start, finish, word) >= 0;
		}
		public void Remove(Position start, Position finish, string word) {
			int index = IndexOf(start, finish, word);
			if(index >= 0) entries.RemoveAt(index);
		}
		int IndexOf(Position start, Position finish, string word) {
			// Searches from the newest entry backwards, so with duplicates Remove drops the one
			// added last.
			for(int i = entries.Count - 1; i >= 0; i--) {
				Entry entry = entries[i];
				if(entry.Word == word && !Position.IsLess(entry.Start, start) && !Position.IsLess(start, entry.Start)
					&& !Position.IsLess(entry.Finish, finish) && !Position.IsLess(finish, entry.Finish)) return i;
			}
			return -1;
		}
	}
	public class SearchStrategy {
		readonly IgnoreList ignoreList = new IgnoreList();
		readonly StringBuilder text;
		public SearchStrategy(string text) {
			// A null text becomes empty, and all three positions start at IntPosition.Null.
			this.text = new StringBuilder(text ?? string.Empty);
			CurrentPosition = IntPosition.Null;
			WordStartPosition = IntPosition.Null;
			DeltaPosition = IntPosition.Null;
		}
		public string Text { get { return text.ToString(); } }
		public IgnoreList IgnoreList { get { return ignoreList; } }
		public Position CurrentPosition { get; set; }
		public Position WordStartPosition { get; set; }
		public Position DeltaPosition { get; set; }
		// Replaces the text between start and finish; the next positions move by DeltaPosition.
		public void ReplaceWord(Position start, Position finish, string word) {
			// Both positions must be IntPosition, with from <= to. For example, text "helo world"
			// with start 0, finish 4 and word "hello" replaces "helo" with "hello", and
			// DeltaPosition becomes 5 - 4 = 1.
			int from = ((IntPosition)start).ActualIntPosition, to = ((IntPosition)finish).ActualIntPosition;
			text.Remove(from, to - from).Insert(from, word);
			WordStartPosition = start;
			DeltaPosition = new IntPosition(word.Length - (to - from));
		}
	}
}
