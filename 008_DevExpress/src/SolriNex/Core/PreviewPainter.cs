/*
 * Shows and hides a preview of code changes in the editor. The replaced range is struck through,
 * the start of any new text gets an insertion mark, and the new text is shown in a code preview
 * window. Items are first collected through the AddPreviewForChange and AddCodePreview overloads.
 * ShowPreview then turns them into adornments, attaches them to a text view, lets preview windows
 * adjust against the marked ranges and invalidates the affected areas. The painter listens to the
 * editor foreground paint event while showing; HidePreviewItems and HidePreviewWindows undo the
 * work, and Dispose hides and clears the windows.
 */
using System;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Drawing;
using System.Windows.Forms;

using ZenmeRixColor = DevExpress.Utils.DXColor;
using CoreConstants = DevExpress.ZenmeRix.Constants;

using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Core.Replacement;

namespace DevExpress.SolriNex.Core {
	public class PreviewPainter : IDisposable {
		/// <summary>
		/// Adornments built from _PreviewItems by CreatePreviewAdornments, attached to a view by
		/// ShowPreviewAdornments and cleared in HidePreviewItems.
		/// </summary>
		SimpleViewAdornmentGroup _PreviewAdornments;
		/// <summary>
		/// Null entries are tolerated here because every loop over this list skips them.
		/// </summary>
		List<PreviewItem> _PreviewItems;
		/// <summary>
		/// Windows opened by AddCodePreview or passed in; HidePreviewWindows hides them and by
		/// default clears this list.
		/// </summary>
		List<DevExpress.SolriNex.Common.ICodePreviewWindow> _PreviewWindows;
		/// <summary>
		/// True while EventNexus_EditorPaintForeground is subscribed, so the handler is added at
		/// most once and removed only if it was added.
		/// </summary>
		bool _HandlingEditorForegroundPaint;

		#region Constructors
		public PreviewPainter() {
			_PreviewAdornments = new SimpleViewAdornmentGroup();
			_PreviewItems = new List<PreviewItem>();
			_PreviewWindows = new List<ICodePreviewWindow>();
		}
		/// <summary>
		/// AddRange throws if either sequence is null; unlike the Add methods, entries are not
		/// checked for null here.
		/// </summary>
		public PreviewPainter(IEnumerable<PreviewItem> previewItems, IEnumerable<ICodePreviewWindow> previewWindows)
			: this() {
			_PreviewItems.AddRange(previewItems);
			_PreviewWindows.AddRange(previewWindows);
		}
		#endregion

		#region Properties
		/// <summary>
		/// As an iterator it reads the list lazily each time it is enumerated, and yields nothing
		/// for an empty list.
		/// </summary>
		protected IEnumerable<ICodePreviewWindow> PreviewWindows {
			get {
				if (_PreviewWindows != null && _PreviewWindows.Count > 0) {
					foreach (ICodePreviewWindow window in _PreviewWindows) {
						yield return window;
					}
				}
			}
		}
		#endregion

		#region Methods
		void ShowPreviewAdornments(TextView view) {
			if (_PreviewAdornments == null)
				return;
			_PreviewAdornments.Add(view);
		}
		void ClearPreviewAdornments() {
			if (_PreviewAdornments == null)
				return;
			_PreviewAdornments.Clear();
		}
		/// <summary>
		/// Each item's rectangle grows by two space widths on the left and right and one line
		/// height on the top and bottom, so marks drawn past the text's edges are repainted too.
		/// With space width 7 and line height 16, a 100×16 rectangle becomes 128×48.
		/// </summary>
		void GdiInvalidatePreviews(TextView textView) {
			if (_PreviewItems == null || _PreviewItems.Count == 0 || textView == null) return;
			IGdiTextView gdiView = textView as IGdiTextView;
			if (gdiView == null) return;
			int borderWidth = textView.SpaceWidth * 2;
			int borderHeight = textView.LineHeight;
			SourceRange range;
			Rectangle rectangle;
			foreach (PreviewItem item in _PreviewItems) {
				if (item == null)
					continue;
				range = item.Range;
				rectangle = gdiView.GetRectangleFromRange(range);
				rectangle.Inflate(borderWidth, borderHeight);
				gdiView.Invalidate(rectangle);
			}
		}
		/// <summary>
		/// Subscribes only when there are items to paint and no subscription exists yet; windows
		/// alone do not cause a hook.
		/// </summary>
		void HookEditorPaintForegroundIfNeeded() {
			if (!_HandlingEditorForegroundPaint && _PreviewItems.Count > 0) {
				_HandlingEditorForegroundPaint = true;
				EventNexus.EditorPaintForeground += new EditorPaintEventHandler(EventNexus_EditorPaintForeground);
			}
		}
		void AddPreviewAdornment(ITextViewAdornment preview) {
			if (_PreviewAdornments == null)
				return;

			_PreviewAdornments.AddPreview(preview);
		}
		/// <summary>
		/// Items whose CreatePreviewAdornment returns null are skipped.
		/// </summary>
		void CreatePreviewAdornments() {
			if (_PreviewItems == null || _PreviewItems.Count == 0)
				return;
			foreach (PreviewItem item in _PreviewItems) {
				if (item == null)
					continue;
				ITextViewAdornment adornment = item.CreatePreviewAdornment();
				if (adornment != null)
					AddPreviewAdornment(adornment);
			}
		}
		/// <summary>
		/// Gives each window the item ranges visible in the view so it can adjust its location
		/// against them.
		/// </summary>
		void CorrectPreviewWindowPositions(TextView view) {
			IEnumerable<SourceRange> ranges = GetPreviewRanges(view);
			foreach (ICodePreviewWindow window in _PreviewWindows) {
				if (window != null)
					window.CorrectLocation(ranges);
			}
		}
		internal void Add(ICodePreviewWindow window) {
			if (window != null)
				_PreviewWindows.Add(window);
		}
		internal void Add(PreviewItem previewItem) {
			if (previewItem != null) 
				_PreviewItems.Add(previewItem);
		}
		/// <summary>
		/// With no changes it returns null and null expansions. Otherwise ranges and expansions are
		/// added in pairs, and changes with an empty range are dropped from both, so index i in one
		/// list matches index i in the other.
		/// </summary>
		protected virtual SourceRangeCollection GetPreviewRanges(FileChangeCollection changes, out StringCollection expansions) {
			expansions = null;
			if (changes == null || changes.Count == 0)
				return null;
			expansions = new StringCollection();
			SourceRangeCollection ranges = new SourceRangeCollection(null);
			for (int i = 0; i < changes.Count; i++) {
				string expansion;
				SourceRange range = GetPreviewRange(changes[i], out expansion);
				if (!range.IsEmpty) {
					ranges.Add(range);
					expansions.Add(expansion);
				}
			}
			return ranges;
		}
		/// <summary>
		/// The expansion is the change text with spaces, commas and line breaks trimmed from both
		/// ends, e.g. ", Foo()\r\n" gives "Foo()"; the range is returned unchanged.
		/// </summary>
		protected virtual SourceRange GetPreviewRange(FileChange change, out string expansion) {
			expansion = string.Empty;
			if (change == null)
				return SourceRange.Empty;
			expansion = change.Text;
			expansion = expansion.TrimStart(new char[] { ' ', ',', '\r', '\n' });
			expansion = expansion.TrimEnd(new char[] { ' ', ',', '\r', '\n' });
			return change.Range;
		}
		/// <summary>
		/// Removing a freshly built delegate works because delegates on the same method and target
		/// compare equal.
		/// </summary>
		protected void UnHookEditorForegroundPaint() {
			if (_HandlingEditorForegroundPaint) {
				_HandlingEditorForegroundPaint = false;
				EventNexus.EditorPaintForeground -= new EditorPaintEventHandler(EventNexus_EditorPaintForeground);
			}
		}
		/// <summary>
		/// Hides each non-null window without removing it from the list.
		/// </summary>
		protected virtual void HidePreviewWindowsInternal(bool clear) {
			foreach (ICodePreviewWindow window in _PreviewWindows) {
				if (window != null)
					window.HidePreview();
			}
			
		}
		/// <summary>
		/// Only the disposing path acts: it hides and clears the windows and removes the paint
		/// hook, leaving items and adornments as they are.
		/// </summary>
		protected virtual void Dispose(bool disposing) {
			if (disposing) {
				HidePreviewWindows();
			}
		}

		/// <summary>
		/// Invalidation runs last so the view repaints with the adornments already attached. A null
		/// view does nothing.
		/// </summary>
		public void ShowPreview(TextView textView) {
			if (textView == null)
				return;
			HookEditorPaintForegroundIfNeeded();
			CorrectPreviewWindowPositions(textView);
			CreatePreviewAdornments();
			ShowPreviewAdornments(textView);
			GdiInvalidatePreviews(textView);
		}
		/// <summary>
		/// Invalidation runs before the list is cleared because it needs each item's range. The
		/// paint handler stays subscribed but returns early once the list is empty.
		/// </summary>
		public void HidePreviewItems(TextView textView) {
			ClearPreviewAdornments();
			if (_PreviewItems != null) {
				GdiInvalidatePreviews(textView);
				_PreviewItems.Clear();
			}
		}

		public void Dispose() {
			Dispose(true);
		}
		public void HidePreviewWindows() {
			HidePreviewWindows(true);
		}
		/// <summary>
		/// With clear false the windows are hidden but kept, so ShowPreviewWindows can show them
		/// again; the paint hook is removed either way.
		/// </summary>
		public void HidePreviewWindows(bool clear) {
			if (_PreviewWindows == null)
				return;

			HidePreviewWindowsInternal(clear);
			if (clear)
				_PreviewWindows.Clear();
			UnHookEditorForegroundPaint();
		}
		/// <summary>
		/// Re-shows every kept window and re-subscribes the paint handler only if items remain.
		/// </summary>
		public void ShowPreviewWindows() {
			if (_PreviewWindows == null)
				return;
			foreach (ICodePreviewWindow window in _PreviewWindows) {
				if (window != null)
					window.ShowPreview();		
			}
			HookEditorPaintForegroundIfNeeded();
		}

		public void AddPreviewForChange(FileChange change) {
			AddPreviewForChange(null, change);
		}
		/// <summary>
		/// Turns one change into its range and trimmed text, then adds the same marks as the range
		/// overload.
		/// </summary>
		public void AddPreviewForChange(TextView view, FileChange change) {
			if (change == null)
				return;
			string newExpansion;
			SourceRange range = GetPreviewRange(change, out newExpansion);
			AddPreviewForChange(view, range, newExpansion);
		}
		public void AddPreviewForChanges(FileChangeCollection changes) {
			AddPreviewForChanges(null, changes);
		}
		/// <summary>
		/// Pairs are walked up to the shorter list, which GetPreviewRanges keeps equal in length,
		/// and each range is converted to its LogicalRange first.
		/// </summary>
		public void AddPreviewForChanges(TextView view, FileChangeCollection changes) {
			if (changes == null || changes.Count == 0)
				return;
			StringCollection expansions;
			SourceRangeCollection ranges = GetPreviewRanges(changes, out expansions);
			if (ranges == null || ranges.Count == 0)
				return;

			if (expansions == null || expansions.Count == 0)
				return;
			int max = Math.Min(ranges.Count, expansions.Count);
			for (int i = 0; i < max; i++) {
				string newExpansion = expansions[i];
				SourceRange range = ranges[i].LogicalRange;
				AddPreviewForChange(view, range, newExpansion);
			}
		}
		public void AddPreviewForChange(SourceRange range, string newExpansion) {
			AddPreviewForChange(null, range, newExpansion);
		}
		/// <summary>
		/// An empty range adds nothing. Non-empty new text opens a code preview window at the
		/// logical start and marks that point with an insert symbol. The range is always struck
		/// through, so a pure deletion gets only the strikethrough.
		/// </summary>
		public void AddPreviewForChange(TextView view, SourceRange range, string newExpansion) {
			if (range.IsEmpty)
				return;
			if (!String.IsNullOrEmpty(newExpansion)) {
				SourcePoint start = range.LogicalRange.Start;
				AddCodePreview(view, start, newExpansion);
				Add(new InsertSymbolPreviewItem(start));
			}
			Add(new StrikethroughPreviewItem(range.LogicalRange));
		}
		/// <summary>
		/// With no view every range counts as visible; otherwise both ends must be on visible
		/// lines, so a range partly scrolled off is excluded.
		/// </summary>
		bool IsInView(TextView view, SourceRange range) {
			if (view == null) return true;

			if (range.IsEmpty) return false;
			return view.LineOffsetIsVisible(range.Start) && view.LineOffsetIsVisible(range.End);
		}

		public void AddCodePreview(SourcePoint location, string code) { AddCodePreview(location, code, false); }
		public void AddCodePreview(TextView view, SourcePoint location, string code) { AddCodePreview(view, location, code, false); }
		public void AddCodePreview(SourcePoint location, string code, bool moveByHalfLineUp) { AddCodePreview(null, location, code, moveByHalfLineUp); }
		/// <summary>
		/// A null view falls back to the active text view. The window is filled, shown at once and
		/// kept so HidePreviewWindows can hide it; if no window is obtained, nothing is added.
		/// </summary>
		public void AddCodePreview(TextView view, SourcePoint location, string code, bool moveByHalfLineUp) {
			if (view == null)
				view = SolriNex.TextViews.Active;
			ICodePreviewWindow window = SolriNex.Content.GetCodePreviewWindowInstance(view, location, moveByHalfLineUp, false) as ICodePreviewWindow;
			if (window == null)
				return;
			window.AddCode(code);
			window.ShowPreview();
			Add(window);
		}
		public IEnumerable<SourceRange> GetPreviewRanges() {
			return GetPreviewRanges(null);
		}
		/// <summary>
		/// Lazily yields the range of each non-null item visible in the view; a null view yields
		/// them all.
		/// </summary>
		public IEnumerable<SourceRange> GetPreviewRanges(TextView view) {
			if (_PreviewItems == null)
				yield break;
			foreach (PreviewItem item in _PreviewItems) {
				if (item == null)
					continue;
				if (!IsInView(view, item.Range))
					continue;
				yield return item.Range;
			}
		}

		/// <summary>
		/// Runs on every editor foreground paint and reads the item list at that moment. An item
		/// paints nothing if its CreateGdiPainter returns null or the view is not a GDI view.
		/// </summary>
		void EventNexus_EditorPaintForeground(EditorPaintEventArgs ea) {
			if (_PreviewItems == null || _PreviewItems.Count == 0)
				return;
			foreach (PreviewItem item in _PreviewItems) {
				IGdiTextView gdiView = ea.TextView as IGdiTextView;

				if (item == null)
					continue;
				GdiPathPainter painter = item.CreateGdiPainter(ea.TextView) as GdiPathPainter;
				if (painter != null && gdiView != null) {
					painter.Paint(gdiView.Graphics);
				}
			}
		}
		#endregion

	}


}
