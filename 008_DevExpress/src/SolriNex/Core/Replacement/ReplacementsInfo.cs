/*
 * Collects the text changes planned for source ranges in a solution's files, together with a
 * Selected/Ignored state and a silent-or-prompt flag for each range, and writes tagged replacement
 * text into buffers. Three dictionaries keyed by FileSourceRange hold the changes, the states and
 * the silent set, and AddReplacements fills the first two together. Most lookups try the exact key
 * first, then scan for a stored range with the same file path (case-insensitive) and the same
 * SourceRange, so an equal location in a different instance still matches.
 * FileChangeProcessor.ChangeTextBuffer strips tags from the change text, writes the text and keeps
 * the tag ranges in Data, which AfterTextBufferChanged then converts.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;

using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core.Replacement {
	/// <summary>
	/// Template for writing one change: ChangeTextBuffer calls ProcessChangeTags to get the text to
	/// insert plus extra data, writes the text over change.Range, and returns the written range
	/// with that data attached for AfterTextBufferChanged to finish.
	/// </summary>
	public abstract class FileChangeProcessor {
		public abstract void AfterTextBufferChanged(FileSourceRange range);
		protected abstract string ProcessChangeTags(FileChange change, out object data);
		public virtual FileSourceRange ChangeTextBuffer(DevExpress.ZenmeRix.TextBuffers.ITextBuffer buffer, SourceFile fileNode, FileChange change) {
			object data;
			string text = ProcessChangeTags(change, out data);
			SourceRange result = buffer.SetText(change.Range, text);
			return new FileSourceRange(fileNode, result) { Data = data };
		}
		/// <summary>
		/// Returns null if either argument is null. Otherwise it yields one range per tag, in tag
		/// order, built from the tag's start and end indexes within text.
		/// </summary>
		protected static SourceRange[] TagsToRanges(string text, DevExpress.SolriNex.Text.TagText[] tags) {
			if(text == null || tags == null)
				return null;
			int count = tags.Length;
			SourceRange[] ranges = new SourceRange[count];
			for(int i = 0; i < count; i++) {
				ranges[i] = SolriNex.StrUtil.ToSourceRange(text, tags[i].StartIndex, tags[i].EndIndex);
			}
			return ranges;
		}
	}
	/// <summary>
	/// Link tags take priority, and MultiLink command tags are only looked for when no link tags
	/// were found. Data ends up as a SourceRange[] (possibly empty) relative to the inserted text
	/// until AfterTextBufferChanged rebases it.
	/// </summary>
	public class DefaultFileChangeProcessor : FileChangeProcessor {
		static readonly string STR_MultiLinkStart = string.Format("{0}MultiLink(", SolriNex.Constants.TextCommandBegin);
		static readonly string STR_MultiLinkEnd = string.Format("){0}", SolriNex.Constants.TextCommandEnd);
		protected override string ProcessChangeTags(FileChange change, out object data) {
			data = null;
			SourceRange[] ranges = null;
			// A null change text is treated as empty, so the tag helpers and the buffer write
			// always get a string.
			string text = change.Text ?? string.Empty;
			// Text is passed by reference, so the ranges below refer to the text as it stands
			// after tag removal, which is also what gets returned and written.
			ArrayList list = SolriNex.StrUtil.RemoveLinkTags(ref text);
			ranges = TagsToRanges(text, (DevExpress.SolriNex.Text.TagText[])list.ToArray(typeof(DevExpress.SolriNex.Text.TagText)));
			if(ranges == null || ranges.Length == 0) {
				DevExpress.SolriNex.Text.TagText[] multilinkTags = SolriNex.StrUtil.RemoveTextTags(ref text, STR_MultiLinkStart, STR_MultiLinkEnd);
				ranges = TagsToRanges(text, multilinkTags);
			}
			// Data is always set here, even to an empty array, so AfterTextBufferChanged's null
			// check only skips ranges that did not come through this processor.
			data = ranges;
			return text;
		}
		/// <summary>
		/// Does nothing for a null range or null Data. Otherwise Data must be a SourceRange[]; each
		/// element is restored against the start of the written range, and the results replace
		/// Data.
		/// </summary>
		public override void AfterTextBufferChanged(FileSourceRange range) {
			if(range == null || range.Data == null)
				return;
			SourcePoint dp = range.Range.Start;
			SourceRange[] ranges = (SourceRange[])range.Data;
			ArrayList list = new ArrayList();
			for(int i = 0; i < ranges.Length; i++) {
				list.Add(ranges[i].RestoreToDocument(dp));
			}
			range.Data = (SourceRange[])list.ToArray(typeof(SourceRange));
		}
	}
	/// <summary>
	/// A range added for the first time starts as Selected with an empty change list. Adding it
	/// again appends more changes to the same list without removing duplicates.
	/// </summary>
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class ReplacementsInfo {
		Dictionary<FileSourceRange, FileChangeCollection> _Replacements;
		Dictionary<FileSourceRange, ReplacementState> _States;
		/// <summary>
		/// Used as a set: each key maps to itself.
		/// </summary>
		Dictionary<FileSourceRange, FileSourceRange> _SilentReplacements;
		/// <summary>
		/// Created on first read of Formatting.
		/// </summary>
		FileFormattingCollection _Formatting;
		public ReplacementsInfo() {
			_Replacements = new Dictionary<FileSourceRange, FileChangeCollection>();
			_States = new Dictionary<FileSourceRange, ReplacementState>();
			_SilentReplacements = new Dictionary<FileSourceRange, FileSourceRange>();
		}
		SourceFile GetFile(string path) {
			SolutionElement sln = SolriNex.Source.ActiveSolution;
			if(sln == null)
				return null;
			return sln.FindSourceFile(path);
		}
		FileSourceRange GetRangeForElement(IElement element) {
			return new FileSourceRange(element, (SourceRange)element.FirstNameRange);
		}
		bool IsSilent(FileSourceRange range) {
			return _SilentReplacements != null && _SilentReplacements.ContainsKey(range);
		}
		#region Events
		protected void OnReplacementStateChanged(FileSourceRange range, ReplacementState oldState, ReplacementState newState) {
			if(ReplacementStateChanged != null)
				ReplacementStateChanged(this, new ReplacementStateChangedEventArgs(range, oldState, newState));
		}
		#endregion
		#region AddReplacements 
		/// <summary>
		/// Each range is registered with no changes, so it only gets a Selected state and an empty
		/// list.
		/// </summary>
		public void AddReplacements(FileSourceRangeCollection ranges) {
			if(ranges == null)
				return;
			foreach(FileSourceRange range in ranges) {
				AddReplacements(range, null);
			}
		}
		/// <summary>
		/// The call is ignored for an empty path, an empty range, or a path that is not found in
		/// the active solution.
		/// </summary>
		public void AddReplacements(string filePath, SourceRange range, FileChangeCollection changes) {
			if(string.IsNullOrEmpty(filePath) || range.IsEmpty)
				return;
			SourceFile file = GetFile(filePath);
			if(file == null)
				return;
			FileSourceRange fileRange = new FileSourceRange(file, range);
			AddReplacements(fileRange, changes, false);
		}
		/// <summary>
		/// Merges another instance's ranges, changes and silent flags. States are not copied:
		/// ranges new to this instance start as Selected, and existing ones keep their state.
		/// </summary>
		public void AddReplacements(ReplacementsInfo replacements) {
			if(replacements == null)
				return;			
			foreach(FileSourceRange range in replacements.Replacements) {
				AddReplacements(range, replacements.GetChanges(range), replacements.IsSilent(range));
			}
			Formatting.Add(replacements.Formatting);
		}
		public void AddReplacements(IElement target, FileChangeCollection changes) {
			AddReplacements(target, changes, false);
		}
		public void AddReplacements(IElement target, FileChangeCollection changes, bool isSilent) {			
			FileSourceRange range = GetRangeForElement(target);
			AddReplacements(range, changes, isSilent);
		}
		public void AddReplacements(FileSourceRange range, FileChangeCollection changes) {
			AddReplacements(range, changes, false);
		}
		/// <summary>
		/// GetChanges also matches by path and range, so when an equal location is already stored
		/// the changes go into that entry's list and the given instance is not added as a key.
		/// </summary>
		public void AddReplacements(FileSourceRange range, FileChangeCollection changes, bool isSilent) {
			if(range == null)
				return;
			FileChangeCollection rangeChanges = GetChanges(range);
			if(rangeChanges == null) {
				rangeChanges = new FileChangeCollection();
				_Replacements.Add(range, rangeChanges);
				_States.Add(range, ReplacementState.Selected);
			}
			if(changes != null){
				rangeChanges.AddRange(changes);
			}
			// The silent flag can only be set here, never cleared; MakePrompt clears it.
			if(isSilent && !_SilentReplacements.ContainsKey(range)) {
				_SilentReplacements.Add(range, range);
			}
		}
		public void AddReplacement(FileSourceRange range, FileChange change) {
			if(range == null || change == null)
				return;
			FileChangeCollection changes = new FileChangeCollection();
			changes.Add(change);
			AddReplacements(range, changes);
		}
		public void AddReplacements(IDictionary<FileSourceRange, FileChangeCollection> replacements) {
			if(replacements == null) return;
			foreach(FileSourceRange range in replacements.Keys) {
				AddReplacements(range, replacements[range]);
			}
		}
		#endregion
		#region RemoveReplacement
		/// <summary>
		/// Range.File must be a PathElement; the lookup goes by path and range, so any equal
		/// location removes the stored entry from all three dictionaries.
		/// </summary>
		public void RemoveReplacements(FileSourceRange range) {
			RemoveReplacements(((PathElement)range.File).FilePath, range.Range);
		}
		public void RemoveReplacements(string filePath, SourceRange range) {
			FileSourceRange fileRange = GetReplacement(filePath, range);
			if(fileRange == null)
				return;
			_Replacements.Remove(fileRange);
			_States.Remove(fileRange);
			if(_SilentReplacements.ContainsKey(fileRange)) {
				_SilentReplacements.Remove(fileRange);
			}
		}
		#endregion
		/// <summary>
		/// 检查，返回匹配的范围
		/// </summary>
		public IEnumerable<FileSourceRange> GetReplacements(Predicate<FileSourceRange> check) {
			// The predicate runs over a snapshot list, so callers may add or remove replacements
			// while enumerating the result. A null predicate returns every range.
			List<FileSourceRange> ranges = new List<FileSourceRange>();
			foreach(FileSourceRange fileRange in _Replacements.Keys) {
				if(check == null || check(fileRange))
					ranges.Add(fileRange);
			}
			return ranges;
		}
		/// <summary>
		/// 返回首条匹配的文件范围
		/// </summary>
		public FileSourceRange GetFirstReplacement(Predicate<FileSourceRange> check) {
			// Yields the first match in dictionary enumeration order, or null when nothing
			// matches.
			foreach(FileSourceRange fileRange in GetReplacements(check)) {
				return fileRange;
			}
			return null;
		}
		/// <summary>
		/// 返回匹配的文件范围
		/// </summary>
		public FileSourceRange GetReplacement(string filePath, SourceRange range) {
			// This is a linear scan over all keys. "C:\A.cs" matches "c:\a.cs" because the path
			// compare ignores case, while the SourceRange must be equal.
			return GetFirstReplacement(
				fileRange => {
					string path = ((PathElement)fileRange.File).FilePath;
					SourceRange fileRangeRange = fileRange.Range;
					return (string.Compare(path, filePath, true) == 0 && fileRangeRange == range);
				}
			);
		}
		/// <summary>
		/// 返回已启用的范围
		/// </summary>
		public IEnumerable<FileSourceRange> GetEnabledReplacements() {
			// Only Selected counts as enabled, so a range in any other state is left out.
			return GetReplacements(
				fileRange => {
					ReplacementState state = GetReplacementState(fileRange);
					return (state == ReplacementState.Selected);
				}
			);
		}
		/// <summary>
		/// 返回已禁用的范围
		/// </summary>
		public IEnumerable<FileSourceRange> GetDisabledReplacements() {
			// Only Ignored counts as disabled; Selected ranges are left out.
			return GetReplacements(
				fileRange => {
					ReplacementState state = GetReplacementState(fileRange);
					return (state == ReplacementState.Ignored);
				}
			);
		}
		/// <summary>
		/// Returns null when neither the exact key nor the path-and-range scan finds an entry.
		/// </summary>
		public FileChangeCollection GetChanges(FileSourceRange range) {
			FileChangeCollection changes;
			if(_Replacements.TryGetValue(range, out changes))
				return changes;
			return GetChanges(((PathElement)range.File).FilePath, range.Range);
		}
		public FileChangeCollection GetChanges(string filePath, SourceRange range) {
			FileSourceRange fileRange = GetReplacement(filePath, range);
			if(fileRange == null)
				return null;
			return (FileChangeCollection)_Replacements[fileRange];
		}
		/// <summary>
		/// 返回已启用的数据
		/// </summary>
		public FileChangeCollection GetEnabledChanges() {
			// Concatenates the change lists of all Selected ranges in dictionary order into a new
			// collection, so changing the result does not affect the stored lists.
			FileChangeCollection enabledChanges = new FileChangeCollection();
			IEnumerable<FileSourceRange> enabledRanges = GetEnabledReplacements();
			foreach(FileSourceRange range in enabledRanges) {
				FileChangeCollection changes = GetChanges(range);
				if(changes != null) {
					enabledChanges.AddRange(changes);
				}
			}
			return enabledChanges;
		}
		/// <summary>
		/// 检查存在性
		/// </summary>
		public bool ContainsReplacement(FileSourceRange range) {
			if(_Replacements.ContainsKey(range))
				return true;
			// A range with no file can only match as an exact key, so it is reported missing here.
			if(range.File == null)
				return false;
			return ContainsReplacement(((PathElement)range.File).FilePath, range.Range);
		}
		/// <summary>
		/// 检查存在性
		/// </summary>
		public bool ContainsReplacement(string filePath, SourceRange range) {
			return (GetReplacement(filePath, range) != null);
		}
		/// <summary>
		/// 返回文件范围状态
		/// </summary>
		public ReplacementState GetReplacementState(string filePath, SourceRange range) {
			// Ignored is also returned for invalid input and unknown ranges, so callers cannot
			// tell a missing range from an ignored one.
			if(string.IsNullOrEmpty(filePath) || range.IsEmpty)
				return ReplacementState.Ignored;
			FileSourceRange fileRange = GetReplacement(filePath, range);
			if(fileRange == null || !_States.ContainsKey(fileRange))
				return ReplacementState.Ignored;
			return _States[fileRange];
		}
		/// <summary>
		/// 设置文件范围状态
		/// </summary>
		public void SetReplacementState(string filePath, SourceRange range, ReplacementState state) {
			// Unknown ranges and invalid input are skipped silently. The event fires only when the
			// state actually changes.
			if(string.IsNullOrEmpty(filePath) || range.IsEmpty)
				return;
			FileSourceRange fileRange = GetReplacement(filePath, range);
			if(fileRange == null || !_States.ContainsKey(fileRange))
				return;
			ReplacementState stateOld = _States[fileRange];
			if(stateOld == state)
				return;
			_States[fileRange] = state;
			OnReplacementStateChanged(fileRange, stateOld, state);
		}
		/// <summary>
		/// Null input gives Default. A range found in the silent set, either directly or through
		/// its stored match, gives Silent. Anything else, including a range never added, gives
		/// Prompt.
		/// </summary>
		public ConfirmChangesMode GetReplacementMode(FileSourceRange range) {
			if(range == null || range.File == null)
				return ConfirmChangesMode.Default;
			if(_SilentReplacements.ContainsKey(range))
				return ConfirmChangesMode.Silent;
			FileSourceRange enumedRange = GetReplacement(((PathElement)range.File).FilePath, range.Range);
			if(enumedRange != null && _SilentReplacements.ContainsKey(enumedRange))
				return ConfirmChangesMode.Silent;
			return ConfirmChangesMode.Prompt;
		}
		public ReplacementState GetReplacementState(FileSourceRange range) {
			if(range == null || range.File == null)
				return ReplacementState.Ignored;
			if(_States.ContainsKey(range))
				return _States[range];
			return GetReplacementState(((PathElement)range.File).FilePath, range.Range);
		}
		/// <summary>
		/// An exact key is updated in place. Otherwise the path-and-range overload is used, which
		/// resolves to the stored key before raising the event.
		/// </summary>
		public void SetReplacementState(FileSourceRange range, ReplacementState state) {
			if(range == null || range.File == null)
				return;
			if(_States.ContainsKey(range)) {
				ReplacementState stateOld = _States[range];
				if(stateOld != state) {
					_States[range] = state;
					OnReplacementStateChanged(range, stateOld, state);
				}
			}
			else {
				SetReplacementState(((PathElement)range.File).FilePath, range.Range, state);
			}
		}
		/// <summary>
		/// Only an element whose first-name range is already registered can be made silent; the
		/// flag goes on the stored key.
		/// </summary>
		public void MakeSilent(IElement element) {
			if(element == null)
				return;
			FileSourceRange fileRangeElement = GetRangeForElement(element);
			FileSourceRange repRange = GetReplacement(((PathElement)fileRangeElement.File).FilePath, fileRangeElement.Range);
			if(repRange == null)
				return;
			if(!_SilentReplacements.ContainsKey(repRange)) {
				_SilentReplacements.Add(repRange, repRange);
			}
		}
		public void MakePrompt(IElement element) {
			if(element == null)
				return;
			FileSourceRange fileRangeElement = GetRangeForElement(element);
			FileSourceRange repRange = GetReplacement(((PathElement)fileRangeElement.File).FilePath, fileRangeElement.Range);
			if(repRange == null)
				return;
			if(_SilentReplacements.ContainsKey(repRange)) {
				_SilentReplacements.Remove(repRange);
			}
		}
		public void Clear() {
			_Replacements.Clear();
			_States.Clear();
		}
		/// <summary>
		/// 统计结果
		/// </summary>
		public string GetPromptStatisticMessage() {
			// Counts only ranges that are not silent, and counts files by distinct Name. With
			// non-silent ranges in a.cs, a.cs and b.cs the result is "Found 3 replacements in 2
			// files".
			if(_Replacements == null || _Replacements.Count == 0)
				return GetStatisticMessage(0, 0);
			Hashtable table = new Hashtable();
			List<FileSourceRange> ranges = new List<FileSourceRange>();
			foreach (FileSourceRange fileRange in _Replacements.Keys) {
				if(fileRange == null || fileRange.File == null)
					continue;
				if(IsSilent(fileRange))
					continue;
				ranges.Add(fileRange);
				// Files are counted by Name, not path, so two files with the same name in
				// different folders count once.
				if(!table.ContainsKey(((BaseElement)fileRange.File).Name)) {
					table.Add(((BaseElement)fileRange.File).Name, null);
				}
			}
			return GetStatisticMessage(table.Count, ranges.Count);
		}
		public string GetStatisticMessage() {
			if(_Replacements == null || _Replacements.Count == 0)
				return GetStatisticMessage(0, 0);
			Hashtable table = new Hashtable();
			foreach(FileSourceRange fileRange in _Replacements.Keys) {
				if(fileRange == null || fileRange.File == null)
					continue;
				if(!table.ContainsKey(((BaseElement)fileRange.File).Name)) {
					table.Add(((BaseElement)fileRange.File).Name, null);
				}
			}
			// The reference count includes silent ranges and ranges without a file, while the file
			// count skips ranges without a file.
			return GetStatisticMessage(table.Count, _Replacements.Count);
		}
		/// <summary>
		/// (0, 1) gives "Found 1 replacement", and (1, 2) gives "Found 2 replacements in 1 file". A
		/// negative fileCount returns an empty string.
		/// </summary>
		public static string GetStatisticMessage(int fileCount, int referenceCount) {
			string statistic = string.Empty;
			string replacement = referenceCount == 1 ? "replacement" : "replacements";
			if(fileCount == 0) {
				statistic = string.Format("Found {0} {1}", referenceCount, replacement);
			}
			else if(fileCount == 1) {
				statistic = string.Format("Found {0} {1} in {2} file", referenceCount, replacement, fileCount);
			}
			else if(fileCount > 1) {
				statistic = string.Format("Found {0} {1} in {2} files", referenceCount, replacement, fileCount);
			}
			return statistic;
		}
		#region Properties
		/// <summary>
		/// Returns the live key collection, not a copy, so adding or removing replacements while
		/// enumerating it throws.
		/// </summary>
		public IEnumerable<FileSourceRange> Replacements { get { return _Replacements.Keys; } }
		/// <summary>
		/// Exposes the state dictionary itself, so the pairs reflect later changes.
		/// </summary>
		public IEnumerable<KeyValuePair<FileSourceRange, ReplacementState>> ReplacementStates { get { return _States; } }
		public int Count { get { return _Replacements == null ? 0 : _Replacements.Count; } }
		public FileFormattingCollection Formatting {
			get {
				if(_Formatting == null)
					_Formatting = new FileFormattingCollection();
				return _Formatting;
			}
		}
		#endregion
		/// <summary>
		/// Raised only by the SetReplacementState overloads, with the stored key and the old and
		/// new states.
		/// </summary>
		public event EventHandler<ReplacementStateChangedEventArgs> ReplacementStateChanged;
	}
}
