/*
 * Provides a gallery control with a single swatch that fills its image area with an "automatic"
 * color instead of drawing an image. Setting AutomaticColor raises OnPropertiesChanged, which
 * copies the color into the Tag of the first item of the first group. The control creates its own
 * gallery, the gallery creates the view info and painter, and the view info creates group and item
 * view infos. The item view info fixes the item height. The item painter finds the owning control
 * through the gallery and reads AutomaticColor from it.
 */
using System;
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
	/// <summary>
	/// Sizes shared by the custom color galleries in this namespace: the button padding width and
	/// the fixed height of a single-item gallery.
	/// </summary>
	internal class CustomGalleriesConstants {
		public static int ButtonPaddingWidth { get { return 10; } }
		public static int SignletonItemGalleryHeight { get { return 30; } }
	}

	[ToolboxItem(false)]
	public class AutomaticColorCustomGalleryControl : FastClickGalleryControl {
		/// <summary>
		/// Starts as Color.Empty and stays that way until AutomaticColor is set.
		/// </summary>
		Color autoColor = Color.Empty;
		public AutomaticColorCustomGalleryControl() {
			InitializeControlCore();
		}
		protected virtual void InitializeControlCore() {
			Gallery.DrawImageBackground = false;
		}
		protected override GalleryControlGallery CreateGallery() {
			return new AutomaticColorsCustomGalleryControlGallery(this);
		}
		public virtual Color AutomaticColor {
			get {
				return autoColor;
			}
			// Each assignment refreshes the control, so the first item's Tag follows the new color
			// as long as that item exists.
			set {
				autoColor = value;
				OnPropertiesChanged();
			}
		}
		protected override void OnPropertiesChanged() {
			base.OnPropertiesChanged();
			RefreshTagObject();
		}
		/// <summary>
		/// If no item exists yet, nothing is stored. The Tag is only set on a later
		/// OnPropertiesChanged call made after an item has been added.
		/// </summary>
		protected virtual void RefreshTagObject() {
			if(GalleryItem == null)
				return;
			GalleryItem.Tag = AutomaticColor;
		}
		/// <summary>
		/// Returns null when there are no groups or the first group is empty. Otherwise it returns
		/// the first item of the first group.
		/// </summary>
		protected GalleryItem GalleryItem {
			get {
				if(Gallery.Groups.Count < 1 || Gallery.Groups[0].Items.Count < 1)
					return null;
				return Gallery.Groups[0].Items[0];
			}
		}
		/// <summary>
		/// Always true, so this gallery handles the mouse-up action whatever the base class
		/// decides.
		/// </summary>
		protected internal override bool ShouldProcessMouseUpAction {
			get {
				return true;
			}
		}
	}

	class AutomaticColorsCustomGalleryControlGallery : GalleryControlGallery {
		public AutomaticColorsCustomGalleryControlGallery(GalleryControl galleryControl)
			: base(galleryControl) {
		}
		protected internal override BaseGalleryViewInfo CreateViewInfo() {
			return new AutomaticColorsCustomGalleryControlGalleryViewInfo(this);
		}
		protected override GalleryControlPainter CreatePainter() {
			return new AutomaticColorsCustomGalleryControlGalleryPainter();
		}
	}

	class AutomaticColorsCustomGalleryControlGalleryViewInfo : GalleryControlGalleryViewInfo {
		public AutomaticColorsCustomGalleryControlGalleryViewInfo(GalleryControlGallery galleryControlGallery)
			: base(galleryControlGallery) {
		}
		protected override GalleryItemGroupViewInfo CreateGroupInfo(BaseGalleryViewInfo galleryInfo, GalleryItemGroup group) {
			return new AutomaticColorsCustomGalleryItemGroupViewInfo(galleryInfo, group);
		}
	}

	class AutomaticColorsCustomGalleryItemGroupViewInfo : GalleryItemGroupViewInfo {
		public AutomaticColorsCustomGalleryItemGroupViewInfo(BaseGalleryViewInfo galleryInfo, GalleryItemGroup group) : base(galleryInfo, group) { }
		protected override GalleryItemViewInfo CreateItemViewInfo(GalleryItemGroupViewInfo groupInfo, GalleryItem item) {
			return new AutomaticColorsCustomGalleryItemViewInfo(groupInfo, item);
		}
	}

	class AutomaticColorsCustomGalleryItemViewInfo : GalleryItemViewInfo {
		public AutomaticColorsCustomGalleryItemViewInfo(GalleryItemGroupViewInfo groupInfo, GalleryItem item) : base(groupInfo, item) { }
		/// <summary>
		/// Every item gets the fixed 30-pixel height, whatever its content.
		/// </summary>
		public override int GetItemHeight() {
			return CustomGalleriesConstants.SignletonItemGalleryHeight;
		}
		protected internal GalleryControl GalleryControl {
			get {
				// Direct casts: if the gallery is not a StandaloneGallery, or its owner is not a
				// GalleryControl, this throws InvalidCastException.
				Control control = ((StandaloneGallery)Gallery).OwnerControl;
				return (GalleryControl)control;
			}
		}
	}

	class AutomaticColorsCustomGalleryControlGalleryPainter : GalleryControlGalleryPainter {
		protected override GalleryItemPainter CreateItemPainter() {
			return new AutomaticColorsCustomGalleryControlGalleryItemPainter();
		}
	}

	class AutomaticColorsCustomGalleryControlGalleryItemPainter : GalleryControlGalleryItemPainter {
		/// <summary>
		/// The image is replaced by a solid rectangle in the automatic color. The brush is disposed
		/// once the fill is done.
		/// </summary>
		protected override void DrawImage(GalleryItemInfoArgs e) {
			Rectangle bounds = CalcImageBounds(e);
			using(Brush brush = CreateAutomaticColorBrush(e))
				e.Cache.FillRectangle(brush, bounds);
		}
		protected virtual Rectangle CalcImageBounds(GalleryItemInfoArgs e) {
			Size imageSize = GetImageSize(e);
			Rectangle contentBounds = e.ViewInfo.ImageContentBounds;
			// The rectangle sits 1 pixel inside the content's left edge and is centered on the
			// item height. For example, a 30-pixel item with 16-pixel images gives a top of (30 −
			// 16) / 2 = 7.
			return new Rectangle(contentBounds.X + 1, (e.Bounds.Height - imageSize.Height) / 2, imageSize.Width, imageSize.Height);
		}
		protected Size GetImageSize(GalleryItemInfoArgs e) {
			AutomaticColorsCustomGalleryItemViewInfo viewInfo = e.ViewInfo as AutomaticColorsCustomGalleryItemViewInfo;
			return viewInfo.GalleryControl.Gallery.ImageSize;
		}
		protected virtual Brush CreateAutomaticColorBrush(GalleryItemInfoArgs e) {
			// The color is read live from the owning control at paint time, so a repaint picks up
			// the latest AutomaticColor.
			AutomaticColorCustomGalleryControl automaticColorGalleryControl = ((GalleryControlGallery)e.Gallery).GalleryControl as AutomaticColorCustomGalleryControl;
			return new SolidBrush(automaticColorGalleryControl.AutomaticColor);
		}
	}
}
