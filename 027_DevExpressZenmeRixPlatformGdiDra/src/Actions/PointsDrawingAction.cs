/*
 * Holds the point sequence shared by the point-based actions and computes its bounding rect, which
 * some subclasses pad for their stroke width.
 */
using System.Collections.Generic;
using DevExpress.ZenmeRix.Platform.Drawing;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	abstract class PointsDrawingAction : DrawingAction {
		IEnumerable<Point> _Points;
		public PointsDrawingAction(IEnumerable<Point> points) {
			this._Points = points;
		}
		/// <summary>
		/// The sequence is enumerated again on every call. The first point seeds a zero-size rect,
		/// and each later point moves an edge outward when it lies beyond it: with X at 2 and width
		/// 0, a point at X 5 makes the width 3. No points give Rect.Empty.
		/// </summary>
		public override Rect GetBounds(Size size) {
			Rect result = Rect.Empty;
			foreach(Point p in _Points) {
				if(result.IsEmpty) {
					result = new Rect(p, new Size(0, 0));
					continue;
				}
				if(result.Left > p.X) {
					result.Width = result.Width + result.Left - p.X;
					result.X = p.X;
				}
				else if(result.Right < p.X)
					result.Width = result.Width + p.X - result.Right;
				if(result.Top > p.Y) {
					result.Height = result.Height + result.Top - p.Y;
					result.Y = p.Y;
				}
				else if(result.Bottom < p.Y)
					result.Height = result.Height + p.Y - result.Bottom;
			}
			return result;
		}
		public IEnumerable<Point> Points {
			get { return _Points; }
		}
	}
}
