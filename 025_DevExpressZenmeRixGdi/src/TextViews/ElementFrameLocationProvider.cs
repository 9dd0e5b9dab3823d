/*
 * Reports the current location of an element frame. The geometry is recalculated on every call,
 * and a missing frame or geometry gives Point.Zero.
 */
using DevExpress.ZenmeRix.Adornments;
using DevExpress.ZenmeRix.Platform.Drawing;

namespace DevExpress.ZenmeRix.Gdi.TextViews
{
    #region ElementFrameLocationProvider
    internal class ElementFrameLocationProvider : ILocationProvider
    {
        private IElementFrame _Frame;

        public ElementFrameLocationProvider(IElementFrame frame)
        {
            _Frame = frame;
        }

        #region ILocationProvider Members

        public Point GetLocation()
        {
            if (_Frame == null) 
                return Point.Zero;
            ElementFrameGeometry geometry = _Frame.CalculateGeometry();
            if (geometry == null) 
                return Point.Zero;
            return geometry.Location;
        }
        #endregion
    }
    #endregion
}
