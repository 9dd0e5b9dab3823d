/*
 * Event arguments carrying the FileDuplicateCodeCache whose entry was updated.
 */
using System;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
   public class FileCacheUpdatedEventArgs : EventArgs {
	   private FileDuplicateCodeCache _Item;

      /// <summary>
      /// The item is fixed at construction and has no setter.
      /// </summary>
      public FileCacheUpdatedEventArgs(FileDuplicateCodeCache item) {
         _Item = item;
      }

      public FileDuplicateCodeCache Item {
         get { return _Item; }
      }
   }
}
