/*
 * Configures duplicate detection in which code is described by vectors keyed by language element
 * type, and every relevant node contributes a value of 1. Relevance comes from a lazily built set
 * of the element types supplied by RelevantNodeTypes. That property must be assigned before
 * vectors are created or nodes are tested, because its setter builds the vector space. Thresholds
 * decide which vectors are large enough to consider and which distances count as close for
 * clustering.
 */
using System;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    public class ElementTypeDuplicateCodeSettings : IDuplicateCodeSettings {
        private int _SettingsTypeID;

        private DuplicateCodeVectorSpace _Space;
        double _FirstGroupCodeSize = 10;
        double _ClusterDistance = 0.1;
        int _SignificantNodeCount = 10;
        private int _MergeWindowLength = 4;
        private int _MaxMergeWindowLength;
        private bool _SkipVectorMerging = false;
        private bool _SkipIntersectingVectors = true;
        private IRelevantNodeTypes _RelevantNodeTypes;
        const int DefaultMergeWindowLength = 4;
        private DictionaryBasedHashSet<LanguageElementType> _RelevantNodes;

        public ElementTypeDuplicateCodeSettings() { }

        /// <summary>
        /// Built on first use and cached; the RelevantNodeTypes setter clears it when the provider
        /// changes.
        /// </summary>
        private DictionaryBasedHashSet<LanguageElementType> GetRelevantNodes() {
            if (_RelevantNodes != null)
                return _RelevantNodes;
            _RelevantNodes = new DictionaryBasedHashSet<LanguageElementType>(_RelevantNodeTypes.GetRelevantNodeTypes());
            return _RelevantNodes;
        }

        public DuplicateCodeVector CreateVector() {
            return _Space.CreateVector();
        }

        public bool IsRelevantComponent(IElement node) {
            if (node == null)
                return false;

            DictionaryBasedHashSet<LanguageElementType> relevantNodes = GetRelevantNodes();
            if (relevantNodes.Contains(node.ElementType))
                return true;
            return false;
        }

        /// <summary>
        /// Components are keyed by element type, so all nodes of one type add to the same
        /// component.
        /// </summary>
        public object GetComponentKey(IElement node) {
            if (node == null)
                return null;
            return node.ElementType;
        }

        public int GetComponentValue(IElement node) {
            return 1;
        }

        /// <summary>
        /// The sum must exceed the threshold: with the default of 10, a sum of exactly 10 is not
        /// significant.
        /// </summary>
        public bool IsSignificantVector(DuplicateCodeVector vector) {
            double sumOfComponentValues = vector.GetSumOfComponentValues();
            return sumOfComponentValues > this._SignificantNodeCount;
        }

        /// <summary>
        /// The threshold scales with code size: with the default 0.1 and a code size of 50,
        /// distances up to 5 are short.
        /// </summary>
        public bool DistanceIsShort(double codeSize, double distance) {
            return distance <= this.ClusterDistance * codeSize;
        }

        public double GetVectorDistanceForClustering() {
            return this.ClusterDistance;
        }

        public double GetFirstGroupCodeSize() {
            return _FirstGroupCodeSize;
        }

        /// <summary>
        /// Lists every element type name, not just the relevant ones.
        /// </summary>
        public string[] GetComponentsSpace() {
            return Enum.GetNames(typeof(LanguageElementType));
        }

        public int GetMergeWindowLength() {
            return _MergeWindowLength;
        }

        public int GetMaxMergeWindowLength() {
            return _MaxMergeWindowLength;
        }

        /// <summary>
        /// Attributes and case statements never get their own vector, and neither does a break
        /// directly inside a case. Breaks elsewhere, such as in loops, do.
        /// </summary>
        public bool CanAddNodeVector(IElement node) {
            if (node == null)
                return false;
            if (node is IAttributeElement || node is IAttributeSectionElement)
                return false;
            if (node is ICaseStatement || node is ICaseClauseStatement)
                return false;
            if (node is IBreakStatement) {
               if (node.Parent is ICaseStatement || node.Parent is ICaseClauseStatement)
               return false;
            }
            return true;
        }

        public IRelevantNodeTypes RelevantNodeTypes {
            get { return _RelevantNodeTypes; }
            // The cached node set is dropped only when a different provider is set, but the vector
            // space is recreated on every assignment.
            set {
                if (_RelevantNodeTypes != value) {
                    _RelevantNodeTypes = value;
                    _RelevantNodes = null;
                }
                _Space = _RelevantNodeTypes.CreateVectorSpace();
            }
        }

        public int SignificantNodeCount { 
            get { return _SignificantNodeCount; }
            set { _SignificantNodeCount = value; }
        }

        public double FirstGroupCodeSize {
            get { return _FirstGroupCodeSize; }
            set { _FirstGroupCodeSize = value; }
        }

        public double ClusterDistance {
            get { return _ClusterDistance; }
            set { _ClusterDistance = value; }
        }

        public bool SkipVectorMerging {
            get { return _SkipVectorMerging; }
            set { _SkipVectorMerging = value; }
        }

        public int MergeWindowLength {
            get { return _MergeWindowLength; }
            set { _MergeWindowLength = value; }
        }

        public int MaxMergeWindowLength {
            get { return _MaxMergeWindowLength; }
            set { _MaxMergeWindowLength = value; }
        }

        public bool SkipIntersectingVectors {
            get { return _SkipIntersectingVectors; }
            set { _SkipIntersectingVectors = value; }
        }

        public int SettingsTypeID {
            get { return _SettingsTypeID; }
            set { _SettingsTypeID = value; }
        }
    }
}
