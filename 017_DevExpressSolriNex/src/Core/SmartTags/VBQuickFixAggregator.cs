/*
 * Inserts itself into the Visual Basic language service's quick-fix chain by overwriting a private
 * field through reflection, and keeps the aggregator that field held before. GetFixes forwards
 * each request to that previous aggregator. When the caret of the active view lies inside the
 * requested span of the same file, it also appends fixes gathered from GetQuickFixes subscribers,
 * each wrapped in VBQuickFixInfo. Dispose writes the previous aggregator back, and Register
 * retries the swap when the constructor could not make it.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Reflection;
using Microsoft.VisualBasic;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using Microsoft.VisualBasic.QuickFixes;
using LanguageService = Microsoft.VisualBasic.LanguageService;
using SourceFile = Microsoft.VisualBasic.SourceFile;
using DevExpress.SolriNex.SmartTags;

namespace DevExpress.SolriNex.Core.SmartTags {
    public class VBQuickFixAggregator : IQuickFixAggregator, IVBQuickFixAggregator, IDisposable {
        IQuickFixAggregator _OldAggregator;

        public VBQuickFixAggregator() {
            SetQuickFixAggregator(this, ref _OldAggregator);
        }
        /// <summary>
        /// Replaces the service's _quickFixAggregator field with newAggregator and stores the value
        /// it held in oldAggregator. It returns with nothing changed when the service instance is
        /// null or throws, when the field is null, when newAggregator is null, or when
        /// newAggregator is already installed; oldAggregator then keeps its prior value.
        /// </summary>
        private void SetQuickFixAggregator(IQuickFixAggregator newAggregator, ref IQuickFixAggregator oldAggregator) {
            LanguageService langService;
            try {
                langService = LanguageService.Instance;
            } catch {
                langService = null;
            }
            if (langService == null)
                return;
            FieldInfo field = langService.GetType().GetField("_quickFixAggregator",
                BindingFlags.NonPublic | BindingFlags.Instance);

            IQuickFixAggregator currentAggregator = (IQuickFixAggregator)field.GetValue(langService);
            if (currentAggregator == null || newAggregator == null || currentAggregator == newAggregator)
                return;
            oldAggregator = (IQuickFixAggregator)currentAggregator;
            field.SetValue(langService, newAggregator);
        }
        /// <summary>
        /// Keeps only entries that implement IQuickFixInfo, so any other kind of fix from the
        /// previous aggregator is dropped from the merged result.
        /// </summary>
        List<IQuickFixInfo> FormExists(object[] existingFixes) {
            List<IQuickFixInfo> quickFixInfos = new List<IQuickFixInfo>();
            IQuickFixInfo advFix;
            foreach (object fix in existingFixes) {
                advFix = fix as IQuickFixInfo;
                if (advFix != null)
                    quickFixInfos.Add(advFix);
            }
            return quickFixInfos;
        }
        /// <summary>
        /// This is a lazy iterator, so the event is raised with fresh args only once enumeration
        /// starts; items that are not IVBQuickFixInfo are skipped.
        /// </summary>
        IEnumerable<IQuickFixInfo> OnGetQuickFixes() {
            GetQuickFixesEventArgs args = new GetQuickFixesEventArgs();
            if (GetQuickFixes != null) {
                GetQuickFixes(this, args);
                if (args.QuickFixes != null) {
                    foreach (object item in args.QuickFixes) {
                        IVBQuickFixInfo info = item as IVBQuickFixInfo;
                        if (info == null)
                            continue;
                        yield return new VBQuickFixInfo(info);
                    }
                }
            }
        }
        void AddOwnFixes(List<IQuickFixInfo> exists) {
            if (exists == null) return;
            foreach (IQuickFixInfo item in OnGetQuickFixes())
                exists.Add(item);
        }
        bool CanAddOwnFixInfo(IntPtr fileHandle, int startLine, int startColumn, int endLine, int endColumn) {
            TextDocument doc = SolriNex.Documents.ActiveTextDocument;
            if (doc == null)
                return false;
            SourceFile file = new SourceFile(LanguageService.Instance.Host, fileHandle);
            if (doc.FullName != file.FileName)
                return false;
            TextView view = doc.ActiveView;
            if (view == null || !view.IsActive) return false;
            // Lines and the start column gain one and the end column gains two, so a span
            // (0,4)-(0,9) becomes (1,5)-(1,11) before the caret is tested against it.
            SourceRange range = new SourceRange(startLine + 1, startColumn + 1, endLine + 1, endColumn + 2);
            return range.Contains(view.Caret.SourcePoint);
        }
        protected virtual void Dispose(bool disposing) {
            if (_OldAggregator != null) {
                // Restores the chain only when something other than this instance was saved;
                // clearing the field afterwards makes repeated Dispose calls do nothing.
                if (_OldAggregator != this) {
                    IQuickFixAggregator temp = null;
                    SetQuickFixAggregator(_OldAggregator, ref temp);
                    temp = null;
                }
                _OldAggregator = null;
            }
        }
        #region IQuickFixAggregator Members

        public object[] GetFixes(IntPtr fileHandle, int startLine, int startColumn, int endLine, int endColumn, int errorId) {
            // This instance is not installed in the chain, so there is nothing to forward.
            if (_OldAggregator == null)
                return new object[0];
            object[] curFixes = _OldAggregator.GetFixes(fileHandle, startLine, startColumn, endLine, endColumn, errorId);
            try {
                if (!CanAddOwnFixInfo(fileHandle, startLine, startColumn, endLine, endColumn))
                    return curFixes;

                List<IQuickFixInfo> exists = FormExists(curFixes);
                AddOwnFixes(exists);
                return exists.ToArray();
            } catch {
                return curFixes;
            }
        }
        #endregion
        public void Register() {
            // The constructor leaves _OldAggregator null when the swap did not happen, so this
            // call retries it; once the swap succeeds, further calls do nothing.
            if (_OldAggregator == null)
                SetQuickFixAggregator(this, ref _OldAggregator);
        }
#region IDisposable Members

        public void Dispose() {
            Dispose(true);
        }
#endregion
        public event EventHandler<GetQuickFixesEventArgs> GetQuickFixes;
    }
    class VBQuickFixInfo : IQuickFixInfo, INeedUIDisabledForTestHook, IQuickFixInfoApplyHook {
        IVBQuickFixInfo _Info;
        public VBQuickFixInfo(IVBQuickFixInfo info) {
            _Info = info;
        }
        public string DisplayName {
            get { return _Info.DisplayName; }
        }
        public void Apply() {
            _Info.Invoke();
        }
        /// <summary>
        /// Apply and ApplyHook run the same Invoke.
        /// </summary>
        public void ApplyHook() {
            _Info.Invoke();
        }
        public bool ShowMessageBoxes {
            // Always reports true, and assignments are ignored.
            get {
                return true;
            }
            set {

            }
        }
    }
}
