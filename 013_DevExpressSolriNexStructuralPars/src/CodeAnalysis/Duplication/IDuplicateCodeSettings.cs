/*
 * Tuning settings for duplicate-code detection: how vectors are created, which nodes count as
 * components and with what key and value, when a vector is significant or a distance is short, the
 * clustering distance, the first group size and the merge window lengths.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public interface IDuplicateCodeSettings {
		bool SkipIntersectingVectors { get; }
		bool SkipVectorMerging { get; }
		DuplicateCodeVector CreateVector();
		string[] GetComponentsSpace();
		bool IsRelevantComponent(IElement node);
		object GetComponentKey(IElement node);
		int GetComponentValue(IElement node);
		bool IsSignificantVector(DuplicateCodeVector vector);
		bool DistanceIsShort(double codeSize, double distance);
		double GetVectorDistanceForClustering();
		double GetFirstGroupCodeSize();
		int GetMergeWindowLength();
		int GetMaxMergeWindowLength();
		bool CanAddNodeVector(IElement node);

        int SettingsTypeID { get; set; }
	}
}
