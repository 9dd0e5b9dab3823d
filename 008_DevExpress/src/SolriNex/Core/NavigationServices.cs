/*
 * Looks up navigation providers that are registered as plug-in extensions under "Navigation", runs
 * them by name, and moves the editor to a parsed code element. Navigate opens the element's first
 * file. It then selects the element's first name range or puts the caret on it, or falls back to
 * the start of the element's first range. Next it makes that point visible. NeedCorrectScrollPos
 * and CorrectScrollPos then shift the scroll further for members, type declarations, targets that
 * were off-screen, or targets on an edge line. Providers builds a new array on each read, so
 * AvailableProviders and CanShowSmartTag filter a current snapshot.
 */
using System;
using System.Collections;
using System.ComponentModel;

using DevExpress.SolriNex.Menus;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core {
	public class NavigationServices : Service {
		public const string ExtensionName = "Navigation";
		private NavigationProviderBase _LastProvider;
		internal NavigationServices() : base() {
		}
		protected internal override void InitializeService(InitializeCause cause) {
		}
		protected internal override void FinalizeService(FinalizeCause cause) {
		}
		protected internal override string Name {
			get { return ExtensionName; }
		}
		private NavigationProviderBase[] GetAvailableNavigations() {
			ArrayList list = new ArrayList();
			foreach (NavigationProviderBase provider in Providers)
				if (provider.IsAvailable)
					list.Add(provider);
			return (NavigationProviderBase[])list.ToArray(typeof(NavigationProviderBase));
		}
		/// <summary>
		/// The match is case-sensitive and returns the first provider whose name matches; a null
		/// array or no match gives null.
		/// </summary>
		private NavigationProviderBase FindNavigation(NavigationProviderBase[] providers, string name) {
			if(providers == null)
				return null;
			foreach (NavigationProviderBase provider in providers)
				if( string.Compare(provider.ProviderName, name, false) == 0)
					return provider;
			return null;
		}
		/// <summary>
		/// Activating the file is a side effect. Null comes back when there is no element, no
		/// files, a first file that is not a SourceFile, an empty path, or an active document that
		/// is not a TextDocument.
		/// </summary>
		private static TextDocument GetTextDocument(DevExpress.SolriNex.StructuralParser.IElement aElement) {
			if (aElement == null)
				return null;
			if (aElement.Files == null || aElement.Files.Count == 0)
				return null;
			SourceFile sourceFile = aElement.Files[0] as SourceFile;
			if (sourceFile == null)
				return null;
			if (sourceFile.FilePath == null || sourceFile.FilePath.Length == 0)
				return null;
			SolriNex.File.Activate(sourceFile.FilePath);
			return SolriNex.Documents.Active as TextDocument;
		}
		public NavigationProviderBase Get(string name) {
			return FindNavigation(Providers, name);
		}
		/// <summary>
		/// Runs the named provider without checking IsAvailable; ExecuteIfAvailable adds that
		/// check.
		/// </summary>
		public void Execute(string name) {
			NavigationProviderBase navigation = Get(name);
			if(navigation != null)
				navigation.Execute();
		}
		public void ExecuteIfAvailable(string name) {
			NavigationProviderBase navigation = Get(name);
			if(navigation != null && navigation.IsAvailable)
				navigation.Execute();
		}
		public void Navigate(IElement element) {
			Navigate(element, false);
		}
		[ EditorBrowsable( EditorBrowsableState.Never ) ]
		public void Navigate(IElement element, bool selectName) {
			if(element == null)
				return;
			// When the element has a name range, it takes priority over the element's start point
			// below.
			SourceRange nameRange;
			if (element.NameRanges != null && element.NameRanges.Count > 0)
				nameRange = (SourceRange)element.NameRanges[0];
			else
				nameRange = SourceRange.Empty;
			SourcePoint caretPoint;
			if (element.Ranges != null && element.Ranges.Count > 0)
				caretPoint = (SourcePoint)element.Ranges[0].Start;
			else
				caretPoint = SourcePoint.Empty;
			TextDocument document = GetTextDocument(element);
			if(document == null)
				return;
			TextView view = document.ActiveView;
			if(view == null)
				view = SolriNex.Documents.ActiveTextView;
			if(view == null)
				return;
			// This stays false when there is no name range, which makes NeedCorrectScrollPos
			// return true.
			bool lineIsVisibleBeforeMoveCaret = false;
			if(nameRange.IsEmpty) {
				if(!caretPoint.IsEmpty)
					view.Caret.MoveTo(caretPoint);
			}
			else {
				// caretPoint is replaced by the name start so the later visibility checks use the
				// spot actually moved to. Visibility is sampled before the move so
				// NeedCorrectScrollPos can tell whether the target was already on screen.
				caretPoint = nameRange.Start;
				lineIsVisibleBeforeMoveCaret = view.LineOffsetIsVisible(caretPoint);
				if(selectName) {
					// Selects the whole name, passing its end before its start.
					view.Selection.Set(nameRange.LogicalRange.End, nameRange.LogicalRange.Start);
				}
				else
					view.Caret.MoveTo(nameRange.Start);
			}
			if(!view.LineOffsetIsVisible(caretPoint))
				view.MakeVisible(caretPoint);
			if(NeedCorrectScrollPos(lineIsVisibleBeforeMoveCaret, view, caretPoint, element))
				CorrectScrollPos(view, caretPoint, element);
		}
		/// <summary>
		/// Returns true for members and type declarations, when the target line was off-screen
		/// before the move, or when it is now the top or bottom visible line.
		/// </summary>
		private bool NeedCorrectScrollPos(bool lineIsVisibleBeforeMoveCaret, TextView view, SourcePoint point, IElement element) {
			if (element.IsMember || element.IsTypeDeclaration)
				return true;
			if (!lineIsVisibleBeforeMoveCaret)
				return true;
			if (view.BottomLine == point.Line || view.TopLine == point.Line)
				return true;
			return false;
		}
		private void CorrectScrollPos(TextView view, SourcePoint point, IElement element) {
			SourceRange range = element.Ranges != null && element.Ranges.Count > 0 ? element.Ranges[0].ToSourceRange() : SourceRange.Empty;
			if (range.IsEmpty)
				return;
			int newPos = 0;
			// The range fits when it is more than four lines shorter than the view; for example, a
			// 10-line method in a 40-line view fits because 10 < 36.
			bool fullVisible = range.LineCount < view.VisibleLineCount - 4;
			if (fullVisible) {
				// With a 10-line range and 40 visible lines, a target on the bottom line shifts
				// the scroll by (10+40)/2 = 25, and one on the top line by (10-40)/2 = -15.
				if (view.BottomLine == point.Line)
					newPos = (range.LineCount + view.VisibleLineCount) / 2;
				else if (view.TopLine == point.Line)
					newPos = (range.LineCount - view.VisibleLineCount) / 2;
			}
			else {
				// For a range too long to fit, 40 visible lines give a shift of 40*3/4 = 30 from
				// the bottom line or -40/4 = -10 from the top line.
				if (view.BottomLine == point.Line)
					newPos = view.VisibleLineCount * 3 / 4;
				else if (view.TopLine == point.Line)
					newPos = -view.VisibleLineCount / 4;
			}
			// newPos stays 0 when the target is on neither edge line, leaving the position
			// unchanged.
			view.VerticalScrollPosition += newPos;
		}
		/// <summary>
		/// Each registered extension must be a NavigationProviderBase for the typed copy to
		/// succeed.
		/// </summary>
		public NavigationProviderBase[] Providers {
			get {
				PlugInExtension[] array = SolriNex.PlugInExtensions[ExtensionName];
				NavigationProviderBase[] result = new NavigationProviderBase[array.Length];
				array.CopyTo(result, 0);
				return result;
			}
		}
		/// <summary>
		/// Returns on the first available provider instead of building the filtered array.
		/// </summary>
		public bool CanShowSmartTag {
			get {
				foreach (NavigationProviderBase provider in Providers)
					if (provider.IsAvailable)
						return true;
				return false;
			}
		}
		public NavigationProviderBase[] AvailableProviders {
			get { return GetAvailableNavigations(); }
		}
		/// <summary>
		/// Only stores the value; nothing in this class assigns it.
		/// </summary>
		public NavigationProviderBase LastExecutedProvider {
			get { return _LastProvider; }
			[ EditorBrowsable( EditorBrowsableState.Never ) ]
			set { _LastProvider = value; }
		}
	}
	#region NavigationProviderBase
	[System.ComponentModel.ToolboxItem(false)]
	public class NavigationProviderBase : ContentProvider, IComparable {
		public NavigationProviderBase()
			: base() {
		}
		/// <summary>
		/// Availability also depends on ProvidersListOptions enabling navigation for this
		/// provider's name.
		/// </summary>
		protected override bool GetAdditionalAvailability() {
			return ProvidersListOptions.IsNavigationEnabled(ProviderName);
		}
	}
	#endregion
}
