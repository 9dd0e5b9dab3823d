/*
 * A Windows Forms control that serves as a layer's invalidation listener. The Rect overload
 * forwards to the layer, while the parameterless interface method invalidates the control itself.
 */
using System.Windows.Forms;
using DevExpress.ZenmeRix.Platform;
using DevExpress.ZenmeRix.Platform.Drawing;

namespace DevExpress.ZenmeRix.Gdi.TextViews
{
    #region InvalidationListener
    internal class InvalidationListener : Control, IInvalidationListener
    {
        private GdiLayerBase _Layer;

        public InvalidationListener(GdiLayerBase layer)
        {
            _Layer = layer;
        }

        public void Invalidate(Rect bounds)
        {
            if (_Layer != null)
                _Layer.Invalidate(bounds);
        }

        #region IInvalidationListener Members
        void IInvalidationListener.Invalidate()
        {
            base.Invalidate();
        }
        #endregion
    }
    #endregion
}
