/*
 * Abstract gallery base that stores the parent container given to SetParent; the container stays
 * null until SetParent is called.
 */
namespace DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup {
    public abstract class ColorPickGalleryControlBase : Ribbon.GalleryControl, IInternalGalleryControl {
        public ColorPickGalleryControlBase() {
            ParentContainer = null;
        }
        protected IParentGalleryContainer ParentContainer { get; set; }
        public virtual void SetParent(IParentGalleryContainer parent) {
            ParentContainer = parent;
        }
    }
}
