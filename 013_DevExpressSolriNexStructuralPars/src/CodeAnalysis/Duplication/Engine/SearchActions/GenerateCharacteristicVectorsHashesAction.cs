/*
 * Buckets the fingerprints in Context.AllVectors by their HashCode, producing the map stored in
 * Context.AllVectorsHash. Fingerprints without a parent, without a file, or with an empty range
 * are skipped. A set of file name and range pairs keeps only one fingerprint per location, so
 * every bucket lists distinct locations.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.SearchActions
{
	using DevExpress.ZenmeRix.Common;

	internal class GenerateCharacteristicVectorsHashesAction : DuplicateCodeSearcherAction
    {
        /// <summary>
        /// Creates hash map from vector hash to list of vectors with the same hash.
        /// Returns the hash Map
        /// </summary>
        private Dictionary<int, List<DuplicateCodeBlockFingerPrint>> GenerateCharacteristicVectorsHashes(List<DuplicateCodeBlockFingerPrint> allVectors) {
            DictionaryBasedHashSet<Tuple<string, SourceRange>> fileRangeHash = new DictionaryBasedHashSet<Tuple<string, SourceRange>>();

            Dictionary<int, List<DuplicateCodeBlockFingerPrint>> result = new Dictionary<int, List<DuplicateCodeBlockFingerPrint>>();
            int count = allVectors.Count;
            // The scan runs from the end of the list, so when several fingerprints share a file
            // name and range, the one latest in allVectors is kept.
            for (int i = count - 1; i >= 0; i--)
            {
                DuplicateCodeBlockFingerPrint vector = allVectors[i];

				if (vector.Parent == null)
					continue;

				SourceFile file = vector.Parent.File;
                if (file == null)
                    continue;

                SourceRange range = GetRange(vector);
                if (range.IsEmpty)
                    continue;
				
				string fileName = file.Name;
                Tuple<string, SourceRange> item = new Tuple<string, SourceRange>(fileName, range);
                if (fileRangeHash.Contains(item))
                    continue;
                fileRangeHash.Add(item);
                // Equal hashes only place fingerprints in the same bucket, and nothing here
                // compares their contents, so a bucket may mix blocks whose hashes collide.
                int hash = vector.HashCode;

                List<DuplicateCodeBlockFingerPrint> list;
                if (!result.TryGetValue(hash, out list))
                {
                    list = new List<DuplicateCodeBlockFingerPrint>();
                    result.Add(hash, list);
                }
                list.Add(vector);
            }
            return result;
        }

        private SourceRange GetRange(DuplicateCodeBlockFingerPrint vector) {
            if (vector == null) return SourceRange.Empty;
			return vector.Range;
        }
        protected override string GetStartLogMessage()
        {
            return "Generating hashes for characteristic vectors...";
        }
        protected override void PerformStep() {
            Context.AllVectorsHash = GenerateCharacteristicVectorsHashes(Context.AllVectors);
        }
    }
}
