/*
 * Provides a single-row gallery whose items have a fixed height of 30 pixels. The image background
 * is not drawn, and the control always handles the mouse-up action. The gallery overrides only the
 * view info and keeps the base painter. The view info creates the custom group view info, which in
 * turn creates the fixed-height item view info.
 */
using System.Windows.Forms;
using System.ComponentModel;
using DevExpress.ZenmeRix.Controls.Utils.Drawing;
using DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Drawing;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Gallery;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon;

namespace DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Popup.Galleries {
	[ToolboxItem(false)]
	public class MoreColorsCustomGalleryControl : FastClickGalleryControl {
		public MoreColorsCustomGalleryControl() {
			InitializeControlCore();
		}
		/// <summary>
		/// Called from the constructor, after the base constructor has run, so Gallery already
		/// exists when DrawImageBackground is turned off.
		/// </summary>
		protected virtual void InitializeControlCore() {
			Gallery.DrawImageBackground = false;
		}
		protected override GalleryControlGallery CreateGallery() {
			return new MoreColorsCustomGalleryControlGallery(this);
		}
		protected internal override bool ShouldProcessMouseUpAction {
			get {
				return true;
			}
		}
	}

	class MoreColorsCustomGalleryControlGallery : GalleryControlGallery {
		public MoreColorsCustomGalleryControlGallery(GalleryControl galleryControl)
			: base(galleryControl) {
		}
		protected internal override BaseGalleryViewInfo CreateViewInfo() {
			return new MoreColorsCustomGalleryControlGalleryViewInfo(this);
		}
	}

	class MoreColorsCustomGalleryControlGalleryViewInfo : GalleryControlGalleryViewInfo {
		public MoreColorsCustomGalleryControlGalleryViewInfo(GalleryControlGallery galleryControlGallery)
			: base(galleryControlGallery) {
		}
		protected override GalleryItemGroupViewInfo CreateGroupInfo(BaseGalleryViewInfo galleryInfo, GalleryItemGroup group) {
			return new MoreColorsCustomGalleryItemGroupViewInfo(galleryInfo, group);
		}
	}

	class MoreColorsCustomGalleryItemGroupViewInfo : GalleryItemGroupViewInfo {
		public MoreColorsCustomGalleryItemGroupViewInfo(BaseGalleryViewInfo galleryInfo, GalleryItemGroup group) : base(galleryInfo, group) { }
		protected override GalleryItemViewInfo CreateItemViewInfo(GalleryItemGroupViewInfo groupInfo, GalleryItem item) {
			return new MoreColorsCustomGalleryItemViewInfo(groupInfo, item);
		}
	}

	class MoreColorsCustomGalleryItemViewInfo : GalleryItemViewInfo {
		public MoreColorsCustomGalleryItemViewInfo(GalleryItemGroupViewInfo groupInfo, GalleryItem item) : base(groupInfo, item) { }
		/// <summary>
		/// Every item uses the shared 30-pixel height, so the gallery's height does not depend on
		/// its images.
		/// </summary>
		public override int GetItemHeight() {
			return CustomGalleriesConstants.SignletonItemGalleryHeight;
		}
	}
}
