/*
 * Holds one group of duplicate code items. It can sort them by file path, and then by source
 * range. It also derives a line count measure of how much code is repeated in the group. Items are
 * added and removed by index or by reference, and read through Duplicates and GetDuplicateItem.
 * Index and HasConsolidationsAvailable are values that callers set and read; nothing in the class
 * uses them.
 */
using System;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication
{
    public class DuplicateCodeCluster
    {
        private int _Index;
        private int _LineCountComplexity;
        private bool _LineCountComplexityIsValid;
        private List<DuplicateCodeItem> _Duplicates;
        private bool _HasConsolidationsAvailable;

        public DuplicateCodeCluster()
        {
            _Duplicates = new List<DuplicateCodeItem>();
        }

        /// <summary>
        /// Adds up the line counts of all items, then scales the sum by (n-1)/n using integer
        /// division. Example: three items of 10 lines each give 30 * 2 / 3 = 20, which is the line
        /// count of every copy but one. An empty cluster gives 0.
        /// </summary>
        private void CalcLineCountComplexity()
        {
            int lineCount = 0;
            foreach (DuplicateCodeItem item in _Duplicates)
            {
                lineCount += item.Range.LineCount;
            }

            if (DuplicatesCount > 0)
                lineCount = lineCount * (DuplicatesCount - 1) / DuplicatesCount;

            _LineCountComplexity = lineCount;
            // The flag is never cleared in this class, so the first result is returned on every
            // later read.
            _LineCountComplexityIsValid = true;
        }

        public void AddDuplicate(DuplicateCodeItem item)
        {
            _Duplicates.Add(item);
        }

        public void RemoveAt(int i)
        {
            _Duplicates.RemoveAt(i);
        }

        public DuplicateCodeItem GetDuplicateItem(int index)
        {
            return _Duplicates[index];
        }

        /// <summary>
        /// Returns false for null without touching the list; otherwise removes the first equal
        /// item.
        /// </summary>
        public bool Remove(DuplicateCodeItem item)
        {
            if (item == null)
                return false;

            return _Duplicates.Remove(item);
        }

        public void SortByFile()
        {
            SortByFile(_Duplicates);
        }

        public void SortByFileAndRange()
        {
            SortByFileAndRange(_Duplicates);
        }

        /// <summary>
        /// Orders items by file path, ignoring case. Null items count as an empty path. List.Sort
        /// is not stable, so items in the same file can end up in any order.
        /// </summary>
        public static void SortByFile(List<DuplicateCodeItem> items)
        {
            if (items == null)
                return;

            Comparison<DuplicateCodeItem> comparer =
                delegate(DuplicateCodeItem first, DuplicateCodeItem second)
                {
                    string firstPath  = first == null ? string.Empty : first.FilePath;
                    string secondPath = second == null ? string.Empty : second.FilePath;

                    int result = string.Compare(firstPath, secondPath, true);
                    return result;
                };

            items.Sort(comparer);
        }

        public static void SortByFileAndRange(List<DuplicateCodeItem> items)
        {
            if (items == null)
                return;

            Comparison<DuplicateCodeItem> comparer =
                delegate(DuplicateCodeItem first, DuplicateCodeItem second)
                {
                    string firstPath  = first == null ? string.Empty : first.FilePath;
                    string secondPath = second == null ? string.Empty : second.FilePath;

                    int result = string.Compare(firstPath, secondPath, true);
                    if (result != 0)
                        return result;

                    SourceRange leftRange = first.Range;
                    SourceRange rightRange = second.Range;

                    result = leftRange.Start.CompareTo(rightRange.Start);
                    if (result != 0)
                        return result;

                    return leftRange.End.CompareTo(rightRange.End);
                };

            items.Sort(comparer);
        }

        public int Index
        {
            get { return _Index; }
            set { _Index = value; }
        }

        public IEnumerable<DuplicateCodeItem> Duplicates
        {
            get { return _Duplicates; }
        }

        public int DuplicatesCount
        {
            get { return _Duplicates.Count; }
        }

        /// <summary>
        /// Computed on the first read, then served from the cached field.
        /// </summary>
        public int LineCountComplexity
        {
            get
            {
                if (!_LineCountComplexityIsValid)
                    CalcLineCountComplexity();

                return _LineCountComplexity;
            }
        }

        public bool HasConsolidationsAvailable
        {
            get { return _HasConsolidationsAvailable; }
            set { _HasConsolidationsAvailable = value; }
        }
    }
}
