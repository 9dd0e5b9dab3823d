/*
 * Computes source ranges for the tree nodes behind a duplicate-code vector. CalcCombinedRange
 * gives one range spanning all nodes. That range is extended to the end of the last statement's
 * line and clamped to the first range of the enclosing method, property or event.
 * CalcSpatialRanges instead gathers whole-line ranges for each node and its descendants, skipping
 * any already covered. It sorts them and uses caller-supplied source text to join ranges that
 * touch or that only blank lines separate.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.SearchActions;


namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication
{
    public class DuplicateCodeVectorRangeCalculator
    {
        private bool IsMethodOrPropertyOrEvent(IElement node)
        {
            return ElementFilters.IsMethod(node) || ElementFilters.IsProperty(node) || ElementFilters.IsEvent(node);
        }

        /// <summary>
        /// Statements are widened to whole lines; any other element keeps its own range.
        /// </summary>
        private SourceRange GetWholeLineElementRange(IElement node)
        {
            if (node == null)
                return SourceRange.Empty;

            IStatement statement = node as IStatement;
            if (statement != null)
                return GetWholeLineStatementRange(statement);

            return IElementCollection.GetRange(node);
        }

        private SourceRange GetWholeLineStatementRange(IElement node)
        {
            IStatement statement = node as IStatement;
            if (statement == null)
                return SourceRange.Empty;
            SourceRange result = IElementCollection.GetRange(statement);
            if (result.IsEmpty)
                return SourceRange.Empty;
            SourcePoint nextRangeStart = new SourcePoint(result.End.Line + 1, 1);
            IElement nextSibling = statement.NextSibling;

            if (nextSibling != null)
            {
                SourceRange nextSiblingRange = IElementCollection.GetRange(nextSibling);
                if (nextSiblingRange.Start.Line == result.End.Line)
                    result.End = nextSiblingRange.Start;
                else
                    result.End = nextRangeStart;
            }
            else
                result.End = nextRangeStart;

            return result;
        }

        /// <summary>
        /// Only a last node that is a statement with a non-empty range changes the end.
        /// </summary>
        private SourceRange CorrectRangeByLastNode(SourceRange range, IEnumerable<IElement> nodes)
        {
            if (nodes == null)
                return range;
            IElement lastNode = nodes.LastOrDefault();
            if (lastNode == null)
                return range;
            SourceRange lastNodeRange = GetWholeLineStatementRange(lastNode);
            if (!lastNodeRange.IsEmpty)
                range.End = lastNodeRange.End;
            return range;
        }

        /// <summary>
        /// Clamps both ends into the parent member's first range; an empty or missing member range
        /// leaves the input unchanged.
        /// </summary>
        private SourceRange CorrectRangeByParentBlock(SourceRange range, IElement parentBlock)
        {
            if (parentBlock == null)
                return range;
            SourceRange parentBlockRange = (SourceRange)parentBlock.FirstRange;
            if (parentBlockRange.IsEmpty)
                return range;
            if (range.Start < parentBlockRange.Start)
                range.Start = parentBlockRange.Start;
            if (range.End > parentBlockRange.End)
                range.End = parentBlockRange.End;
            return range;
        }



        /// <summary>
        /// Walks from the end backwards, so that each merge can cascade into the pair before it.
        /// lines[0] is the text of topLine, so line n sits at index n - topLine.
        /// </summary>
        private void MergeRanges(List<SourceRange> result, int topLine, string[] lines)
        {
            for (int i = result.Count - 2; i >= 0; i--)
            {
                SourceRange first = result[i];
                SourceRange second = result[i + 1];
                // Ranges that touch exactly are joined without reading text.
                if (second.Start == first.End)
                {
                    result[i] = new SourceRange(first.Start, second.End);
                    result.RemoveAt(i + 1);
                }
                else
                {
                    bool isEqual = true;

                    for (int k = first.End.Line - topLine + 1; k < second.Start.Line - topLine; k++)
                    {
                        if (!String.IsNullOrEmpty(lines[k].Trim()))
                        {
                            isEqual = false;
                            break;
                        }
                    }

                    if (isEqual)
                    {
                        result[i] = new SourceRange(first.Start, second.End);
                        result.RemoveAt(i + 1);
                    }
                }
            }
        }

        /// <summary>
        /// Adds the element's range unless it is empty or an already gathered range contains it.
        /// All descendants are then visited whether or not it was added.
        /// </summary>
        private void FillElementRanges(IElement element, SourceRange elementRange, SourceRange parentRange,
            List<SourceRange> ranges)
        {
            if (element == null || ranges == null)
                return;

            SourceRange range = elementRange;
            bool parentHasRange = false;

            foreach (SourceRange parentRangeElement in ranges)
            {
                if (parentRangeElement.Contains(range))
                {
                    parentHasRange = true;
                    break;
                }
            }

            if (!parentHasRange && !range.IsEmpty)
                ranges.Add(range);


            foreach (IElement child in element.AllChildren)
            {
                var wholeRange = GetWholeLineElementRange(child);
                FillElementRanges(child, wholeRange, parentHasRange ? SourceRange.Empty : range, ranges);
            }
        }

        /// <summary>
        /// Collects every element under the nodes that has a range or a name range, and spans them
        /// all. Empty or null input yields SourceRange.Empty.
        /// </summary>
        public SourceRange CalcCombinedRange(IEnumerable<IElement> nodes)
        {
            if (nodes == null)
                return SourceRange.Empty;

            Predicate<IElement> predicate = element =>
                                            element != null &&
                                            (!element.FirstRange.IsEmpty ||
                                             !element.FirstNameRange.IsEmpty);

            IElement firstNode = null;
            IElementCollection allElements = new IElementCollection();

            PredicateElementFilter filter = new PredicateElementFilter(predicate);

            foreach (IElement node in nodes)
            {
                // A node that is itself a method, property or event replaces the clamp target.
                // Otherwise the target is set only once, from the first node's parent member.
                if (IsMethodOrPropertyOrEvent(node))
                    firstNode = node;
                if (firstNode == null)
                    firstNode = node.ParentMethodOrPropertyOrEvent;

                IElementCollection elements = ElementCollector.Collect(node, filter);

                allElements.AddRange(elements);
            }

            SourceRange result = IElementCollection.GetRange(allElements);

            result = CorrectRangeByLastNode(result, nodes);

            return CorrectRangeByParentBlock(result, firstNode);
        }

        /// <summary>
        /// Returns the unsorted list as is when fewer than two ranges are found; func is called
        /// only when merging is possible.
        /// </summary>
        public IEnumerable<SourceRange> CalcSpatialRanges(IEnumerable<IElement> nodes, GetLinesFunction func)
        {
            List<SourceRange> result = new List<SourceRange>();

            if (nodes == null || func == null)
                return result;


            foreach (IElement node in nodes)
            {
                var range = GetWholeLineElementRange(node);
                FillElementRanges(node, range, SourceRange.Empty, result);
            }

            if (result.Count < 2)
                return result;

            result.Sort(new SourceRangeComparer());

            // After sorting, the first range gives the top line; the text request ends at the last
            // range's end line.
            int topLine = result[0].Start.Line;
            int bottomLine = result[result.Count - 1].End.Line;

            string text = func(topLine, bottomLine);

            // All three line-break forms are split, so index k lines up with source line topLine +
            // k.
            string[] lines = text.Split(new string[] { "\r\n", "\r", "\n" }, StringSplitOptions.None);

            MergeRanges(result, topLine, lines);

            return result;
        }
    }
}
