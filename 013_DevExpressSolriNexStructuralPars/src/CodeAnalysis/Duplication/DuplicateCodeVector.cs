/*
 * Builds numeric feature vectors over a syntax tree so that similar code fragments can be found by
 * comparing vectors. GenerateVectors walks the tree depth first. Each node gets a vector holding
 * its own component value plus the summed vectors of all its descendants. Runs of adjacent sibling
 * vectors are also merged in sliding windows into extra candidate vectors. Every vector is created
 * through a shared DuplicateCodeVectorSpace, which also supplies its component storage. Each
 * vector keeps the tree nodes it stands for, and its source range is computed from them lazily.
 */
using System;
using System.Collections.Generic;
using System.Text;


namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication
{
    public class DuplicateCodeVector
    {
        /// <summary>
        /// Shared factory: CreateVector on any vector delegates here, so sums and merges are built
        /// in the same space as their inputs.
        /// </summary>
        private DuplicateCodeVectorSpace _Space;
        private List<IElement> _Nodes;
        /// <summary>
        /// Null until Range is first read; after that the cached value is returned even if more
        /// nodes are added.
        /// </summary>
        private SourceRange? _Range;
        private IDuplicateCodeVectorData _Data;


        public DuplicateCodeVector(DuplicateCodeVectorSpace space)
        {
            _Space = space;
            _Data = space.CreateData();
            _Nodes = new List<IElement>();
        }

        /// <summary>
        /// Combines the ranges of every node this vector holds, using the range calculator.
        /// </summary>
        private SourceRange GetRange()
        {
            DuplicateCodeVectorRangeCalculator calc = new DuplicateCodeVectorRangeCalculator();
            return calc.CalcCombinedRange(Nodes);
        }

        /// <summary>
        /// Adds the other vector's values component by component and appends its nodes, so after
        /// two merges the result holds two or more nodes and counts as merged.
        /// </summary>
        private void MergeWith(DuplicateCodeVector second)
        {
            SumWith(second);
            AddNodes(second._Nodes);
        }

        /// <summary>
        /// Sets at most one component: the node's own key and value, only when settings call the
        /// node relevant and give a non-null key. The node is attached even when no component is
        /// set, so descendant sums still have a vector to land in.
        /// </summary>
        static DuplicateCodeVector GenerateNodeVector(IDuplicateCodeSettings settings, IElement node)
        {
            DuplicateCodeVector vector = settings.CreateVector();

            if (settings.IsRelevantComponent(node))
            {
                object key = settings.GetComponentKey(node);
                if (key != null)
                {
                    int val = settings.GetComponentValue(node);
                    vector.SetValueByKey(key, val);
                }
            }

            vector.AddNode(node);

            return vector;
        }

        /// <summary>
        /// Expressions, parameters, field declarations, field initializers and attributes are never
        /// merged into windows; a null element is rejected too.
        /// </summary>
        private static bool IsMergeable(IElement element)
        {
            if (element == null)
                return false;
            if (element is IExpression || element is IParameterElement)
                return false;
            LanguageElementType elementType = element.ElementType;
            if (elementType == LanguageElementType.FieldDeclarationStatement ||
                elementType == LanguageElementType.FieldInitializerExpression ||
                elementType == LanguageElementType.Attribute)
                return false;

            return true;
        }
        /// <summary>
        /// Merges children startIndex..startIndex+length-1 into a new vector created in the same
        /// space as childVectors[0], or returns null to reject the window. The child just after the
        /// window is also checked: it must be mergeable and not already merged. Example: count 5,
        /// startIndex 1, length 2 merges children 1 and 2. At i = 3 the loop checks child 3, then
        /// breaks. lastElement is then child 2's node and newElement is child 3's node.
        /// </summary>
        private static DuplicateCodeVector MergeVectors(List<DuplicateCodeVector> childVectors, int startIndex, int length)
        {
            DuplicateCodeVector result = childVectors[0];
            DuplicateCodeVector current = null;

            int i = startIndex;
            int count = childVectors.Count;
            IElement newElement = null;
            IElement lastElement = null;
            while (i < count)
            {
                DuplicateCodeVector child = childVectors[i];
                // One child that already holds several nodes rejects the whole window, even when
                // it is the element just past the window.
                if (child.IsMergedVector)
                    return null;
                newElement = child.GetFirstNode();
                if (newElement == null || !IsMergeable(newElement))
                    return null;
                // Only the window's first node is tested against the start rule, because
                // lastElement is null only on the first pass.
                if (lastElement == null)
                    if (IsIncorrectStartNode(newElement))
                        return null;
                // At this index the child was validated but not merged; its node stays in
                // newElement for the after-last check.
                if (i == length + startIndex)
                    break;
                if (current == null)
                    current = result.CreateVector();
                current.MergeWith(child);
                i++;
                lastElement = newElement;
            }
            // A window may not end on an else or a simple expression.
            if (IsIncorrectLastNode(lastElement))
                return null;
            // The two are equal only when the loop ran out of children, so there is no following
            // node to test. Otherwise the node after the window may not be an else, if, try or
            // case.
            if (lastElement != newElement)
                if (IsIncorrectAfterLastNode(newElement))
                    return null;

            return current;
        }

        private static bool IsIncorrectStartNode(IElement element)
        {
            if (element == null)
                return true;

            return IsIncorrectStartNode(element.ElementType);
        }

        private static bool IsIncorrectLastNode(IElement element)
        {
            if (element == null)
                return true;

            return IsIncorrectLastNode(element.ElementType);
        }

        private static bool IsIncorrectAfterLastNode(IElement element)
        {
            if (element == null)
                return true;

            return IsIncorrectAfterLastNode(element.ElementType);
        }

        private static bool IsIncorrectLastNode(LanguageElementType type)
        {
            return (type == LanguageElementType.ElseStatement) || (type == LanguageElementType.SimpleExpression);
        }

        private static bool IsIncorrectAfterLastNode(LanguageElementType type)
        {
            return (type == LanguageElementType.ElseStatement) || (type == LanguageElementType.IfStatement)
                || (type == LanguageElementType.TryStatement) || (type == LanguageElementType.CaseStatement);
        }

        private static bool IsIncorrectStartNode(LanguageElementType type)
        {
            return (type == LanguageElementType.ElseStatement) || (type == LanguageElementType.CaseStatement)
                || (type == LanguageElementType.IfStatement) || (type == LanguageElementType.TryStatement);
        }

        /// <summary>
        /// Tries every offset for one window length and adds each non-null, significant result to
        /// vectors. Example: 4 children and window 2 give offsets 0..2. The window at offset 2 ends
        /// at the last child, so no following node is checked for it.
        /// </summary>
        private static bool MergeVectorsInWindow(IDuplicateCodeSettings settings, IDuplicateCodeVectorList vectors, List<DuplicateCodeVector> childVectors, int windowLength)
        {
            bool lastIteration = false;
            int max = childVectors.Count - windowLength;
            // A window longer than the list makes every offset run to the list's end, merging
            // suffixes. This pass is then reported as the last one.
            if (windowLength > childVectors.Count)
            {
                max = childVectors.Count - 1;
                lastIteration = true;
            }
            for (int offset = 0; offset <= max; offset++)
            {
                DuplicateCodeVector newVector = MergeVectors(childVectors, offset, windowLength);
                if (newVector != null && settings.IsSignificantVector(newVector))
                    vectors.AddVectorWindow(newVector);
            }

            return lastIteration;
        }

        /// <summary>
        /// A non-positive setting means no limit, so the child count is used.
        /// </summary>
        private static int GetMaxMergeWindowLength(IDuplicateCodeSettings settings, List<DuplicateCodeVector> childVectors)
        {
            int result = settings.GetMaxMergeWindowLength();

            if (result <= 0)
                return childVectors.Count;

            return result;
        }

        /// <summary>
        /// Window lengths run from the configured start length up to one less than the maximum.
        /// With the default maximum, a window covering all children is never built.
        /// </summary>
        private static void MergeChildVectors(IDuplicateCodeSettings settings, IDuplicateCodeVectorList vectors, List<DuplicateCodeVector> childVectors)
        {
            int maxLength = GetMaxMergeWindowLength(settings, childVectors);
            int startLength = settings.GetMergeWindowLength();

            for (int windowLength = startLength; windowLength < maxLength; windowLength++)
            {
                bool last = MergeVectorsInWindow(settings, vectors, childVectors, windowLength);
                if (last)
                    return;
            }
        }
        public static IElementCollection GetChildren(IElement element)
        {
            return GetChildren(element, true);
        }
        /// <summary>
        /// Passing false reads only direct Children; the same flag is used when expanding fake
        /// statements.
        /// </summary>
        public static IElementCollection GetChildren(IElement element, bool allChildren)
        {
            if (element == null)
                return null;
            return GetChildren(allChildren ? element.AllChildren : element.Children, allChildren);
        }
        /// <summary>
        /// Fake statements are replaced by their own (flattened) children, recursively, so they
        /// never appear in the result. A null input yields null, not an empty collection.
        /// </summary>
        public static IElementCollection GetChildren(IEnumerable<IElement> children, bool allChildren)
        {
            if (children == null)
                return null;
            IElementCollection result = new IElementCollection();

            foreach (IElement child in children)
            {
                if (GetOnlyChildren(child))
                {
                    IElementCollection orphans = GetChildren(child, allChildren);
                    if (orphans != null)
                        result.AddRange(orphans);
                }
                else
                    result.Add(child);
            }

            return result;
        }

        private static bool GetOnlyChildren(IElement element)
        {
            return element is IFakeStatement;
        }

        /// <summary>
        /// Recursive core: returns the node's vector and fills vectors with context, child and
        /// window vectors. Calls are ordered: the node's context vector is added first, then
        /// children are processed and windows merged, and CloseVectorContext comes last.
        /// </summary>
        public static DuplicateCodeVector GenerateVectors(IDuplicateCodeSettings settings, IDuplicateCodeVectorList vectors, IElement node)
        {
            IEnumerable<IElement> children = GetChildren(node);

            var nodeVector = GenerateNodeVector(settings, node);

            if (settings.CanAddNodeVector(node))
                vectors.AddContextVector(nodeVector);

            List<DuplicateCodeVector> childVectors = new List<DuplicateCodeVector>();

            foreach (IElement child in children)
            {
                // Each child gets its own list from CreateInstance, and that whole list is
                // appended to this one afterwards.
                var newList = vectors.CreateInstance();
                var vector = GenerateVectors(settings, newList, child);
                vectors.AddVectors(newList);
                if (vector != null)
                {
                    if (settings.CanAddNodeVector(child))
                        childVectors.Add(vector);
                    // The child's totals are summed into the parent even when the child is kept
                    // out of window merging.
                    nodeVector.SumWith(vector);
                }
            }

            if (!settings.SkipVectorMerging)
                MergeChildVectors(settings, vectors, childVectors);

            vectors.CloseVectorContext();

            return nodeVector;
        }

        private static DuplicateCodeVectorList FilterSignificantVectors(IDuplicateCodeSettings settings,
            DuplicateCodeVectorList vectors)
        {
            DuplicateCodeVectorList result = new DuplicateCodeVectorList();
            int length = vectors.Count;
            for (int i = 0; i < length; i++)
            {
                DuplicateCodeVector vector = vectors[i];
                if (settings.IsSignificantVector(vector))
                    result.AddVector(vector);
            }
            return result;
        }

        public DuplicateCodeVector CreateVector()
        {
            return _Space.CreateVector();
        }

        /// <summary>
        /// Adds the values of all components, e.g. [2, 0, 3] gives 5.
        /// </summary>
        public double GetSumOfComponentValues()
        {
            int length = Length;
            double result = 0;
            for (int i = 0; i < length; i++)
                result += _Data.GetValue(i);

            return result;
        }

        public IElement GetFirstNode()
        {
            if (_Nodes == null)
                return null;
            return _Nodes[0];
        }

        /// <summary>
        /// Euclidean distance over the argument's component count, e.g. [1, 2] against [4, 6] is
        /// sqrt(9 + 16) = 5. A null argument returns -1 rather than a distance.
        /// </summary>
        public double GetDistance(DuplicateCodeVector vector)
        {
            if (vector == null)
                return -1;

            int length = vector.Length;
            double result = 0;
            for (int i = 0; i < length; i++)
            {
                double value1 = _Data.GetValue(i);
                double value2 = vector._Data.GetValue(i);
                result += Math.Pow(value2 - value1, 2);
            }
            return Math.Sqrt(result);
        }

        public double GetValueByKey(object componentKey)
        {
            return _Data.GetValueByKey(componentKey);
        }

        public void SetValueByKey(object componentKey, double value)
        {
            _Data.SetValueByKey(componentKey, value);
        }

        public void AddNode(IElement element)
        {
            if (element == null)
                return;
            _Nodes.Add(element);
        }

        public void AddNodes(IEnumerable<IElement> nodes)
        {
            if (nodes == null)
                return;
            _Nodes.AddRange(nodes);
        }

        /// <summary>
        /// Returns a new vector with this vector's nodes and the component-wise sum of both; the
        /// argument's nodes are not copied. This vector is left unchanged.
        /// </summary>
        public DuplicateCodeVector Sum(DuplicateCodeVector vector)
        {
            if (vector == null)
                return null;

            DuplicateCodeVector result = CreateVector();
            result.AddNodes(_Nodes);
            result.SumWith(this);
            result.SumWith(vector);
            return result;
        }

        /// <summary>
        /// Adds in place, reading the argument's component count, e.g. [1, 2] plus [3, 4] leaves
        /// [4, 6] here.
        /// </summary>
        public void SumWith(DuplicateCodeVector vector)
        {
            if (vector == null)
                return;
            int length = vector.Length;
            for (int i = 0; i < length; i++)
            {
                double value2 = vector._Data.GetValue(i);
                double value1 = _Data.GetValue(i);
                _Data.SetValue(i, value2 + value1);
            }
        }

        /// <summary>
        /// True when the two vectors' lazily computed source ranges intersect.
        /// </summary>
        public bool HasCommonLocation(DuplicateCodeVector vector)
        {
            if (vector == null)
                return false;

            return vector.Range.IntersectsWith(Range);
        }

        /// <summary>
        /// Dot product over the argument's components, e.g. [1, 2] and [3, 4] give 11.
        /// </summary>
        public double Multiply(DuplicateCodeVector vector)
        {
            double result = 0;
            int length = vector.Length;
            for (int i = 0; i < length; i++)
            {
                double value1 = _Data.GetValue(i);
                double value2 = vector._Data.GetValue(i);
                result += value1 * value2;
            }
            return result;
        }

        /// <summary>
        /// Builds a fresh tree walk for each node, picks out the vector found for that node and
        /// merges them all into one vector. The result is null when nodes is empty or no vector is
        /// found.
        /// </summary>
        public static DuplicateCodeVector GenerateVector(IDuplicateCodeSettings settings, IElementCollection nodes)
        {
            DuplicateCodeVector result = null;
            foreach (IElement child in nodes)
            {
                DuplicateCodeVectorList vectors = new DuplicateCodeVectorList();
                GenerateVectors(settings, vectors, child);
                if (vectors != null)
                {
                    DuplicateCodeVector vector = vectors.FindVector(child);

                    if (vector != null)
                    {
                        if (result == null)
                            result = settings.CreateVector();
                        result.MergeWith(vector);
                    }
                }
            }

            return result;
        }

        /// <summary>
        /// Public entry point: walks the whole tree from node and keeps only the vectors the
        /// settings call significant.
        /// </summary>
        public static DuplicateCodeVectorList GenerateVectors(IDuplicateCodeSettings settings, IElement node)
        {
            DuplicateCodeVectorList result = new DuplicateCodeVectorList();
            GenerateVectors(settings, result, node);
            return FilterSignificantVectors(settings, result);
        }

        #region For Testing
        /// <summary>
        /// Returns true when at least one of the nodes is an expression.
        /// </summary>
        public bool ContainsExpressions()
        {
            if (NodeCount == 0)
                return false;

            foreach (IElement element in Nodes)
            {
                if (element is IExpression)
                    return true;
            }

            return false;
        }

        /// <summary>
        /// Lists only the non-zero components, e.g. "[key1: 2, key3: 1]".
        /// </summary>
        public override string ToString()
        {
            StringBuilder result = new StringBuilder();
            result.Append("[");
            bool first = true;
            int length = Length;
            for (int i = 0; i < length; i++)
            {
                string axis = _Data.GetComponentKey(i).ToString();
                double value = _Data.GetValue(i);
                if (value != 0)
                {
                    if (!first)
                        result.Append(", ");
                    result.AppendFormat("{0}: {1}", axis, value);
                    first = false;
                }
            }
            result.Append("]");

            return result.ToString();
        }

        #endregion For Testing


        public int Length
        {
            get
            {
                if (_Data != null)
                    return _Data.ComponentCount;
                return 0;
            }
        }

        public SourceRange Range
        {
            get
            {
                if (!_Range.HasValue)
                    _Range = GetRange();
                return _Range.Value;
            }
        }

        public IEnumerable<IElement> Nodes
        {
            get
            {
                if (_Nodes != null)
                {
                    foreach (IElement element in _Nodes)
                        yield return element;
                }
            }
        }

        public int NodeCount
        {
            get
            {
                if (_Nodes != null)
                    return _Nodes.Count;
                return 0;
            }
        }

        /// <summary>
        /// A vector built by window merging or GenerateVector holds several nodes; one from
        /// GenerateNodeVector holds exactly one.
        /// </summary>
        public bool IsMergedVector
        {
            get { return (NodeCount > 1); }
        }

        public IDuplicateCodeVectorData VectorData
        {
            get
            {
                return _Data;
            }
        }
    }
}
