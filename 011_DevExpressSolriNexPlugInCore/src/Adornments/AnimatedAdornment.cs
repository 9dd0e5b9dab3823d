/*
 * Declares the highlight modes, a contract for animated adornments whose RedrawFrame returns a
 * bool, and a factory that creates an AnimatedAdornment for a given TextView.
 */
using DevExpress.SolriNex.Core;

namespace DevExpress.SolriNex.PlugInCore.Adornments
{
   public enum HighlightMode { FullBlock, SourceRange, StructuralSelection, MarkLines };

   public interface IAnimatedAdornment
   {
      bool RedrawFrame();
   }

   public interface ITextViewDocumentAdornment
   {
      AnimatedAdornment CreateTextViewAdornment(TextView view);
   }
}
