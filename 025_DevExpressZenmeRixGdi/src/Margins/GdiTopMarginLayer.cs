/*
 * Adds a fixed-height strip above the editor's text by moving the inner text pane down inside the
 * outer edit pane and painting into the space this frees. Layout runs on construction and in
 * HandlePostWMSize. PerformLayoutIfNeeded moves the text pane only while its top still equals the
 * edit pane's top, so repeated calls don't push it further down. Close moves the pane back to the
 * top. Painting and point conversion both use the outer edit pane.
 */
using System;
using DevExpress.SolriNex.Core;
using System.Drawing;
using DevExpress.SolriNex.Win32;
using DevExpress.ZenmeRix.Margins;
using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Platform.Gdi.Drawing;

using Point = System.Drawing.Point;
using Rectangle = System.Drawing.Rectangle;
using Size = System.Drawing.Size;

namespace DevExpress.ZenmeRix.Gdi.Margins
{
    #region GdiTopMarginLayer
    internal class GdiTopMarginLayer: GdiMarginLayer, IComplexMarginPart
    {
        #region Constants
        /// <summary>
        /// Default strip height in pixels, used when the constructor gets no size.
        /// </summary>
        private const int INT_Heght = 20;
        #endregion

        private int _LayerSize = INT_Heght;
        private Graphics _Graphics;
    
        #region Constructors and Destructors
        public GdiTopMarginLayer(TextView textView) : base(textView) 
        {
            // Margin Layout
            SizeChildWindows();
        }

        public GdiTopMarginLayer(TextView textView, int size) : base(textView)
        {
            _LayerSize = size;
            // Margin Layout
            SizeChildWindows();
        }

        #endregion

        public override string Name
        {
            get { return "CR_TopMargin"; }
        }

        /// <summary>
        /// Skips layout until all three window handles are known. Any exception is swallowed, so
        /// constructing the layer never throws from here.
        /// </summary>
        private void SizeChildWindows()
        {
            try
            {
                if (TextViewHandle == HWND.Empty || VsEditPane == HWND.Empty || TextEditPane == HWND.Empty) 
                    return;

                RecalculateChildWindowsIfNeeded();
                PerformLayoutIfNeeded();
            }
            catch 
            { 
            }
        }

        /// <summary>
        /// Bounds start at the edit pane's client origin and take the text view's width and the
        /// strip height.
        /// </summary>
        protected override Rectangle GetLayerBounds()
        {
            Size size = GetLayerSize();
            Point p = new Point(0, 0);
            var rect = new Rectangle(p, size);
            return rect;
        }

        protected override GdiDrawingSurfaceContext CreateDrawingContext(EditorPaintEventArgs e)
        {
            // Draws on the outer edit pane, because the strip lies above the moved text pane. The
            // previous paint's graphics is disposed first.
            if (_Graphics != null)
                _Graphics.Dispose();
            _Graphics = Graphics.FromHwnd((IntPtr)VsEditPane);
            return new GdiDrawingSurfaceContext(_Graphics, null);
        }

        protected override void HandlePostWMSize()
        {
            // Margin layout
            PerformLayoutIfNeeded();
        }

        /// <summary>
        /// Example with a 20-pixel strip: edit pane at screen (100, 200), text pane at (140, 200),
        /// size 600x500. The tops match, so the text pane moves to client (40, 21) with height 479,
        /// leaving rows 0 to 20 of the edit pane for the strip. If the tops already differ, the
        /// pane has already been moved and nothing happens.
        /// </summary>
        void PerformLayoutIfNeeded()
        {
            Size size;

            size = GetLayerSize();

            if (VsEditPane == HWND.Empty || TextViewHandle == HWND.Empty)
                return;
            if (size.IsEmpty)
                return;

            RECT rcEP = VsEditPane.WindowRect;

            int nEpWidth = rcEP.Width;
            int nEpTop = rcEP.Top;
            int nEpLeft = rcEP.Left;
        
            RECT rcEtxp = TextEditPane.WindowRect;

            int nEtxpWidth = rcEtxp.Width;
            int nEtxpHeight = rcEtxp.Height;
            int nEtxpTop = rcEtxp.Top;
            int nEtxpLeft = rcEtxp.Left;
         
            if (nEpTop != nEtxpTop) return;

            // The new top is the strip height plus one, in edit-pane client coordinates. The
            // height shrinks by the same amount, so the bottom edge stays where it was.
            nEtxpTop = size.Height + 1;
            // Converts the screen left into an offset from the edit pane, matching the
            // client-relative top computed above.
            nEtxpLeft -= nEpLeft;
            nEtxpHeight -= size.Height + 1;

            Move(TextEditPane, nEtxpLeft, nEtxpTop, nEtxpWidth, nEtxpHeight);
               
            // Invalidate areas
            NativeMethods.InvalidateRect(TextEditPane, new RECT(nEtxpLeft, nEtxpTop, nEtxpLeft + nEtxpWidth, nEtxpTop + nEtxpHeight), true);
            // Repaints the strip area across the full edit pane width, so the pixels the text pane
            // used to cover are redrawn.
            NativeMethods.InvalidateRect(VsEditPane, new RECT(0, 0, nEpWidth, nEtxpTop), true);
        }

        /// <summary>
        /// Undoes PerformLayoutIfNeeded only when the tops differ, moving the text pane back to y 0
        /// at its current width and height.
        /// </summary>
        void RestoreLayoutIfNeeded()
        {
            if (VsEditPane == HWND.Empty || TextViewHandle == HWND.Empty) 
                   return;


            RECT rcEP = VsEditPane.WindowRect;  
            int nEpTop = rcEP.Top;
            int nEpLeft = rcEP.Left;

            RECT rcEtxp = TextEditPane.WindowRect;
            int nEtxpWidth = rcEtxp.Width;
            int nEtxpHeight = rcEtxp.Height;
            int nEtxpTop = rcEtxp.Top;
            int nEtxpLeft = rcEtxp.Left;

            if (nEpTop == nEtxpTop)
                return;


            nEtxpLeft -= nEpLeft;

            Move(TextEditPane, nEtxpLeft, 0, nEtxpWidth, nEtxpHeight);
        }

        /// <summary>
        /// The width is read from the text view's window on every call, so the strip follows editor
        /// resizes. The height is the fixed layer size.
        /// </summary>
        Size GetLayerSize()
        {
            RecalculateChildWindowsIfNeeded();
            int width = TextViewHandle.WindowRect.Width;
            return new Size(width, _LayerSize);
        }

        protected override DevExpress.ZenmeRix.Platform.Drawing.Rect GetPaintingBounds(EditorPaintEventArgs e)
        {
            Size size = GetLayerSize();
            return new DevExpress.ZenmeRix.Platform.Drawing.Rect(0, 0, size.Width, size.Height);
        }

        protected override void OnClosed()
        {
            base.OnClosed();
        }

        /// <summary>
        /// Restoring the layout runs after the base close.
        /// </summary>
        public override void Close()
        {
            base.Close();
            RestoreLayoutIfNeeded();
        }

        /// <summary>
        /// Both conversions are relative to the outer edit pane, the window the strip is painted
        /// on.
        /// </summary>
        public Point ToScreenPoint(Point point)
        {
            return (Point)NativeMethods.ClientToScreen(VsEditPane, (POINT)point);
        }

        public Point ToClientPoint(Point point)
        {
            return (Point)NativeMethods.ScreenToClient(VsEditPane, (POINT)point);
        }

        public object Visual
        {
            get { return null; }
        }

        public Size Size
        {
            get { return GetLayerSize(); }
        }
    }
    #endregion
}
