/*
 * Shows a label with a small square of the legend color to the left of its text, vertically
 * centered by the image alignment. Each change of LegendColor rebuilds that square as a bitmap and
 * sets it as the label's appearance image.
 */
namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.FilterPopup.SummaryFilter {
	using System.Drawing;
	using System.Windows.Forms;
	using DevExpress.ZenmeRix.Controls.Data.Filtering.Helpers;
	using DevExpress.ZenmeRix.Controls.Localization;
	using DevExpress.ZenmeRix.Controls.PivotGrid;
	using DevExpress.ZenmeRix.Controls.PivotGrid.Data;
	using DevExpress.ZenmeRix.Controls.PivotGrid.ServerMode;
	using DevExpress.ZenmeRix.Controls.Utils;
	using DevExpress.ZenmeRix.Controls.XtraEditors;
	using DevExpress.ZenmeRix.Controls.XtraEditors.Calc;
	using DevExpress.ZenmeRix.Controls.XtraEditors.Container;
	using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
	using DevExpress.ZenmeRix.Controls.XtraEditors.FilterEditor;
	using DevExpress.ZenmeRix.Controls.XtraEditors.Mask;
	using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;

	#region Control
	class LegendLabelControl : LabelControl {
		/// <summary>
		/// Width and height, in pixels, of the drawn square; also the bitmap's width.
		/// </summary>
		const int ImageSize = 8;
		Color legendColor = Color.Black;
		public LegendLabelControl() {
			ImageAlignToText = DevExpress.ZenmeRix.Controls.XtraEditors.ImageAlignToText.LeftCenter;
			UpdateImage();
		}
		public Color LegendColor {
			get {
				return legendColor;
			}
			set {
				// Skips rebuilding the bitmap when the color does not change.
				if(legendColor == value)
					return;
				legendColor = value;
				UpdateImage();
			}
		}
		void UpdateImage() {
			Bitmap image = new Bitmap(ImageSize, Height);
			using(Graphics g = Graphics.FromImage(image)) {
				using(Brush background = new SolidBrush(BackColor)) {
					using(Brush border = new SolidBrush(LegendColor)) {
						// The square's bottom row is one pixel above the baseline: with a baseline
						// of 12, y is 11 and the square covers rows 3 to 10.
						int y = GetTextBaselineY() - 1;
						g.FillRectangle(background, g.ClipBounds);
						g.FillRectangle(border, new Rectangle(0, y - ImageSize, ImageSize, ImageSize));
					}
				}
			}
			Appearance.Image = image;
		}
	}
	#endregion
}
