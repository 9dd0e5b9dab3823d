/*
 * Draws system color items with a black border and the image one pixel higher than the base layout
 * places it.
 */
namespace DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Popup.Galleries {
    using System.Drawing;
    using DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup;
    using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Drawing;

    class SystemGalleryControlGalleryItemPainter : GalleryControlGalleryImageItemPainter {
        protected override Rectangle GetImageBounds(GalleryItemInfoArgs e) {
            var result = base.GetImageBounds(e);
            // Only Y changes. For example, base bounds (4,5,16,16) become (4,4,16,16).
            return new Rectangle(result.X, result.Y - 1, result.Width,  result.Height);
        }
        protected override Pen BorderPen { get { return Pens.Black; } }
    }
}
