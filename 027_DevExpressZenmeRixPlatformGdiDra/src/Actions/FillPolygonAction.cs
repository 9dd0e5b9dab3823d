using System.Collections.Generic;
using DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing;
using Point = DevExpress.ZenmeRix.Platform.Drawing.Point;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	/// <summary>
	/// The inside of the closed outline through the points, in one solid color.
	/// </summary>
	class FillPolygonAction : PointsDrawingAction {
		ColorProperty _FillColor;
		public FillPolygonAction(ColorProperty fillColor, IEnumerable<Point> points)
			: base(points) {
			_FillColor = fillColor;
		}
		public override void Draw(System.Drawing.Graphics g) {
			using(Brush brush = GdiUtils.CreateGdiSolidBrush(_FillColor.Value)) {
				g.FillPolygon(brush, GdiUtils.ToGdiPointsF(Points));
			}
		}
	}
}
