/*
 * Searches the IDE main menu for Quick Launch results. OnStartSearch turns the query into
 * lower-cased tokens, then AsyncSearch runs the walk on the UI thread through
 * ThreadHelper.Generic.Invoke. The walk finds the first WPF Menu in the main window's visual tree
 * and recursively visits the DataSource tree behind it, building a DataSourceWrapper parent chain
 * as it goes. Candidates whose text contains every token in order are passed to the callback, and
 * SearchResults counts them. The task status is checked before each item, and a stop throws
 * SerchStoppedException, which unwinds the recursion and is caught in AsyncSearch.
 */
using System;
using System.Collections.Generic;
using Microsoft.VisualStudio;
using Microsoft.VisualStudio.Shell;
using Microsoft.VisualStudio.Shell.Interop;
using Microsoft.Internal.VisualStudio.PlatformUI;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;


namespace DevExpress.SolriNex.VSCore11.QuickLaunchIntegration {
    /// <summary>
    /// Used only to unwind the recursive walk once the status is Stopped; AsyncSearch catches it so
    /// the search ends without an error.
    /// </summary>
    class SerchStoppedException : Exception { };
    public partial class SearchTask : VsSearchTask {
        /// <summary>
        /// Reads at most 20 tokens from the query and skips null or empty ones. They are
        /// lower-cased to match the lower-cased text that IsFiltered compares against.
        /// </summary>
        List<string> GetTalkenList() {
            var result = new List<string>();
            var searchTokens = new IVsSearchToken[20];
            var taken = SearchQuery.GetTokens(20, searchTokens);
            for (int i = 0; i < taken; i++) {
                var token = searchTokens[i];
                if ((token != null) && !string.IsNullOrEmpty(token.ParsedTokenText))
                    result.Add(token.ParsedTokenText.ToLower());
            }
            return result;
        }
        protected override void OnStartSearch() {
            if (TaskStatus == VSConstants.VsSearchTaskStatus.Stopped)
                return;
            var tokens = GetTalkenList();
            // With no usable tokens the walk is skipped and only the base start runs.
            if ((tokens == null) || (tokens.Count == 0)) {
                base.OnStartSearch();
                return;
            }
            if (TaskStatus != VSConstants.VsSearchTaskStatus.Stopped)
                AsyncSearch(tokens);
        }
        void AsyncSearch(List<string> talkens) {
            if ((talkens == null) || (talkens.Count == 0))
                return;
            if (TaskStatus == VSConstants.VsSearchTaskStatus.Stopped)
                return;
            ThreadHelper.Generic.Invoke(() => {
                try {
                    ProcessSearchQuery(
                        dataSource => {
                            // Top-level target test: disabled items are rejected. A non-executable
                            // item must have children, and if its only child is also
                            // non-executable, its items are refreshed once and read again. If that
                            // lone child is still non-executable, the item is rejected. Any item
                            // left must have a non-empty name.
                            if (!DataSourceWrapper.IsEnabled(dataSource))
                                return false;
                            if (!DataSourceWrapper.IsExecutable(dataSource)) {
                                var children2 = GetChildren(dataSource);
                                if ((children2 == null) || (children2.Count == 0))
                                    return false;
                                if ((children2 != null) && (children2.Count == 1) && !DataSourceWrapper.IsExecutable(children2[0] as DataSource)) {
                                    DataSourceWrapper.UpdateItems(dataSource);
                                    children2 = GetChildren(dataSource);
                                }
                                if ((children2 != null) && (children2.Count == 1) && !DataSourceWrapper.IsExecutable(children2[0] as DataSource))
                                    return false;
                            }
                            var txt = GetName(dataSource);
                            return !string.IsNullOrEmpty(txt);
                        },
                        wrapper => wrapper != null && IsFiltered(wrapper.Text, talkens));
                }
                catch (Exception ex) {
                    // A stop ends the search quietly, and any other exception is thrown again out
                    // of the Invoke.
                    if (ex is SerchStoppedException)
                        return;
                    throw ex;
                }
            });
            // The base start runs after the walk, and also after a stop.
            base.OnStartSearch();
        }
        /// <summary>
        /// Each token is searched from the end of the previous match, so tokens must appear in
        /// order without overlapping. Example: for "file open" with tokens "fi","op", "fi" is found
        /// at 0, the next search starts at 2, and "op" is found at 5, giving true. With tokens
        /// "op","fi", "op" is found at 5, and "fi" is not found from 7, giving false.
        /// </summary>
        bool IsFiltered(string text, List<string> talkens) {
            if (string.IsNullOrEmpty(text) || (talkens == null) || (talkens.Count == 0))
                return false;
            text = text.ToLower();
            var count = talkens.Count;
            var nextTal = 0;
            for (int i = 0; i < count; i++) {
                string talken = talkens[i];
                if (string.IsNullOrEmpty(talken))
                    return false;
                int indx = text.IndexOf(talken, nextTal);
                if (indx < 0)
                    return false;
                nextTal = indx + talken.Length;
            }
            return true;
        }
        void ProcessSearchQuery(Predicate<DataSource> query, Predicate<DataSourceWrapper> canReportResultFor) {
            if (query == null)
                return;
            // The root DataSource is the DataContext of the first Menu found in the main window.
            // Without a menu or such a context, nothing is reported.
            var menu = FindMenu(Application.Current.MainWindow);
            if (menu == null)
                return;
            DataSource rootDataSource = menu.DataContext as DataSource;
            if (rootDataSource == null)
                return;
            var children = GetChildren(rootDataSource);
            if (TaskStatus == VSConstants.VsSearchTaskStatus.Stopped)
                throw new SerchStoppedException();
            ProcessQuery(query, canReportResultFor, children, null);
        }
        void ProcessQuery(Predicate<DataSource> isSearchTarget, Predicate<DataSourceWrapper> canReportResultFor, DataSourceCollection items, DataSourceWrapper parent) {
            if ((isSearchTarget == null) || (items == null) || (items.Count == 0))
                return;
            // Null entries are skipped, and each item is visited with the same parent.
            foreach (DataSource item in items) {
                if (item == null)
                    continue;
                ProcessQuery(isSearchTarget, canReportResultFor, item, parent);
            }

        }
        void ProcessQuery(Predicate<DataSource> isSearchTarget, Predicate<DataSourceWrapper> canReportResultFor, DataSource item, DataSourceWrapper parent) {
            if ((isSearchTarget == null) || (item == null))
                return;
            if (TaskStatus == VSConstants.VsSearchTaskStatus.Stopped)
                throw new SerchStoppedException();
            // The children are read before the target test, because both the match branch and the
            // descend branch use them.
            var children = GetChildren(item);
            if (isSearchTarget(item)) {
                var wrapper = new DataSourceWrapper(item) { Parent = parent };
                // A lone non-executable child triggers one refresh of the items. If it is still
                // the only one, the item is treated as a leaf and checked for a report instead of
                // being descended.
                if ((children != null) && (children.Count == 1) && !DataSourceWrapper.IsExecutable(children[0] as DataSource)) {
                    DataSourceWrapper.UpdateItems(item);
                    children = GetChildren(item);
                }

                if ((children != null) && (children.Count == 1) && !DataSourceWrapper.IsExecutable(children[0] as DataSource)) {
                    if (canReportResultFor(wrapper))
                        ReportResult(wrapper);
                }
                else if ((children != null) && (children.Count > 0)) {
                    foreach (DataSource child in children) {
                        // Below a matched item the target test is looser: any enabled item with a
                        // name qualifies, so every entry under a match becomes a candidate.
                        Predicate<DataSource> query = delegate(DataSource obj) {
                            return obj != null && !string.IsNullOrEmpty(GetName(obj)) && DataSourceWrapper.IsEnabled(obj);
                        };
                        ProcessQuery(query, canReportResultFor, child, wrapper);
                    }
                }
                else if (canReportResultFor(wrapper)) {
                    ReportResult(wrapper);
                }
            }
            else if ((children != null) && (children.Count > 0)) {
                // A non-matching item is still searched inside, and it is wrapped as the parent so
                // results nested deeper keep their path.
                ProcessQuery(isSearchTarget, canReportResultFor, children, new DataSourceWrapper(item) { Parent = parent });
            }
        }
        void ReportResult(DataSourceWrapper wrapper) {
            var result = new SearchResult(provider, wrapper);
            callback.ReportResult(this, result);
            SearchResults++;
        }
        /// <summary>
        /// Returns null both when the Items property is missing and when the collection is empty,
        /// so callers only need one check.
        /// </summary>
        DataSourceCollection GetChildren(DataSource parent) {
            if (parent == null)
                return null;
            if (!DataSourceWrapper.HasProperty(parent, PropertyNames.Items))
                return null;
            var result = parent.GetValue(PropertyNames.Items) as DataSourceCollection;
            if ((result == null) || (result.Count == 0))
                return null;
            return result;
        }
        static string GetName(DataSource datasource) {
            var result = string.Empty;
            if (datasource == null)
                return result;
            result = DataSourceWrapper.GetText(datasource);
            if (string.IsNullOrEmpty(result))
                return result;
            return result.ToLower();
        }
        /// <summary>
        /// Accepts any menu, so the first one found depth-first is returned.
        /// </summary>
        static Menu FindMenu(DependencyObject obj) {
            Predicate<Menu> predicate = m => true;
            return FindMenu(obj, predicate);
        }


        /// <summary>
        /// Depth-first in child order. A child that is a Menu is tested but not descended. Other
        /// children are searched recursively before their later siblings are looked at.
        /// </summary>
        static Menu FindMenu(DependencyObject obj, Predicate<Menu> predicate) {
            int count = VisualTreeHelper.GetChildrenCount(obj);
            for (int i = 0; i < count; i++) {
                var child = VisualTreeHelper.GetChild(obj, i);
                var result = child as Menu;
                if (result == null)
                    result = FindMenu(child, predicate);
                if ((result != null) && predicate(result))
                    return result;
            }
            return null;
        }

    }
}
