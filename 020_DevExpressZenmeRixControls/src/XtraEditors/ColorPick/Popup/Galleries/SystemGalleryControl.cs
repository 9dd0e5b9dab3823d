/*
 * Color-pick gallery that supplies its own gallery object and routes mouse-wheel input. The wheel
 * event is passed to both the base control and the handler after the view info is checked.
 */
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup;

namespace DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Popup.Galleries {
    [ToolboxItem(false)]
    public class SystemGalleryControl : ColorPickGalleryControlBase {
        public SystemGalleryControl() {
        }
        protected override XtraBars.Ribbon.Gallery.GalleryControlGallery CreateGallery() {
            return new SystemGalleryControlGallery(this);
        }
        /// <summary>
        /// The WinForms args are wrapped as DXMouseEventArgs for both calls. CheckViewInfo runs
        /// before scrolling, and Sync sits in finally so it runs even if a handler throws.
        /// </summary>
        protected internal override void OnMouseWheelCore(MouseEventArgs e) {
            DXMouseEventArgs ee = DXMouseEventArgs.GetMouseArgs(e);
            try {
                CheckViewInfo();
                base.OnMouseWheel(ee);
                Handler.OnMouseWheel(ee);
            } finally {
                ee.Sync();
            }
        }
    }
}
