/*
 * Records where the caret sits for the given location: inside a comment, inside a string, inside a
 * method or accessor, and inside a type. Empty leaves all four flags false.
 */
using DevExpress.SolriNex.Core;

namespace DevExpress.SolriNex.Extensions
{
    public struct CaretContext
    {
        public static readonly CaretContext Empty = new CaretContext();

        public readonly bool InComment;
        public readonly bool InString;
        public readonly bool InMethod;
        public readonly bool InClass;

        public CaretContext(CaretLocation location)
        {
            InComment = DevExpress.SolriNex.Core.SolriNex.Language.IsComment(location);
            InString = DevExpress.SolriNex.Core.SolriNex.Language.IsString(location);
            // The method and type flags come from the global Source service, not from the location
            // argument, so they describe the current source position when the struct is built.
            InMethod = DevExpress.SolriNex.Core.SolriNex.Source.InsideMethodOrPropertyAccessor;
            InClass = DevExpress.SolriNex.Core.SolriNex.Source.InsideClassInterfaceOrStruct;
        }
    }
}
