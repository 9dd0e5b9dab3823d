/*
 * Collects duplicate-code vectors: merges child lists, adds and closes context vectors, adds
 * merged windows, and creates new instances.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public interface IDuplicateCodeVectorList {
		void AddVectors(IDuplicateCodeVectorList childVectors);
		void AddContextVector(DuplicateCodeVector nodeVector);
		void CloseVectorContext();

		void AddVectorWindow(DuplicateCodeVector mergedVector);

		IDuplicateCodeVectorList CreateInstance();
	}
}
