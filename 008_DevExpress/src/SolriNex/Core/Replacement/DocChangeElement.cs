/*
 * Collects the edits aimed at one document and applies them as a single pass, then formats the
 * affected member. The target is either an open TextDocument or a SourceFile on disk with no open
 * document. Callers queue Change objects with AddChange, then call ApplyChanges once. ApplyChanges
 * clears every change's links, executes the changes in order, and formats the method, property or
 * accessor around the first change. After that pass, _TextWasChanged blocks any rerun and makes
 * FormFileChanges return an empty set. Around each change, other zero-length changes inside its
 * range are made fully pushable and then restored. DocChangeElementCollection is a typed list of
 * these elements.
 */
#region Using Directives

using System;
using System.Collections;
using System.ComponentModel;
using System.Collections.Specialized;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.TextBuffers;

#endregion

namespace DevExpress.SolriNex.Core.Replacement
{
	public class DocChangeElement : IDocChangeElement
	{
		#region Internal members

		TextDocument _Document;
		SourceFile _DiskFile;
		/// <summary>
		/// Cache of linked-identifier lists, keyed by link text and filled lazily by
		/// GetDefaultLinksList.
		/// </summary>
		Hashtable _DefaultLinkLists;
		private string _DocumentFullName;
		private ChangeCollection _Changes;
		/// <summary>
		/// Set in the finally block of ApplyChanges, so it is set even when a change throws; once
		/// true, ApplyChanges does nothing more and FormFileChanges returns an empty collection.
		/// </summary>
		private bool _TextWasChanged;
		private bool _FormatNecessity;
		private bool _SingleParsing;
		/// <summary>
		/// The zero-length changes whose push options BeginUpdate overrode for the change now
		/// running; EndUpdate restores them and empties this list.
		/// </summary>
		private ChangeCollection _ModifiedChanges;

		/// <summary>
		/// Shared setup for both public constructors, which chain to it before filling in the
		/// target and the two change lists.
		/// </summary>
		private DocChangeElement() : base()
		{
			_TextWasChanged = false;
			_FormatNecessity = false;
			_SingleParsing = false;
			_DefaultLinkLists = new Hashtable();
		}

		public DocChangeElement(TextDocument document) : this()
		{
			_Document = document;
			_DocumentFullName = document.FullName;
			_Changes = new ChangeCollection();
			_ModifiedChanges = new ChangeCollection();
		}

		/// <summary>
		/// Disk-only form: _Document stays null, so IsDiscChange is true and FileNode returns this
		/// SourceFile.
		/// </summary>
		public DocChangeElement(SourceFile diskFile) : this()
		{
			_Document = null;
			_DiskFile = diskFile;
			_DocumentFullName = diskFile.Name;
			_Changes = new ChangeCollection();
			_ModifiedChanges = new ChangeCollection();
		}

		/// <summary>
		/// Compares by reference against every open text document, so a document that has been
		/// closed, or replaced by another instance, counts as invalid.
		/// </summary>
		private bool IsDocumentValid()
		{
			if (_Document == null)
				return false;

			foreach (TextDocument doc in SolriNex.Documents.AllTextDocuments)
			{
				if (doc == _Document)
					return true;
			}
			return false;
		}

		/// <summary>
		/// Returns the element itself when it already is a method, property or accessor; otherwise
		/// it checks the parent method, then the parent property, then the parent event accessor,
		/// and returns the first one found.
		/// </summary>
		private LanguageElement GetParentMethodOrProperty(LanguageElement element)
		{
			if (element == null)
				return null;

			if ((element is Method) || (element is Property) || (element is Accessor))
				return element;

			Method method1;
			method1 = element.GetParentMethod();
			if (method1 != null)
				return method1;

			Property property1;
			property1 = element.GetParentProperty();
			if (property1 != null)
				return property1;

			Accessor accessor1;
			accessor1 = element.GetParentEventAccessor();
			if (accessor1 != null)
				return accessor1;

			return null;
		}

		/// <summary>
		/// Returns null when there is no open document or no identifier storage for it, so
		/// disk-only elements never get link lists.
		/// </summary>
		private ILinkedIdentifierList CreateNewLinkList()
		{
			ILinkedIdentifierList result = null;

			if (_Document == null)
				return result;

			ILinkedIdentifierStorage storage;
			storage = SolriNex.LinkedIdentifiers.GetStorage(_Document);
			if (storage == null)
				return result;

			result = storage.NewList();
			result.Options = LinkedIdentifierListOptions.AllowsOne;
			return result;
		}

		/// <summary>
		/// Uses only the start of the first queued change. It finds the element at that point in
		/// the file tree and widens to its enclosing member, whose range becomes the one to format.
		/// Any missing step gives SourceRange.Empty.
		/// </summary>
		private SourceRange GetFormatRange()
		{
			SourceRange result = SourceRange.Empty;

			if (this.FileNode == null)
				return result;

			if ((_Changes == null) || (_Changes.Count == 0))
				return result;

			SourceRange firstChanhgeRange;
			firstChanhgeRange = _Changes[0].GetChangeRange();
			if (firstChanhgeRange.Start == SourcePoint.Empty)
				return result;

			LanguageElement element;
			element = this.FileNode.GetChildAt(firstChanhgeRange.Start);
			if (element == null)
				return result;

			LanguageElement parentMethod;
			parentMethod = this.GetParentMethodOrProperty(element);
			if (parentMethod == null)
				return result;

			return parentMethod.Range;
		}

		private void FormatCode(SourceRange range)
		{
			if ((range == SourceRange.Empty) || (_Document == null))
				return;

			_Document.Format(range);
		}

		/// <summary>
		/// A zero-length range adds nothing to the union. Example: (1,1)-(1,5) and (3,2)-(4,1) give
		/// start (1,1) and end (4,1); combining (2,3)-(2,3) with anything returns the other range.
		/// </summary>
		private SourceRange CombineRanges(SourceRange first, SourceRange second)
		{
			if ((first == SourceRange.Empty) && (second == SourceRange.Empty))
				return SourceRange.Empty;
			
			if ((first == SourceRange.Empty) || (first.Start == first.End))
				return second;

			if ((second == SourceRange.Empty) || (second.Start == second.End))
				return first;

			// Both ranges are converted to LogicalRange before their start and end points are
			// compared.
			first = first.LogicalRange;
			second = second.LogicalRange;

			SourcePoint start;
			start = first.Start;
			if (second.Start < start)
				start = second.Start;

			SourcePoint end;
			end = first.End;
			if (second.End > end)
				end = second.End;

			return new SourceRange(start, end);

		}

		/// <summary>
		/// Picks the queued changes whose range is a single point lying inside the given range, for
		/// example insertions inside a block being replaced.
		/// </summary>
		private ChangeCollection GetSinglePointChanges(SourceRange range)
		{
			ChangeCollection result = new ChangeCollection();

			if (range.IsEmpty)
				return result;

			for (int i = 0; i < _Changes.Count; i++)
			{
				SourceRange changeRange;
				changeRange = _Changes[i].GetChangeRange();
				if ((changeRange.Start == changeRange.End) && 
					range.Contains(changeRange))
				{
					result.Add(_Changes[i]);
				}
			}
			return result;
		}

		/// <summary>
		/// Saves and overrides the push options of every other zero-length change that lies inside
		/// this change's range, and records them so that EndUpdate can undo exactly those.
		/// </summary>
		private void BeginUpdate(Change change)
		{
			// This prevents overlapping changes from stopping when zero-length changes overlap changes.
			_ModifiedChanges.Clear();
			if (change == null)
				return;

			SourceRange changeRange;
			changeRange = change.GetChangeRange();
			
			ChangeCollection changes;
			changes = GetSinglePointChanges(changeRange);
			if (changes == null)
				return;

			for (int i = 0; i < changes.Count; i++)
			{
				if ((object)changes[i] != change)
				{
					changes[i].SavePushOptions();
					changes[i].MakeTotallyPushable();
					_ModifiedChanges.Add(changes[i]);
				}
			}
		}
		
		/// <summary>
		/// The finally clause empties the list even if a restore throws, so the next change never
		/// restores stale entries.
		/// </summary>
		private void EndUpdate()
		{
			// Cleanup modified changes
			if ((_ModifiedChanges == null) || (_ModifiedChanges.Count == 0))
				return;

			try
			{
				for (int i = 0; i < _ModifiedChanges.Count; i++)
				{
					_ModifiedChanges[i].RestoreDefaultPushOptions();
				}
			}
			finally
			{
				_ModifiedChanges.Clear();
			}
		}

		private void ExecuteCustomChange(Change change, DocChangeContext context)
		{
			// All VS edit points are limit type.
			// For VS edit points that moves text is possible effect: 
			// all limit edit points that are in the change range are transferred to begin or and of the change.
			// It is not right in the case when change is line change.
			// For that case we revert large pushable value for all effected changes.
			if (change == null)
				return;

			BeginUpdate(change);
			try
			{
				change.Execute(context);
			}
			finally
			{
				EndUpdate();
			}
		}
        #endregion

        #region IDocChangeElement Members

		public void AddChange(Change change)
		{
			if (change == null)
				return;

			_Changes.Add(change);
		}

		public void ApplyChanges()
		{
			this.ApplyChanges(null);
		}

		public void ApplyChanges(DocChangeContext context)
		{
			if (_TextWasChanged)
				return;

			// With no context and SingleParsing set, the source is reparsed first so that
			// GetFormatRange walks an up-to-date tree.
			if ((context == null) && _SingleParsing)
				SolriNex.Source.ParseIfTextChanged();

			SourceRange range;
			range = this.GetFormatRange();
			// Binding the format range to the document lets it follow the edits that are about to
			// shift the text.
			if ((_Document != null) && (range != SourceRange.Empty))
				range.BindToCode(_Document);

			try
			{
                // Links are cleared on all changes before any change runs, so no execution meets
                // links left over from an earlier setup.
                for (int i = 0; i < _Changes.Count; i++)
                {
                    _Changes[i].ClearLinks();
                }
	
				// Execute changes
				for (int i = 0; i < _Changes.Count; i++)
				{
					ExecuteCustomChange(_Changes[i], context);
				}
			}
			finally
			{
				// Runs even after a failure: the binding is removed and the tracked range
				// formatted. FormatCode skips an empty range or a disk-only element.
				if (!range.IsEmpty && range.IsBoundToCode)
					range.RemoveBinding();
				this.FormatCode(range);
				// Set final state
				_TextWasChanged = true;
			}
		}

		/// <summary>
		/// Saves each change's current options first, so RestoreDefaultPushOptions can bring them
		/// back.
		/// </summary>
		public void MakeTotallyPushable()
		{
			for (int i = 0; i < _Changes.Count; i++)
			{
				_Changes[i].SavePushOptions();
				_Changes[i].MakeTotallyPushable();
			}
		}

		public void RestoreDefaultPushOptions()
		{
			for (int i = 0; i < _Changes.Count; i++)
			{
				_Changes[i].RestoreDefaultPushOptions();
			}
		}

		/// <summary>
		/// Swaps in a new document instance for the same file and rebinds every queued change to
		/// it; a null argument leaves everything unchanged.
		/// </summary>
		public void RefreshDocument(TextDocument newDocument)
		{
			if (newDocument == null)
				return;
	
			_Document = newDocument;
			for (int i = 0; i < _Changes.Count; i++)
			{
				_Changes[i].BindToCode();
			}
		}

		/// <summary>
		/// Returns null for a null or empty key. One list is created per distinct text and reused.
		/// If creation fails, nothing is cached, so a later call tries again.
		/// </summary>
		public ILinkedIdentifierList GetDefaultLinksList(string linkText)
		{
			if ((linkText == null) || (linkText == String.Empty) || (_DefaultLinkLists == null))
				return null;

			// Create default list
			if (!_DefaultLinkLists.ContainsKey(linkText))
			{
				ILinkedIdentifierList list;
				list = this.CreateNewLinkList();
				if (list == null)
					return null;
				_DefaultLinkLists.Add(linkText, list);
			}

			return _DefaultLinkLists[linkText] as ILinkedIdentifierList;
		}

		[ EditorBrowsable(EditorBrowsableState.Never ) ]
		public FileChangeCollection FormFileChanges(DocChangeContext context)
		{
			FileChangeCollection result = new FileChangeCollection();

			// Only SetTextChange entries contribute; each adds its own file changes to the shared
			// result.
			if (_TextWasChanged)
				return result;

			for (int i = 0; i < _Changes.Count; i++)
			{
				SetTextChange change = _Changes[i] as SetTextChange;
				if (change != null)
					change.AddFileChanges(result, context);
			}
			return result;
		}

		/// <summary>
		/// Union of the non-empty ranges of every SetTextChange, built pairwise with CombineRanges;
		/// other change kinds are ignored.
		/// </summary>
		public SourceRange GetChangesRange()
		{
			SourceRange result = SourceRange.Empty;
			if ((_Changes == null) || (_Changes.Count == 0))
				return result;
			for (int i = 0; i < _Changes.Count; i++)
			{
				SetTextChange setTextChange = _Changes[i] as SetTextChange;
				if ((setTextChange != null) && (!setTextChange.Range.IsEmpty))
					result = this.CombineRanges(result, setTextChange.Range);
			}
			return result;
		}

		/// <summary>
		/// Joins the NewText of every SetTextChange whose text is not empty, in queue order.
		/// </summary>
		public string GetChangesText()
		{
			if ((_Changes == null) || (_Changes.Count == 0))
				return String.Empty;
			StringCollection texts = new StringCollection();
			for (int i = 0; i < _Changes.Count; i++)
			{
				SetTextChange setTextChange = _Changes[i] as SetTextChange;
				if ((setTextChange == null) || (setTextChange.NewText == String.Empty))
					continue;
				
				texts.Add(setTextChange.NewText);
			}
			return SolriNex.StrUtil.JoinLines(texts);
		}

		/// <summary>
		/// Packs the combined range, the joined text and the applied flag into one argument object
		/// for this element's document.
		/// </summary>
		public TextChangeArgs GetTextChangeArgs()
		{
			SourceRange range;
			range = this.GetChangesRange();
			string text;
			text = this.GetChangesText();
			TextChangeArgs result = new TextChangeArgs(this.Document, range, text);
			result.TextWasChanged = _TextWasChanged;
			return result;
		}

		/// <summary>
		/// Concatenates each change's edit points in queue order, skipping changes that return
		/// null.
		/// </summary>
		public ArrayList GetEditPoints()
		{
			ArrayList result = new ArrayList();

			if ((_Changes == null) || (_Changes.Count == 0))
				return result;

			for (int i = 0; i < _Changes.Count; i++)
			{
				ArrayList points;
				points = _Changes[i].GetEditPoints();
				if (points != null)
					result.AddRange(points);
			}

			return result;
		}
		#endregion

		#region Properties

		public TextDocument Document
		{
			get { return _Document; }
		}

		public bool IsDiscChange
		{
			get { return (_Document == null); }
		}

		/// <summary>
		/// For an open document this is the document's file node cast with "as", so it is null when
		/// that node is not a SourceFile.
		/// </summary>
		public SourceFile FileNode 
		{
			get 
			{
				if (IsDiscChange)
					return _DiskFile;
				return _Document.FileNode as SourceFile; 
			}
		}

		public string DocumentFullName
		{
			get { return _DocumentFullName; }
		}

		public bool DocumentIsValid
		{
			get { return IsDocumentValid(); }
		}

		public ChangeCollection Changes
		{
			get { return _Changes; }
		}

		public bool FormatNecessity
		{
			get { return _FormatNecessity; }
			set { _FormatNecessity = value; }
		}

		public bool SingleParsing
		{
			get { return _SingleParsing; }
			set { _SingleParsing = value; }
		}

		#endregion
	}

	/// <summary>
	/// Typed wrapper over CollectionBase that holds DocChangeElement items.
	/// </summary>
	public class DocChangeElementCollection : CollectionBase
	{
		public int Add(DocChangeElement docChange)
		{
			return List.Add(docChange);
		}

		public void AddRange(DocChangeElementCollection changes)
		{
			// Goes through InnerList, so CollectionBase's insert hooks do not run for these items.
			InnerList.AddRange(changes);
		}

		public int IndexOf(DocChangeElement docChange)
		{
			return List.IndexOf(docChange);
		}

		public void Insert(int index, DocChangeElement docChange)
		{
			List.Insert(index, docChange);
		}

		public void Remove(DocChangeElement docChange)
		{
			List.Remove(docChange);
		}

		/// <summary>
		/// Matches by == on DocChangeElement, which compares references unless the type defines its
		/// own operator, and returns the stored item or null.
		/// </summary>
		public DocChangeElement Find(DocChangeElement docChange)
		{
			foreach(DocChangeElement DocChange in this)
			{
				if (DocChange == docChange)
					return DocChange;
			}
			return null;
		}
		public bool Contains(DocChangeElement docChange)
		{
			return (this.Find(docChange) != null);
		}

		/// <summary>
		/// Copies the items one by one into a new interface-level collection; a null source
		/// converts to null.
		/// </summary>
		public static implicit operator IDocChangeElementCollection(DocChangeElementCollection changes)
		{
			if (changes == null)
				return null;
			IDocChangeElementCollection result = new IDocChangeElementCollection();
			for (int i = 0; i < changes.Count ; i ++)
			{
				result.Add(changes[i]);
			}
			return result;
		}

		public DocChangeElement this[int index]
		{
			get
			{
				return (DocChangeElement)List[index];
			}
			set
			{
				List[index] = value;
			}
		}
	}
}
