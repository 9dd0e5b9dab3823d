/*
 * Keeps a list of CodeIssue for each file in the data slot "CodeIssues" of the file's source
 * proxy. Every operation first maps the file to its proxy. One lock object serializes all access
 * through this cache instance. A slot has three states: missing (never cached), null (invalidated)
 * or a list. Readers receive copies, and writers copy the sequence they are given. Adding to a
 * missing or invalidated slot starts a fresh list. The event-args class at the end only carries an
 * issue sequence.
 */
using System;
using System.Collections.Generic;
using System.Security.Permissions;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.General;
using DevExpress.SolriNex.StructuralParser;


namespace DevExpress.SolriNex.Core {
    public class CodeIssuesCache
    {
        private object _IssuesSyncObject = new Object();
        private const string STR_CodeIssues = "CodeIssues";

        public IEnumerable<CodeIssue> GetCachedCodeIssues(SourceFile fileNode)
        {
            if(fileNode == null)
                return new List<CodeIssue>();

            // All reads and writes go to the proxy, so a null proxy turns the call into a no-op.
            fileNode = fileNode.GetSourceFileProxy();
            if(fileNode == null)
                return new List<CodeIssue>();
            
            lock (_IssuesSyncObject)
            {
                if (fileNode.HasData(STR_CodeIssues))
                {
                    List<CodeIssue> cached = fileNode.GetData<List<CodeIssue>>(STR_CodeIssues);
                    // An invalidated slot returns null, while a missing slot returns an empty
                    // list, so callers must handle both. The copy lets callers enumerate outside
                    // the lock.
                    return cached == null ? null : new List<CodeIssue>(cached);
                }
            }

            return new List<CodeIssue>();
        }


        public bool HasCachedCodeIssues(SourceFile fileNode)
        {
            if (fileNode == null)
                return false;

            fileNode = fileNode.GetSourceFileProxy();
            if (fileNode == null)
                return false;

            lock (_IssuesSyncObject)
            {
                if (!fileNode.HasData(STR_CodeIssues))
                    return false;
                List<CodeIssue> issues = fileNode.GetData<List<CodeIssue>>(STR_CodeIssues);
                // An invalidated slot, which holds null, counts as not cached.
                return issues != null;
            }
        }
        /// <summary>
        /// Сохраняет поданный в него список codeIssues и сохраняет их в fileNode.  
        /// </summary>
        /// <param name="fileNode">Файл, для которого они сохраняются</param>
        /// <param name="codeIssues">Cписок CodeIssue, который нужно закешировать</param>
        public void CacheCodeIssues(SourceFile fileNode, IEnumerable<CodeIssue> codeIssues)
        {
            if (fileNode == null)
                return;

            fileNode = fileNode.GetSourceFileProxy();
            if (fileNode == null)
                return;


            lock (_IssuesSyncObject)
            {
                List<CodeIssue> codeIssueList = null;

                if (codeIssues != null)
                {
                    // Copying takes a snapshot, so later changes to the caller's sequence leave
                    // the cache alone. A null sequence is stored as an empty list, which makes
                    // HasCachedCodeIssues return true.
                    codeIssueList = new List<CodeIssue>(codeIssues);
                }
                else
                {
                    codeIssueList = new List<CodeIssue>();
                }

                fileNode.SetData(STR_CodeIssues, codeIssueList);
            }
        }

        /// <summary>
        /// A null document, or a FileNode that is not a SourceFile, passes null on and does
        /// nothing.
        /// </summary>
        public void InvalidateCache(TextDocument textDocument)
        {
            SourceFile file = null;
            if (textDocument != null)
                file = textDocument.FileNode as SourceFile;

            InvalidateCache(file);
        }

        public void InvalidateCache(SourceFile fileNode)
        {
            if (fileNode == null)
                return;

            fileNode = fileNode.GetSourceFileProxy();
            if (fileNode == null)
                return;

            lock (_IssuesSyncObject)
            {
                // Setting the slot to null marks it invalidated rather than removing it. A file
                // that was never cached stays without a slot.
                if (fileNode.HasData(STR_CodeIssues))
                {
                    fileNode.SetData<List<CodeIssue>>(STR_CodeIssues, null);
                }
            }
        }

        public void AddCodeIssue(SourceFile fileNode, CodeIssue issue)
        {
            // Wraps the issue in a one-element array, so a null issue is stored as a null entry.
            AddCodeIssues(fileNode, new[]{issue});
        }

        public void AddCodeIssues(SourceFile fileNode, IEnumerable<CodeIssue> issues)
        {
            // Exceptions are logged and swallowed here, unlike in AddCachedCodeIssues, which lets
            // them propagate.
            try
            {
                if (fileNode == null)
                    return;

                AddCachedCodeIssues(fileNode, issues);
            }
            catch (Exception ex)
            {
                Log.SendException(ex);
            }
        }

        public void AddCachedCodeIssues(SourceFile fileNode, IEnumerable<CodeIssue> issues)
        {
            if (fileNode == null)
                return;

            fileNode = fileNode.GetSourceFileProxy();
            if (fileNode == null)
                return;

            lock (_IssuesSyncObject)
            {
                List<CodeIssue> cache;
                // A null issues sequence never changes the slot. Example: a slot holding [a] plus
                // [b, c] gives [a, b, c]; an invalidated slot plus [b, c] gives [b, c].
                if (!fileNode.HasData(STR_CodeIssues))
                {
                    if (issues == null)
                        return;
                    cache = new List<CodeIssue>(issues);
                    fileNode.SetData(STR_CodeIssues, cache);
                }
                else
                {
                    if (issues == null)
                        return;
                    cache = fileNode.GetData<List<CodeIssue>>(STR_CodeIssues);
                    if (cache == null)
                    {
                        cache = new List<CodeIssue>(issues);
                        fileNode.SetData(STR_CodeIssues, cache);
                    }
                    else
                        cache.AddRange(issues);
                }
            }
        }


        public void RemoveCachedCodeIssue(SourceFile fileNode, CodeIssue issue)
        {
            if (fileNode == null)
                return;

            fileNode = fileNode.GetSourceFileProxy();
            if (fileNode == null)
                return;

            lock (_IssuesSyncObject)
            {
                if (!fileNode.HasData(STR_CodeIssues))
                    return;
                List<CodeIssue> issues = fileNode.GetData<List<CodeIssue>>(STR_CodeIssues);
                // List.Remove removes only the first entry equal to issue and does nothing if none
                // is found.
                if (issues != null)
                    issues.Remove(issue);
            }
        }

    }

    /// <summary>
    /// Carries the issue sequence exactly as given, without copying it.
    /// </summary>
    public class AfterIssueCacheDeserializedEventArgs : EventArgs
    {
        private IEnumerable<CodeIssue> _CodeIssues;

        public AfterIssueCacheDeserializedEventArgs(IEnumerable<CodeIssue> issues)
        {
            _CodeIssues = issues;
        }

        public IEnumerable<CodeIssue> CodeIssues
        {
            get
            {
                return _CodeIssues;
            }
        }
    }
}
