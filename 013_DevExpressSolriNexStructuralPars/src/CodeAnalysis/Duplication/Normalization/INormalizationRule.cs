/*
 * Rule tested with Supports, run with Execute and enumerated per EnumerationMode; the Normalizer
 * setter is excluded from code coverage.
 */
using System.Diagnostics.CodeAnalysis;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
	public interface INormalizationRule {
		bool Supports(IElement element);
		IElement Execute(IElement element);
		SourceTreeEnumerationMode EnumerationMode { get; }
		SourceTreeNormalizer Normalizer { get; [ExcludeFromCodeCoverage] set; }
	}
}
