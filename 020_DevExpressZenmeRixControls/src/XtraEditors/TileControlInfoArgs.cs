/*
 * Event arguments that carry the drawing cache and the tile control view info together to an event
 * handler.
 */
using DevExpress.ZenmeRix.Controls.Utils.Drawing;

namespace DevExpress.ZenmeRix.Controls.XtraEditors
{
    using System;

    public class TileControlInfoArgs : EventArgs
    {
        public TileControlInfoArgs(GraphicsCache cache, TileControlViewInfo viewInfo)
        {
            this.ViewInfo = viewInfo;
            Cache = cache;
        }

        public GraphicsCache Cache { get; private set; }

        public TileControlViewInfo ViewInfo { get; private set; }
    }
}
