/*
 * Lists the node types relevant to duplicate detection and creates a vector space.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public interface IRelevantNodeTypes {
		DuplicateCodeVectorSpace CreateVectorSpace();
		IEnumerable<LanguageElementType> GetRelevantNodeTypes();
	}
}
