/*
 * Defines the delegate type for the DuplicateCodeItemsRemoved event, carrying the sender and its
 * removal event arguments.
 */
using System.Windows.Forms;
using DevExpress.SolriNex.StructuralParser.Layout;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;

namespace DevExpress.SolriNex.StaticAnalysisTools.DuplicateCode {
    public delegate void RemovedDuplicateItemsEventHandler(object sender, DuplicateCodeItemsRemovedEventArgs args);
}
