/*
 * Gallery control that raises the item-click event on mouse down, for the item under the cursor,
 * instead of waiting for the button to be released. Base mouse-up handling is skipped unless a
 * subclass overrides ShouldProcessMouseUpAction to return true. Its view info takes the gallery's
 * own preferred size and adds the control's frame to it.
 */
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon;
using DevExpress.ZenmeRix.Controls.XtraEditors.ViewInfo;
using System.Drawing;
using System.Windows.Forms;
namespace DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup {
    public abstract class FastClickGalleryControl : ColorPickGalleryControlBase {
        protected FastClickGalleryControl() {
        }
        protected override void OnMouseDown(MouseEventArgs e) {
            base.OnMouseDown(e);
            ForceRaiseItemClickEvent();
        }
        protected override void OnMouseUp(MouseEventArgs e) {
            if(!ShouldProcessMouseUpAction) {
                return;
            }
            base.OnMouseUp(e);
        }
        protected virtual void ForceRaiseItemClickEvent() {
            // The hit test uses the current cursor position rather than the event's coordinates. A
            // press outside every item's image area raises nothing.
            GalleryItem item = GalleryHelper.MouseHitTest(this);
            if(item != null) {
                Gallery.RaiseItemClickEvent(null, Gallery, item);
            }
        }
        protected override BaseStyleControlViewInfo CreateViewInfo() {
            return new FastClickGalleryControlViewInfo(this);
        }
        protected internal virtual bool ShouldProcessMouseUpAction {
            get {
                return false;
            }
        }
    }
    public class FastClickGalleryControlViewInfo : GalleryControlViewInfo {
        public FastClickGalleryControlViewInfo(XtraEditors.BaseStyleControl owner) : base(owner) {
        }
        /// <summary>
        /// The inner gallery's best size is treated as client size, and CalcSizeFromClientSize
        /// turns it into the full control size.
        /// </summary>
        public override System.Drawing.Size CalcGalleryBestSize() {
            Size clientSize = Gallery.ViewInfo.CalcGalleryBestSize();
            return CalcSizeFromClientSize(clientSize);
        }
    }
}
