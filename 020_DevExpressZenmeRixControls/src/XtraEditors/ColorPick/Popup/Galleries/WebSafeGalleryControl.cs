/*
 * Runs the web-safe color gallery, whose main job is to size the control so that a fixed number of
 * items fit across. CalcBestWidth combines the item size with the group's inner padding. That
 * padding is measured from the group view info, which the gallery's view info stores when it
 * creates the group. Another factory chain builds the gallery, view info, group and item classes,
 * and the painters. Together they draw images with no button background and no border, and they
 * drop the button padding.
 */
namespace DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Popup.Galleries {
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms;
    using DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup;
    using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon;
    using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Drawing;
    using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Gallery;
    using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.ViewInfo;
    using DevExpress.ZenmeRix.Controls.Utils;

    [ToolboxItem(false)]
    public class WebSafeGalleryControl : SuperTipGalleryControl {
        public WebSafeGalleryControl()
            : base() {
        }

        /// <summary>
        /// Example: a 16x16 ImageSize gives 18 per item, and 12*18 = 216. With no group layout yet,
        /// the padding falls back to 20, so the result is 216+20+2 = 238.
        /// </summary>
        public int CalcBestWidth() {
            int width = ItemSize.Width + DistanceBetweenItems;
            return Treshold * width + GroupInternalPaddings + ScrollBarOffset;
        }
        /// <summary>
        /// A zero from the core value means either that there is no group layout yet or that the
        /// group is as wide as the control. In both cases a fixed 20 is used.
        /// </summary>
        protected virtual int GroupInternalPaddings { get { return GroupInternalPaddingsCore > 0 ? GroupInternalPaddingsCore : 20; } }
        protected virtual int GroupInternalPaddingsCore {
            get {
                if(GroupViewInfo == null) {
                    return 0;
                }
                // The padding is the gap between the control width and the group bounds. For
                // example, 300-280 gives 20, and a negative gap is clamped to 0.
                int delta = Width - GroupViewInfo.Bounds.Width;
                return Math.Max(delta, 0);
            }
        }
        protected GalleryItemGroupViewInfo GroupViewInfo {
            get {
                // The cast holds because CreateGallery builds WebSafeGalleryControlGallery, whose
                // CreateViewInfo returns this view info type. The value is null until a group has
                // been created.
                var info = (WebSafeGalleryControlGalleryViewInfo)Gallery.ViewInfo;
                return info.ItemGroupViewInfo;
            }
        }
        protected virtual int Treshold { get { return 12; } }
        protected virtual int ScrollBarOffset { get { return 2; } }
        protected virtual int DistanceBetweenItems { get { return 2; } }
        protected override GalleryControlGallery CreateGallery() {
            return new WebSafeGalleryControlGallery(this);
        }
        protected internal override void OnMouseWheelCore(MouseEventArgs e) {
            DXMouseEventArgs ee = DXMouseEventArgs.GetMouseArgs(e);
            try {
                // The view info is checked before the event is raised and before the handler runs,
                // so both work against up-to-date layout.
                CheckViewInfo();
                OnMouseWheel(ee);
                Handler.OnMouseWheel(ee);
            }
            finally {
                // Because this sits in finally, Sync runs even when a wheel handler throws.
                ee.Sync();
            }
        }

        protected override TabType Tab { get { return TabType.Web; } }

        /// <summary>
        /// Items are sized by the gallery's image size, so CalcBestWidth follows whatever ImageSize
        /// is set.
        /// </summary>
        protected override Size ItemSize { get { return Gallery.ImageSize; } }
    }

    class WebSafeGalleryControlGallery : GalleryControlGallery {
        public WebSafeGalleryControlGallery(GalleryControl galleryControl)
            : base(galleryControl) {
        }
        protected internal override BaseGalleryViewInfo CreateViewInfo() {
            return new WebSafeGalleryControlGalleryViewInfo(this);
        }
        protected override GalleryControlPainter CreatePainter() {
            return new WebSafeGalleryControlGalleryPainter();
        }
        protected internal StandaloneGalleryViewInfo StandaloneGalleryViewInfo { get { return ViewInfo; } }
    }

    class WebSafeGalleryControlGalleryViewInfo : GalleryControlGalleryViewInfo {
        public WebSafeGalleryControlGalleryViewInfo(GalleryControlGallery galleryControlGallery) : base(galleryControlGallery) { }

        /// <summary>
        /// Zero button padding keeps items packed to their image size, which matches the width
        /// arithmetic in CalcBestWidth.
        /// </summary>
        protected override int CalcButtonPaddingWidth() {
            return 0;
        }

        protected override int CalcButtonPaddingHeight() {
            return 0;
        }

        protected override GalleryItemGroupViewInfo CreateGroupInfo(BaseGalleryViewInfo galleryInfo, GalleryItemGroup group) {
            // The group is remembered as well as returned, so the control can read its bounds. If
            // there are several groups, only the last one created is kept.
            ItemGroupViewInfo = new WebSafeGalleryItemGroupViewInfo(galleryInfo, group);
            return ItemGroupViewInfo;
        }

        protected internal WebSafeGalleryItemGroupViewInfo ItemGroupViewInfo { get; private set; }
    }

    class WebSafeGalleryControlGalleryPainter : GalleryControlGalleryPainter {
        protected override GalleryItemPainter CreateItemPainter() {
            return new WebSafeGalleryControlGalleryItemPainter();
        }
        protected override GalleryItemGroupPainter CreateGroupPainter() {
            return new SelectableGalleryControlItemGroupPainter();
        }
    }

    class WebSafeGalleryControlGalleryItemPainter : GalleryControlGalleryImageItemPainter {
        protected override void DrawImage(GalleryItemInfoArgs e) {
            Rectangle bounds = e.ViewInfo.ImageContentBounds;
            // The bounds are enlarged only for the base draw and restored in finally, so the
            // stored layout is never left altered. For example, 16x16 content is drawn at 17x17.
            e.ViewInfo.ImageContentBounds = ProcessImageBoundsCore(bounds);
            try {
                base.DrawImage(e);
            }
            finally {
                e.ViewInfo.ImageContentBounds = bounds;
            }
        }
        protected Rectangle ProcessImageBoundsCore(Rectangle bounds) {
            return new Rectangle(bounds.X, bounds.Y, bounds.Width + 1, bounds.Height + 1);
        }
        /// <summary>
        /// This empty override means no button background is drawn behind the color images.
        /// </summary>
        public override void DrawButton(GalleryItemInfoArgs e) { }
        protected override bool ShouldDrawBorder { get { return false; } }
    }

    class WebSafeGalleryItemGroupViewInfo : GalleryItemGroupViewInfo {
        public WebSafeGalleryItemGroupViewInfo(BaseGalleryViewInfo galleryInfo, GalleryItemGroup group) : base(galleryInfo, group) { }
        protected override GalleryItemViewInfo CreateItemViewInfo(GalleryItemGroupViewInfo groupInfo, GalleryItem item) {
            return new WebSafeGalleryItemViewInfo(groupInfo, item);
        }
    }

    class WebSafeGalleryItemViewInfo : GalleryItemViewInfo {
        public WebSafeGalleryItemViewInfo(GalleryItemGroupViewInfo groupInfo, GalleryItem item) : base(groupInfo, item) { }
        /// <summary>
        /// The content fills the whole item rectangle with no inset, in line with the zero button
        /// padding.
        /// </summary>
        protected override Rectangle CalcContentBoundsByBounds(Rectangle rect) {
            return rect;
        }
    }
}
