/*
 * Declares a handler delegate that hands a document change collection back to the event raiser
 * through an out parameter.
 */
using DevExpress.SolriNex.Core.Replacement;

namespace DevExpress.SolriNex.PlugInCore
{
   public delegate void ChangeRepresentorPrepareEventHandler(object sender, out IDocChangeElementCollection docChanges);
}
