/*
 * Static helpers for tile item layout: they map an image-to-text alignment to a two-item panel
 * location, place a rectangle of a given size inside an area by content alignment, and return a
 * shifted copy of a rectangle.
 */
namespace DevExpress.ZenmeRix.Controls.XtraEditors
{
    using DevExpress.ZenmeRix.Controls.Utils;
    using DevExpress.ZenmeRix.Controls.Utils.Drawing;
    using DevExpress.ZenmeRix.Controls.Utils.Text;
    using System.Drawing;

    public static class TileItemCalculator
    {
        public static ItemLocation ImageToTextAlignemtToItemLocation(TileControlImageToTextAlignment alignment)
        {
            switch (alignment)
            {
                case TileControlImageToTextAlignment.Top:
                    return ItemLocation.Top;

                case TileControlImageToTextAlignment.Left:
                    return ItemLocation.Left;

                case TileControlImageToTextAlignment.Right:
                    return ItemLocation.Right;

                case TileControlImageToTextAlignment.Bottom:
                    return ItemLocation.Bottom;
            }
            // None and any value without a case above map to ItemLocation.Default.
            return ItemLocation.Default;
        }

        /// <summary>
        /// Places a rectangle of the given size in rect. For example, with rect (10,20,100,50) and
        /// size 30x10: x = 10+35 = 45, y = 20+20 = 40, right edge = 110-30 = 80, bottom edge =
        /// 70-10 = 60. If size is larger than rect, these values fall left of or above rect.
        /// </summary>
        public static Rectangle LayoutContent(Rectangle rect, Size size, TileItemContentAlignment align, Point pt)
        {
            // The rectangle starts at rect's top-left corner, so TopLeft, NotSet and any alignment
            // without a case below keep that position, and the Left cases only change Y.
            Rectangle bounds = new Rectangle(rect.Location, size);
            int x = rect.X + ((rect.Width - bounds.Width) / 2);
            int y = rect.Y + ((rect.Height - bounds.Height) / 2);
            int num3 = rect.Right - bounds.Width;
            int num4 = rect.Bottom - bounds.Height;
            switch (align)
            {
                case TileItemContentAlignment.TopCenter:
                    bounds.X = x;
                    break;

                case TileItemContentAlignment.TopRight:
                    bounds.X = num3;
                    break;

                case TileItemContentAlignment.MiddleLeft:
                    bounds.Y = y;
                    break;

                case TileItemContentAlignment.MiddleCenter:
                    bounds.X = x;
                    bounds.Y = y;
                    break;

                case TileItemContentAlignment.MiddleRight:
                    bounds.X = num3;
                    bounds.Y = y;
                    break;

                case TileItemContentAlignment.BottomLeft:
                    bounds.Y = num4;
                    break;

                case TileItemContentAlignment.BottomCenter:
                    bounds.X = x;
                    bounds.Y = num4;
                    break;

                case TileItemContentAlignment.BottomRight:
                    bounds.X = num3;
                    bounds.Y = num4;
                    break;

                case TileItemContentAlignment.Manual:
                    // Manual treats pt as an offset from rect's corner, not as an absolute point.
                    bounds.X = rect.X + pt.X;
                    bounds.Y = rect.Y + pt.Y;
                    break;
            }
            return bounds;
        }

        public static Rectangle OffsetRect(Rectangle rect, int deltaX, int deltaY)
        {
            // Rectangle is a struct, so this moves the caller's copy passed by value, not the
            // caller's variable, and the moved copy is returned.
            rect.Offset(deltaX, deltaY);
            return rect;
        }
    }
}
