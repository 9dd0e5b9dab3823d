/*
 * Supplies the settings for duplicate detection. It builds a vector space whose data function
 * creates a new LanguageElementDuplicateCodeVectorData on each call. It reads the relevant element
 * types from one static instance of that same class.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication{
  public class DefaultRelevantNodeTypes : IRelevantNodeTypes{
    readonly static LanguageElementDuplicateCodeVectorData _DuplicateCodeVectorData = new LanguageElementDuplicateCodeVectorData();
    public DuplicateCodeVectorSpace CreateVectorSpace() {
      var result = new DuplicateCodeVectorSpace();
      result.SetDataFunction(new DuplicateCodeVectorDataFunction(()=> new LanguageElementDuplicateCodeVectorData()));
      return result;
    }

    public IEnumerable<LanguageElementType> GetRelevantNodeTypes(){
      return _DuplicateCodeVectorData.GetRelevantNodeTypes();
    }
  }
}
