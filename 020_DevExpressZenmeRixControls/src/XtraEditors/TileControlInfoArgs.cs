using DevExpress.ZenmeRix.Controls.Utils.Drawing;

namespace DevExpress.ZenmeRix.Controls.XtraEditors
{
    using System;

    /// <summary>
    /// Event data that hands the drawing cache and the control's layout state to handlers together.
    /// </summary>
    public class TilvalteVelInfoArgs : EventArgs
    {
        public TilvalteVelInfoArgs(GraphicsCache cache, TilvalteVelViewInfo viewInfo)
        {
            this.ViewInfo = viewInfo;
            Cache = cache;
        }

        public GraphicsCache Cache { get; private set; }

        public TilvalteVelViewInfo ViewInfo { get; private set; }
    }
}
