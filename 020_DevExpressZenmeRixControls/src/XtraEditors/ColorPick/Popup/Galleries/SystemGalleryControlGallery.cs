/*
 * Builds the gallery used for system colors by chaining factory overrides. The gallery creates its
 * own view info and painter. The view info creates group view infos, each group creates
 * SystemGalleryItemViewInfo objects for its items, and the painter creates the item painter. Each
 * layer replaces one stock piece and leaves the rest to the base classes.
 */
namespace DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Popup.Galleries {
    using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon;
    using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Drawing;
    using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Gallery;
    using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.ViewInfo;

    class SystemGalleryControlGallery : GalleryControlGallery {
        public SystemGalleryControlGallery(GalleryControl galleryControl)
            : base(galleryControl) {
        }
        /// <summary>
        /// Layout starts here: the returned view info supplies SystemGalleryItemViewInfo objects
        /// through its groups.
        /// </summary>
        protected internal override BaseGalleryViewInfo CreateViewInfo() {
            return new SystemGalleryControlGalleryViewInfo(this);
        }
        protected override GalleryControlPainter CreatePainter() {
            return new SystemGalleryControlGalleryPainter();
        }
    }
    class SystemGalleryControlGalleryViewInfo : GalleryControlGalleryViewInfo {
        public SystemGalleryControlGalleryViewInfo(GalleryControlGallery galleryControlGallery) : base(galleryControlGallery) { }
        /// <summary>
        /// Called for each group, so every group gets the system sizing of its items.
        /// </summary>
        protected override GalleryItemGroupViewInfo CreateGroupInfo(BaseGalleryViewInfo galleryInfo, GalleryItemGroup group) {
            return new SystemGalleryItemGroupViewInfo(galleryInfo, group);
        }
    }
    class SystemGalleryControlGalleryPainter : GalleryControlGalleryPainter {
        protected override GalleryItemPainter CreateItemPainter() {
            return new SystemGalleryControlGalleryItemPainter();
        }
    }
    class SystemGalleryItemGroupViewInfo: GalleryItemGroupViewInfo {
        public SystemGalleryItemGroupViewInfo(BaseGalleryViewInfo galleryInfo, GalleryItemGroup group)
            : base(galleryInfo, group) {
        }
        /// <summary>
        /// Each item gets the fixed item height that SystemGalleryItemViewInfo returns.
        /// </summary>
        protected override GalleryItemViewInfo CreateItemViewInfo(GalleryItemGroupViewInfo groupInfo, GalleryItem item) {
            return new SystemGalleryItemViewInfo(groupInfo, item);
        }
    }
}
