/*
 * Holds the source ranges to highlight for one variable, or for an inlined expression when the
 * variable is null, plus the names under which it was inlined per duplicate block. Ranges are kept
 * shifted by the last offset given to SetOffset, the adjusted copy sits one line higher, and
 * FirstOriginalRange undoes the shift.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication
{
    public class HighlightingInfo
    {
        IElement _Variable;
        Dictionary<DuplicateCodeBlock, string> _InlinedNameMap;
        List<SourceRange> _Ranges;
        List<SourceRange> _AdjustedRanges;
        /// <summary>
        /// Negation of the offset currently applied to _Ranges, so shifting by it restores the
        /// unshifted ranges.
        /// </summary>
        SourcePoint _Offset;

        public HighlightingInfo(IElement variable, IEnumerable<SourceRange> ranges, SourcePoint offset) {
            _Variable = variable;
            _InlinedNameMap = new Dictionary<DuplicateCodeBlock, string>();
            _Ranges = new List<SourceRange>(ranges);
            SetOffset(offset);
        }

        /// <summary>
        /// Rebuilt after every shift so it always trails _Ranges by exactly one line.
        /// </summary>
        void SetAdjustedRanges() {
            _AdjustedRanges = new List<SourceRange>();
            foreach (var range in _Ranges) {
                _AdjustedRanges.Add(range.OffsetRange(-1, 0));
            }
        }

        void SetOffsetInternal(SourcePoint offset) {
            _Offset = new SourcePoint(-offset.Line, -offset.Offset);
            var newRanges = new List<SourceRange>();
            foreach (var range in _Ranges) {
                var newRange = range.OffsetRange(offset.Line, offset.Offset);
                newRanges.Add(newRange);
            }
            _Ranges = newRanges;
            SetAdjustedRanges();
        }

        public void SetOffset(SourcePoint offset) {
            SetOffsetInternal(new SourcePoint(_Offset.Line, _Offset.Offset));
            SetOffsetInternal(offset);
        }

        public void AddInlinedName(DuplicateCodeBlock block, string inlinedName) {
            // The first non-empty name recorded for a block wins; empty names are never stored.
            if (_InlinedNameMap.ContainsKey(block) && !String.IsNullOrEmpty(_InlinedNameMap[block]))
                return;
            if (_InlinedNameMap == null)
                _InlinedNameMap = new Dictionary<DuplicateCodeBlock, string>();
            if (!String.IsNullOrEmpty(inlinedName))
                _InlinedNameMap.Add(block, inlinedName);
        }

        public string GetInlinedName(DuplicateCodeBlock block) {
            if (block == null || !_InlinedNameMap.ContainsKey(block))
                return String.Empty;
            return _InlinedNameMap[block];
        }

        public bool ContainsRange(SourceRange range) {
            return _Ranges.Contains(range);
        }

        public IElement Variable { get { return _Variable; } }
        public string Name { get { return _Variable == null ? String.Empty : _Variable.Name; } }
        public bool WasInlined { get { return _InlinedNameMap != null && _InlinedNameMap.Count > 0; } }
        public IEnumerable<SourceRange> Ranges { get { return _Ranges; } }
        public IEnumerable<SourceRange> AdjustedRanges { get { return _AdjustedRanges; } }
        public bool CanDrawHighlightingRect {
            get {
                return true;
            }
        }

        public SourceRange FirstOriginalRange {
            get {
                if (_Ranges.Count > 0)
                    return _Ranges[0].OffsetRange(_Offset.Line, _Offset.Offset);
                return SourceRange.Empty;
            }
        }
    }
}
