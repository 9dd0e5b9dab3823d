using System.Collections.Generic;
using DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing;
using System.Drawing.Drawing2D;
using Point = DevExpress.ZenmeRix.Platform.Drawing.Point;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	/// <summary>
	/// The inside of a Bezier chain (3n+1 points), closed back to its start. With no color nothing
	/// is filled.
	/// </summary>
	class FillBezierAction : PointsDrawingAction {
		ColorProperty _FillColor;
		public FillBezierAction(ColorProperty fillColor, IEnumerable<Point> points)
			: base(points) {
			_FillColor = fillColor;
		}
		public override void Draw(System.Drawing.Graphics g) {
			if(_FillColor == null)
				return;
			AntiAlias(g);
			try {
				using(Brush brush = GdiUtils.CreateGdiSolidBrush(_FillColor.Value))
				using(GraphicsPath gp = new GraphicsPath()) {
					gp.AddBeziers(GdiUtils.ToGdiPointsF(Points));
					gp.CloseFigure();
					g.FillPath(brush, gp);
				}
			}
			finally {
				RestoreSmoothingMode(g);
			}
		}
	}
}
