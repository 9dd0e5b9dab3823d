/*
 * Pairs a size range with a list of duplicate-code vectors and hands clustering to that list,
 * passing the range's upper bound as the group size.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication
{
    /// <summary>
    /// Holds two bounds; the constructor does not check that the lower bound is at most the upper
    /// bound.
    /// </summary>
    public class CodeSizeRange
    {
        private double _LowerBound;
        private double _UpperBound;

        public CodeSizeRange(double lowerBound, double upperBound)
        {
            this._LowerBound = lowerBound;
            this._UpperBound = upperBound;
        }

        public double LowerBound
        {
            get
            {
                return this._LowerBound;
            }
            set
            {
                this._LowerBound = value;
            }
        }

        public double UpperBound
        {
            get
            {
                return this._UpperBound;
            }
            set
            {
                this._UpperBound = value;
            }
        }
    }

    public class CodeVectorGroup
    {
        private CodeSizeRange _GroupRange;
        private DuplicateCodeVectorList _GroupVectors;

        public CodeVectorGroup(CodeSizeRange groupRange, DuplicateCodeVectorList groupVectors)
        {
            this._GroupRange = groupRange;
            this._GroupVectors = groupVectors;
        }

        /// <summary>
        /// A group without vectors yields empty clusters. Otherwise the list clusters itself with
        /// GroupSize; for example, a range of (10, 20) passes 20.
        /// </summary>
        public DuplicateCodeVectorClusters Clusterize(IDuplicateCodeSettings settings)
        {
            if (this._GroupVectors == null)
            {
                return new DuplicateCodeVectorClusters();
            }
            return this._GroupVectors.Clusterize(settings, this.GroupSize);
        }

        /// <summary>
        /// Clusters the group's vectors against one query vector and returns the matching vectors,
        /// or an empty list when the group has none.
        /// </summary>
        public DuplicateCodeVectorList Clusterize(DuplicateCodeVector queryVector, IDuplicateCodeSettings settings)
        {
            if (this._GroupVectors == null)
            {
                return new DuplicateCodeVectorList();
            }
            return this._GroupVectors.Clusterize(queryVector, settings, this.GroupSize);
        }

        /// <summary>
        /// Reads the range without a null check, so a group that has vectors must also have a
        /// range, or clustering throws NullReferenceException.
        /// </summary>
        private double GroupSize
        {
            get
            {
                return this._GroupRange.UpperBound;
            }
        }
        public CodeSizeRange GroupRange
        {
            get
            {
                return this._GroupRange;
            }
        }

        public DuplicateCodeVectorList GroupVectors
        {
            get
            {
                return this._GroupVectors;
            }
        }
    }
}
