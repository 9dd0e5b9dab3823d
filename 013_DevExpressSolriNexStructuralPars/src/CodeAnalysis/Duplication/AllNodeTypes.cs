/*
 * Treats every LanguageElementType as relevant for duplicate detection and pairs that full set
 * with vectors holding a component for each value.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;

using System;

public class AllNodeTypes : IRelevantNodeTypes
{
    public DuplicateCodeVectorSpace CreateVectorSpace()
    {
        DuplicateCodeVectorSpace _VectorSpace = new DuplicateCodeVectorSpace();
        // The lambda builds a new, zero-filled vector each time the space asks for data, so
        // vectors share no values.
        _VectorSpace.SetDataFunction(new DuplicateCodeVectorDataFunction(() =>
        {
            return new AllLanguageElementDuplicateCodeVectorData();
        }));
        return _VectorSpace;
    }
    public System.Collections.Generic.IEnumerable<LanguageElementType> GetRelevantNodeTypes()
    {
        return (LanguageElementType[])Enum.GetValues(typeof(LanguageElementType));
    }
}
