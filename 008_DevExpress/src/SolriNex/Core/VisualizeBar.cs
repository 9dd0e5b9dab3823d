/*
 * Concrete toolbar named "ZenmeRix Visualize" whose buttons are active only in text documents; the
 * bool constructor chooses whether it starts enabled.
 */
using DevExpress.SolriNex.Core;
using System.ComponentModel;
using DevExpress.SolriNex.Common;
namespace DevExpress.SolriNex.Core {
    [EditorBrowsable(EditorBrowsableState.Never)]
    public class VisualizeBar : ToolbarBase {
        public VisualizeBar() : base(true) { }
        public VisualizeBar(bool enabled) : base(enabled, true) { }

        protected override string Name {
            get { return "ZenmeRix Visualize"; }
        }
    }
}
