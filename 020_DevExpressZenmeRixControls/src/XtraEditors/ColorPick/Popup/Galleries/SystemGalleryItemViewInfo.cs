/*
 * Gives every system gallery item a fixed row height instead of the height the base measures.
 */
namespace DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Popup.Galleries {
    using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon;
    using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.ViewInfo;

    class SystemGalleryItemViewInfo : GalleryItemViewInfo {
        public SystemGalleryItemViewInfo(GalleryItemGroupViewInfo groupInfo, GalleryItem item)
            : base(groupInfo, item) {
        }

        public override int GetItemHeight() {
            return SystemGalleryItemHeight;
        }

        /// <summary>
        /// Subclasses can override this virtual property to change the row height without changing
        /// GetItemHeight.
        /// </summary>
        protected virtual int SystemGalleryItemHeight { get { return 23; } }
    }
}
