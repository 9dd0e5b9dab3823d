/*
 * Provides the theme-colors gallery, in which items after the first row are pushed down to leave a
 * gap under the first row. The control creates its gallery, and the gallery supplies a view info
 * and a painter. The view info sets the button padding and creates group and item view infos. The
 * group view info adds extra height so the shifted rows still fit inside the group. The item
 * painter skips the button frame, and the control repaints on every mouse move over an item.
 */
using System.Windows.Forms;
using System.ComponentModel;
using System.Drawing;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Drawing;
using DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Drawing;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Gallery;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.ViewInfo;

namespace DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Popup.Galleries {
	[ToolboxItem(false)]
	public class ThemeColorsCutomGalleryControl : SuperTipGalleryControl {
		public ThemeColorsCutomGalleryControl() { }
		protected override GalleryControlGallery CreateGallery() {
			return new ThemeColorsCustomGalleryControlGallery(this);
		}
		/// <summary>
		/// GalleryHelper.MouseHitTest returning non-null means the pointer is over an item. The
		/// control is then invalidated on every move, so the hover display keeps up.
		/// </summary>
		protected override void OnMouseMove(MouseEventArgs e) {
			base.OnMouseMove(e);
			if(ShouldForceRedrawing)
				Invalidate();
		}
		protected override TabType Tab { get { return TabType.Custom; } }
		/// <summary>
		/// Items are sized exactly to the gallery's image size, with no extra room.
		/// </summary>
		protected override Size ItemSize {
			get {
				return Gallery.ImageSize;
			}
		}
		protected bool ShouldForceRedrawing {
			get {
				return GalleryHelper.MouseHitTest(this) != null;
			}
		}
	}

	class ThemeColorsCustomGalleryControlGallery : GalleryControlGallery {
		public ThemeColorsCustomGalleryControlGallery(GalleryControl galleryControl)
			: base(galleryControl) {
		}
		protected internal override BaseGalleryViewInfo CreateViewInfo() {
			return new ThemeColorsCustomGalleryControlGalleryViewInfo(this);
		}
		protected override GalleryControlPainter CreatePainter() {
			return new ThemeColorsCustomGalleryControlGalleryPainter();
		}
	}

	class ThemeColorsCustomGalleryControlGalleryViewInfo : GalleryControlGalleryViewInfo {
		public ThemeColorsCustomGalleryControlGalleryViewInfo(GalleryControlGallery galleryControlGallery)
			: base(galleryControlGallery) {
		}
		protected override int CalcButtonPaddingWidth() {
			return CustomGalleriesConstants.ButtonPaddingWidth;
		}
		protected override int CalcButtonPaddingHeight() {
			// The height padding is set to −1 and the width padding to the shared 10.
			return -1;
		}
		protected override GalleryItemGroupViewInfo CreateGroupInfo(BaseGalleryViewInfo galleryInfo, GalleryItemGroup group) {
			return new ThemeColorsCustomGalleryItemGroupViewInfo(galleryInfo, group);
		}
	}

	class ThemeColorsCustomGalleryItemGroupViewInfo : GalleryItemGroupViewInfo {
		public ThemeColorsCustomGalleryItemGroupViewInfo(BaseGalleryViewInfo galleryInfo, GalleryItemGroup group) : base(galleryInfo, group) { }
		/// <summary>
		/// The group grows only in height, by ExtendedGroupSpace = 10 + 6 = 16 pixels. The 6 covers
		/// the downward shift of the rows after the first.
		/// </summary>
		protected override Size CalcRealGroupSize(int itemMaxWidth, int height) {
			Size size = base.CalcRealGroupSize(itemMaxWidth, height);
			return new Size(size.Width, size.Height + ExtendedGroupSpace);
		}
		protected override GalleryItemViewInfo CreateItemViewInfo(GalleryItemGroupViewInfo groupInfo, GalleryItem item) {
			return new ThemeColorsCustomGalleryItemViewInfo(groupInfo, item);
		}
		public static int ExtendedGroupSpaceBase { get { return 10; } }
		protected virtual int ExtendedGroupSpace {
			get {
				return ExtendedGroupSpaceBase + ThemeColorsCustomGalleryItemViewInfo.SecondColorGroupOffset;
			}
		}
	}

	class ThemeColorsCustomGalleryControlGalleryPainter : GalleryControlGalleryPainter {
		protected override GalleryItemPainter CreateItemPainter() {
			return new ThemeColorsCustomGalleryControlGalleryItemPainter();
		}
		protected override GalleryItemGroupPainter CreateGroupPainter() {
			return new SelectableGalleryControlItemGroupPainter();
		}
	}

	class ThemeColorsCustomGalleryItemViewInfo : GalleryItemViewInfo {
		public ThemeColorsCustomGalleryItemViewInfo(GalleryItemGroupViewInfo group, GalleryItem item) : base(group, item) { }
		/// <summary>
		/// Items in row 1 or later are shifted 6 pixels down before the base layout runs. Row 0
		/// stays in place, which opens a gap under the first row.
		/// </summary>
		protected internal override void UpdateLayout(Point offset) {
			if(ShouldUseSecondColorGroupOffset)
				offset.Y += SecondColorGroupOffset;
			base.UpdateLayout(offset);
		}
		protected bool ShouldUseSecondColorGroupOffset {
			get {
				return Row > 0;
			}
		}
		public static int SecondColorGroupOffset { get { return 6; } }
	}

	class ThemeColorsCustomGalleryControlGalleryItemPainter : GalleryControlGalleryImageItemPainter {
		/// <summary>
		/// Left empty, so no button background or frame is drawn; only the image painting inherited
		/// from the base painter remains.
		/// </summary>
		public override void DrawButton(GalleryItemInfoArgs e) {
		}
	}
}
