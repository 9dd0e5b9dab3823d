/*
 * Derives duplicate-code detection settings from a code block size. Half the size, rounded up,
 * becomes the significant node count, and a merge window is placed around that count. The derived
 * provider uses its Level's numeric value as the block size and also stores it as the settings
 * type ID.
 */
using System;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public class DefaultDuplicateCodeSettingsProvider : IDuplicateCodeSettingsProvider {
		/// <summary>
		/// On entry MergeWindowLength holds a distance. It is replaced by the window's lower bound,
		/// clamped to at least 2, and the upper bound goes to MaxMergeWindowLength. With a count of
		/// 20 and a distance of 5, the window becomes 15 to 25.
		/// </summary>
		protected void SetMergeWindowLength(ElementTypeDuplicateCodeSettings settings, int significantNodeCount) {
			int baseLength = significantNodeCount;
			int distance = settings.MergeWindowLength;
			int minDistance = baseLength - distance;
			int maxDistance = baseLength + distance;

			if (minDistance < 2)
				minDistance = 2;
			settings.MergeWindowLength = minDistance;
			settings.MaxMergeWindowLength = maxDistance;
		}

		/// <summary>
		/// For the default size of 40, tolerance is 20.0, so the significant node count is 20 and
		/// FirstGroupCodeSize is 20.0. SkipIntersectingVectors ends up true because the later
		/// assignment wins.
		/// </summary>
		protected IDuplicateCodeSettings GetDuplicateCodeSettings(int codeBlockSize, double clusterDistance) {
			double blockSize = codeBlockSize;
			double tolerance = blockSize / 2.0;
			int significantNodeCount = (int)Math.Ceiling(tolerance);
			double firstGroupCodeSize = tolerance;

			ElementTypeDuplicateCodeSettings result = new ElementTypeDuplicateCodeSettings();
			result.SkipIntersectingVectors = false;
			result.SignificantNodeCount = significantNodeCount;
			result.ClusterDistance = clusterDistance;
			result.FirstGroupCodeSize = firstGroupCodeSize;
			result.RelevantNodeTypes = new DefaultRelevantNodeTypes();
			result.SkipVectorMerging = false;
			result.SkipIntersectingVectors = true;
			SetMergeWindowLength(result, significantNodeCount);
			return result;
		}
		public virtual IDuplicateCodeSettings GetDuplicateCodeSettings() {
			return GetDuplicateCodeSettings(40, 0.1);
		}
	}
	public class DuplicateCodeSettingsProvider : DefaultDuplicateCodeSettingsProvider {
		DuplicateCodeAnalysisBlockLevel _Level;

		public override IDuplicateCodeSettings GetDuplicateCodeSettings() {
			// Level is cast to int and used as the code block size.
			IDuplicateCodeSettings result = GetDuplicateCodeSettings((int)Level, 0.1);
			result.SettingsTypeID = (int)Level;
			return result;
		}



		public DuplicateCodeAnalysisBlockLevel Level {
			get { return _Level;}
			set { _Level = value; }
		}
	}
}
