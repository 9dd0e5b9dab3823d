/*
 * Adds, removes and checks margin layers on GDI text views, finding each layer by a fixed name in
 * the painter's layer manager. Only the top margin is actually created: an existing top layer is
 * returned as is, otherwise a new one is made and registered. The left, right and bottom adds
 * return null, while remove and has work for all four names. A view that is not a GdiTextView, or
 * has no painter or layer manager, is treated as having no margins.
 */
using DevExpress.SolriNex.Core;
using DevExpress.ZenmeRix.Gdi.TextViews;
using DevExpress.ZenmeRix.Margins;

namespace DevExpress.ZenmeRix.Gdi.Margins {
    class GdiMarginsEngine : IMarginsEngine {
        #region Helpers
        /// <summary>
        /// True when the layer manager returns a layer for the name, whatever its type.
        /// </summary>
        private bool HasMargin(TextView view, string name) {
            return GetMargin(view, name) != null;
        }
        private GdiLayerBase GetMargin(TextView view, string name) {
            GdiTextView itsView = view as GdiTextView;
            if (itsView == null || itsView.Painter == null || itsView.Painter.LayerManager == null)
                return null;
            return itsView.Painter.LayerManager.GetLayer(name);
        }
        private void RemoveMargin(TextView view, string name) {
            GdiTextView itsView = view as GdiTextView;
            if (itsView == null || itsView.Painter == null || itsView.Painter.LayerManager == null)
                return;

            // The layer is unregistered before it is closed. A missing layer or a non-GDI view is
            // a no-op.
            GdiLayerBase itsMargin = itsView.Painter.LayerManager.GetLayer(name);
            if (itsMargin != null) {
                itsView.Painter.LayerManager.UnRegisterLayer(itsMargin);
                itsMargin.Close();
            }
        }

        #endregion
        #region IMarginsEngine Members

        /// <summary>
        /// Left, right and bottom margins are never built here, so callers always get null.
        /// </summary>
        public IComplexMarginPart AddLeftMargin(TextView view) {
            return null;
        }

        public IComplexMarginPart AddRightMargin(TextView view) {
            return null;
        }

        public IComplexMarginPart AddBottomMargin(TextView view) {
            return null;
        }

        public IComplexMarginPart AddTopMargin(TextView view, int size) {
            GdiTextView itsView = view as GdiTextView;
            if (itsView == null || itsView.Painter == null || itsView.Painter.LayerManager == null)
                return null;
            // A layer under this name that is not a GdiTopMarginLayer casts to null, so a new
            // layer is created and registered. When an existing layer is returned, the size
            // argument is ignored.
            GdiTopMarginLayer itsMargin = itsView.Painter.LayerManager.GetLayer("CR_TopMargin") as GdiTopMarginLayer;
            if (itsMargin != null)
                return itsMargin;

            itsMargin = new GdiTopMarginLayer(view, size);
            itsView.Painter.LayerManager.RegisterLayer(itsMargin);
            // The layer is registered twice: with the layer manager so that it is drawn, and with
            // SolriNex.Margins for this view.
            DevExpress.SolriNex.Core.SolriNex.Margins.RegisterMargin(view, itsMargin);
            return itsMargin;
        }
        /// <summary>
        /// Each removal and check below is keyed only by its fixed layer name.
        /// </summary>
        public void RemoveLeftMargin(TextView view) {
            RemoveMargin(view, "CR_LeftMargin");
        }
        public void RemoveRightMargin(TextView view) {
            RemoveMargin(view, "CR_RightMargin");
        }
        public void RemoveBottomMargin(TextView view) {
            RemoveMargin(view, "CR_BottomMargin");
        }
        public void RemoveTopMargin(TextView view) {
            RemoveMargin(view, "CR_TopMargin");
        }

        public bool HasLeftMargin(TextView view) {
            return HasMargin(view, "CR_LeftMargin");
        }
        public bool HasRightMargin(TextView view) {
            return HasMargin(view, "CR_RightMargin");
        }
        public bool HasBottomMargin(TextView view) {
            return HasMargin(view, "CR_BottomMargin");
        }
        public bool HasTopMargin(TextView view) {
            return HasMargin(view, "CR_TopMargin");
        }
        #endregion

    }
}
