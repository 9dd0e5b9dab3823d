/*
 * Declares four GDI layer kinds that add nothing to GdiLayerBase except a fixed name.
 * GdiLayerManager stores a layer under that name, so one manager can hold at most one layer of
 * each kind. Callers render or remove a layer by passing that string.
 */
using System.Windows.Forms;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Win32;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.General;
using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Platform.Gdi.Drawing;

namespace DevExpress.ZenmeRix.Gdi.TextViews
{
    #region GdiEditorLayer
    internal class GdiEditorLayer : GdiLayerBase
    {
        #region Constructors and Destructors
        public GdiEditorLayer(TextView textView)
            : base(textView)
        {
        }
        #endregion

        #region ILayer Members
        /// <summary>
        /// Changing this string changes the layer's lookup key in GdiLayerManager, so any Render or
        /// GetLayer call using the old string stops finding it.
        /// </summary>
        public override string Name
        {
            get { return "CR_Editor"; }
        }
        #endregion
    }
    #endregion

    #region GdiForegroundLayer
    internal class GdiForegroundLayer : GdiLayerBase
    {
        #region Constructors and Destructors
        public GdiForegroundLayer(TextView textView)
            : base(textView)
        {
        }
        #endregion

        #region ILayer Members
        public override string Name
        {
            get { return "CR_EditorForeground"; }
        }
        #endregion
    }
    #endregion

    #region GdiBackgroundLayer
    internal class GdiBackgroundLayer : GdiLayerBase
    {
        #region Constructors and Destructors
        public GdiBackgroundLayer(TextView textView) : base(textView)
        {
        }
        #endregion

        #region ILayer Members
        public override string Name
        {
            get { return "CR_EditorBackground"; }
        }
        #endregion
    }
    #endregion

    #region GdiEditorOutlining
    internal class GdiEditorOutlining : GdiLayerBase
    {
        #region Constructors and Destructors
        public GdiEditorOutlining(TextView textView)
            : base(textView)
        {
        }
        #endregion

        #region ILayer Members
        public override string Name
        {
            get { return "CR_Outlining"; }
        }
        #endregion
    }
    #endregion
}
