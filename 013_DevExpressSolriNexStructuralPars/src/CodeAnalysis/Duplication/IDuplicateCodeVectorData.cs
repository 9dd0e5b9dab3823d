/*
 * Vector of double components addressable by index or by component key; GetComponentIndex maps a
 * key to its index.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public interface IDuplicateCodeVectorData {
		int ComponentCount { get; }

		int GetComponentIndex(object componentKey);
		void SetValueByKey(object componentKey, double value);
		void SetValue(int index, double value);

		double GetValueByKey(object componentKey);
		double GetValue(int index);
		object GetComponentKey(int i);
	}
}
