/*
 * Hooks the Visual Basic language service's quick-fix lookup by using reflection to replace its
 * private aggregator field with this object, keeping the previous aggregator. GetFixes first asks
 * that previous aggregator. Then, only when the caret of the active view in the same file lies
 * inside the requested span, it appends fixes from GetQuickFixes subscribers, each wrapped in
 * VBQuickFixInfo. The constructor tries to install this object, Register retries while nothing is
 * installed, and Dispose puts the previous aggregator back.
 */
using System;
using System.Collections.Generic;
using System.Collections;
using System.Reflection;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.SmartTags;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Diagnostics.Core;

using Microsoft.VisualBasic;
using VB = Microsoft.VisualBasic.QuickFixes;
using LanguageService = Microsoft.VisualBasic.LanguageService;
using SourceFile = Microsoft.VisualBasic.SourceFile;

namespace DevExpress.SolriNex.Core.SmartTags {
	public class VBQuickFixAggregator : VB.IQuickFixAggregator, IVBQuickFixAggregator {
		/// <summary>
		/// The aggregator found in the language service when this one was installed; null means
		/// this object is not installed, and GetFixes then returns an empty array.
		/// </summary>
		private VB.IQuickFixAggregator _OldAggregator;

		#region IQuickFixAggregator
		public VBQuickFixAggregator() {
			SetQuickFixAggregator(this, ref _OldAggregator);
		}

		/// <summary>
		/// Replaces the field only when it holds a non-null aggregator different from
		/// newAggregator; otherwise oldAggregator is left unchanged, so a null there shows that no
		/// swap happened.
		/// </summary>
		private void SetQuickFixAggregator(VB.IQuickFixAggregator newAggregator, ref VB.IQuickFixAggregator oldAggregator) {
			// We need to set QuickFixAggregator directly as Reflection by other methods has a problem with performance.
			LanguageService languageService;
			// LanguageService.Instance can throw when the service is unavailable; that case is
			// treated like a null instance and nothing is swapped.
			try {
				languageService = LanguageService.Instance;
			} catch {
				languageService = null;
			}
			if (languageService == null)
				return;
			FieldInfo fieldInfo = languageService.GetType().GetField("_quickFixAggregator", BindingFlags.NonPublic | BindingFlags.Instance);
			VB.IQuickFixAggregator old = (VB.IQuickFixAggregator)fieldInfo.GetValue(languageService);
			if (old == null || newAggregator == null || old == newAggregator)
				return;
			oldAggregator = old;
			fieldInfo.SetValue(languageService, newAggregator);
		}

		/// <summary>
		/// Keeps only elements implementing IQuickFixInfo, so anything else the previous aggregator
		/// returned is dropped from the merged result.
		/// </summary>
		private List<VB.IQuickFixInfo> FormExists(object[] existingFixes) {
			List<VB.IQuickFixInfo> result = new List<VB.IQuickFixInfo>();
			VB.IQuickFixInfo quickFixInfo;
			foreach (object o in existingFixes) {
				quickFixInfo = o as VB.IQuickFixInfo;
				if (quickFixInfo != null)
					result.Add(quickFixInfo);
			}
			return result;
		} 

		public event EventHandler<GetQuickFixesEventArgs> GetQuickFixes;

		/// <summary>
		/// Lazy iterator: the event is raised only once the result is enumerated, and items that
		/// are not IVBQuickFixInfo are skipped.
		/// </summary>
		private IEnumerable<VB.IQuickFixInfo> OnGetQuickFixes() {
			if (GetQuickFixes != null) {
				GetQuickFixesEventArgs args = new GetQuickFixesEventArgs();
				GetQuickFixes(this, args);
				if (args.QuickFixes != null) {
					foreach (object item in args.QuickFixes) {
						IVBQuickFixInfo info = item as IVBQuickFixInfo;
						if (info != null)
							yield return new VBQuickFixInfo(info);
					}
				}
			} 
		}

		private void AddOwnFixes(List<VB.IQuickFixInfo> exists) {
			if (exists == null)
				return;
			foreach (VB.IQuickFixInfo item in OnGetQuickFixes())
				exists.Add(item);
		}

		/// <summary>
		/// The incoming coordinates are shifted to build the SourceRange: lines and the start
		/// column gain one, and the end column gains two, so (4, 0, 4, 5) becomes (5, 1, 5, 7).
		/// </summary>
		private bool CanAddOwnFixInfo(IntPtr fileHandle, int startLine, int startColumn, int endLine, int endColumn) {
			TextDocument document = SolriNex.Documents.ActiveTextDocument;
			if (document == null) return false;
			SourceFile file = new SourceFile(LanguageService.Instance.Host, fileHandle);
			if (document.FullName != file.FileName)
				return false;
			TextView view = document.ActiveView;
			if (view == null || !view.IsActive)
				return false;
			SourceRange range = new SourceRange(startLine + 1, startColumn + 1, endLine + 1, endColumn + 2);
			return range.Contains(view.Caret.SourcePoint);
		}
		#endregion

		#region IDisposable
		/// <summary>
		/// Restores the previous aggregator unless it is this object, passing a throwaway ref, and
		/// clears the field so Register can install again.
		/// </summary>
		protected virtual void Dispose(Boolean disposing) {
			if (_OldAggregator != null) {
				VB.IQuickFixAggregator aggregator = null;
				if (_OldAggregator != this)
					SetQuickFixAggregator(_OldAggregator as VB.IQuickFixAggregator, ref aggregator);
				aggregator = null;
				_OldAggregator = null;
			}
		}
		#endregion // End IDisposable

		#region IVBQuickFixAggregator Members
		public object[] GetFixes(IntPtr fileHandle, int startLine, int startColumn, int endLine, int endColumn, int errorId) {
			if (_OldAggregator == null) 
				return new object[0];
			// Called outside the try, so failures of the previous aggregator reach the caller,
			// while failures while adding own fixes fall back to its unchanged result.
			object[] exists = _OldAggregator.GetFixes(fileHandle, startLine, startColumn, endLine, endColumn, errorId);
			try {
				if (!CanAddOwnFixInfo(fileHandle, startLine, startColumn, endLine, endColumn))
					return exists;
				List<VB.IQuickFixInfo> result = FormExists(exists);
				AddOwnFixes(result);
				return result.ToArray();
			}
			catch {
				return exists;
			}
		}

		public void Register() {
			if (_OldAggregator == null)
				SetQuickFixAggregator(this, ref _OldAggregator);
		}
		
		public void Dispose() {
			Dispose(true);
		}
		#endregion
	}

	/// <summary>
	/// Adapts IVBQuickFixInfo to the VB quick-fix interfaces; Apply and ApplyHook both call Invoke.
	/// </summary>
	class VBQuickFixInfo : VB.IQuickFixInfo, VB.INeedUIDisabledForTestHook, VB.IQuickFixInfoApplyHook {
		private IVBQuickFixInfo _Info;
		public VBQuickFixInfo(IVBQuickFixInfo info) {
			_Info = info;
		}
		#region IQuickFixInfo Members
		public string DisplayName { get { return _Info.DisplayName; } }
		public void Apply() { _Info.Invoke(); }
		#endregion
		#region IQuickFixInfoApplyHook Members
		public void ApplyHook() { _Info.Invoke(); }
		#endregion
		#region INeedUIDisabledForTestHook Members
		/// <summary>
		/// Always reports true; assigned values are ignored.
		/// </summary>
		public bool ShowMessageBoxes { get { return true; } set { } }
		#endregion
	}
}
