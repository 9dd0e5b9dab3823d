/*
 * Paints a 17x17 box in the editor corner where the horizontal and vertical scrollbars meet. Each
 * paint draws into a fresh off-screen bitmap cleared to the indicator margin background.
 * MakePostpainting then copies that bitmap onto the outer edit pane at the corner rectangle,
 * reading the bitmap CreateDrawingContext made.
 */
using System;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Win32;
using System.Drawing;
using DevExpress.ZenmeRix.Margins;
using DevExpress.ZenmeRix.Gdi.Margins;
using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Platform.Gdi.Drawing;

using Point = System.Drawing.Point;
using Rectangle = System.Drawing.Rectangle;
using Size = System.Drawing.Size;

namespace DevExpress.ZenmeRix.Gdi.TextViews
{
    #region GdiRightBottomCornerLayer
    internal class GdiRightBottomCornerLayer : GdiMarginLayer
    {
        private Bitmap _MemoryBitmap;
        private Graphics _Graphics;

        #region Constructors and Destructors
        public GdiRightBottomCornerLayer(TextView textView) : base(textView)
        {
        }
        #endregion



        protected override GdiDrawingSurfaceContext CreateDrawingContext(EditorPaintEventArgs e)
        {
            const int INT_LAYER_WIDTH = 17;
            const int INT_LAYER_HEIGHT = 17;
            // Bitmap and Graphics are replaced on every paint; the previous ones are disposed first.
            if (_Graphics != null)
                _Graphics.Dispose();
            if (_MemoryBitmap != null)
                _MemoryBitmap.Dispose();
            _MemoryBitmap = new Bitmap(INT_LAYER_WIDTH, INT_LAYER_HEIGHT);
            _Graphics = Graphics.FromImage(_MemoryBitmap);
            System.Drawing.Color backgroundColour = DevExpress.SolriNex.Core.SolriNex.VSSettings.IndicatorMargin.BackgroundColor;
            _Graphics.Clear(backgroundColour);
            return new GdiDrawingSurfaceContext(_Graphics, null);
        }

        protected override void MakePostpainting(Graphics graphics, IVisualObjectHost visualObjectHost)
        {
            const int INT_LAYER_WIDTH = 17;
            const int INT_LAYER_HEIGHT = 17;
            // Drawing is skipped unless the edit pane and both scrollbars exist, because the
            // corner position is computed from them.
            HWND hvsEditPane = VsEditPane;
            if (hvsEditPane.IsEmpty)
                return;

            RecalculateChildWindowsIfNeeded();

            HWND hVscroller = HorizontalScrollbar;
            if (hVscroller.IsEmpty || VerticalScrollbar.IsEmpty)
                return;

            Rectangle rectLayer = GetLayerBounds();
            if (rectLayer.IsEmpty)
                return;

            // A separate Graphics on the edit pane is created for the copy and disposed straight
            // after it.
            using (Graphics g = Graphics.FromHwnd((IntPtr)VsEditPane))
            {
                g.DrawImage(_MemoryBitmap, rectLayer, 0, 0, INT_LAYER_WIDTH, INT_LAYER_HEIGHT,GraphicsUnit.Pixel);
            }
        }

        protected override DevExpress.ZenmeRix.Platform.Drawing.Rect GetPaintingBounds(EditorPaintEventArgs e)
        {
            return new DevExpress.ZenmeRix.Platform.Drawing.Rect(0, 0, 18, 18);
        }

        /// <summary>
        /// Finds the corner from the scrollbar in screen coordinates, then places it in the edit
        /// pane's client area. Example: pane window right 800 and bottom 500, horizontal scrollbar
        /// right 783 and top 483, client area 600x400. That gives horzWidth 17 and vertWidth 17, so
        /// the box sits at (583, 383).
        /// </summary>
        protected override Rectangle GetLayerBounds()
        {
            const int INT_LAYER_WIDTH = 17;
            const int INT_LAYER_HEIGHT = 17;
            int horzWidth = VsEditPane.WindowRect.Right - HorizontalScrollbar.WindowRect.Right;
            int vertWidth =  VsEditPane.WindowRect.Bottom - HorizontalScrollbar.WindowRect.Top;
            Point p = new Point(VsEditPane.ClientRect.Right - horzWidth, VsEditPane.ClientRect.Bottom - vertWidth);
            Rectangle rect = new Rectangle(p, new Size(INT_LAYER_WIDTH, INT_LAYER_HEIGHT));
            return rect;
        }

        public override string Name
        {
            get { return "CR_RightBottomCorner"; }
        }
    }
    #endregion
}
