/*
 * A named list type for reference expressions, returned by the reference lookups in
 * DeclarationCache.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
    public class ExpressionList : List<ReferenceExpressionBase> {
    }
}
