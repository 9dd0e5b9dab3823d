/*
 * Provides the standard-colors gallery. Items are sized to the gallery's image size and the button
 * padding width is the shared 10. Compared with the theme-colors gallery, there is no row offset,
 * no extra group height and no repaint on mouse move. The gallery creates a view info and a
 * painter. The painter uses the selectable group painter and an item painter that draws no button
 * frame.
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
	public class StandardColorsCutomGalleryControl : SuperTipGalleryControl {
		public StandardColorsCutomGalleryControl() { }
		protected override GalleryControlGallery CreateGallery() {
			return new StandardColorsCustomGalleryControlGallery(this);
		}
		protected override TabType Tab { get { return TabType.Custom; } }
		/// <summary>
		/// The item size comes straight from Gallery.ImageSize, so changing the image size resizes
		/// every swatch.
		/// </summary>
		protected override Size ItemSize {
			get {
				return Gallery.ImageSize;
			}
		}
	}

	class StandardColorsCustomGalleryControlGallery : GalleryControlGallery {
		public StandardColorsCustomGalleryControlGallery(GalleryControl galleryControl)
			: base(galleryControl) {
		}
		protected override GalleryControlPainter CreatePainter() {
			return new StandardColorsCustomGalleryControlGalleryPainter();
		}
		protected internal override BaseGalleryViewInfo CreateViewInfo() {
			return new StandardColorsCustomGalleryControlGalleryViewInfo(this);
		}
	}

	class StandardColorsCustomGalleryControlGalleryViewInfo : GalleryControlGalleryViewInfo {
		public StandardColorsCustomGalleryControlGalleryViewInfo(GalleryControlGallery galleryControlGallery)
			: base(galleryControlGallery) {
		}
		protected override int CalcButtonPaddingWidth() {
			return CustomGalleriesConstants.ButtonPaddingWidth;
		}
	}

	class StandardColorsCustomGalleryControlGalleryPainter : GalleryControlGalleryPainter {
		protected override GalleryItemPainter CreateItemPainter() {
			return new StandardColorsCustomGalleryControlGalleryItemPainter();
		}
		protected override GalleryItemGroupPainter CreateGroupPainter() {
			return new SelectableGalleryControlItemGroupPainter();
		}
	}

	class StandardColorsCustomGalleryControlGalleryItemPainter : GalleryControlGalleryImageItemPainter {
		/// <summary>
		/// Empty override: the button frame is suppressed and only the inherited image painting is
		/// kept.
		/// </summary>
		public override void DrawButton(GalleryItemInfoArgs e) {
		}
	}
}
