using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions;

namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing {
	class GdiGraphicsActionContainer : IDrawingActionContainter {
		System.Drawing.Graphics _Graphics;
		GdiDrawingSurfaceContext _Context;
		public GdiGraphicsActionContainer(System.Drawing.Graphics graphics) {
			_Graphics = graphics;
		}
		public GdiGraphicsActionContainer(GdiDrawingSurfaceContext context) {
			_Context = context;
			_Graphics = context.Graphics;
		}
		public void AddDrawingAction(DrawingAction action) {
			if(_Context != null) {
				action.Draw(_Context);
				return;
			}
			action.Draw(_Graphics);
		}
		public void BindProperty(Property p) { }
		/// <summary>
		/// Maps the object's local 0,0-based space onto its location; coordinates are truncated to
		/// whole pixels. The two rectangles have one size, so the mapping is a translation, set as
		/// such because libgdiplus ignores the rectangles of BeginContainer.
		/// </summary>
		public object BeginContainer(Point location, Size size) {
			var rect1 = new System.Drawing.Rectangle((int)location.X, (int)location.Y, (int)size.Width, (int)size.Height);
			var state = _Graphics.BeginContainer();
			_Graphics.TranslateTransform(rect1.X, rect1.Y);
			return state;
		}
		public void EndContainer(object obj) {
			System.Drawing.Drawing2D.GraphicsContainer state = obj as System.Drawing.Drawing2D.GraphicsContainer;
			// A null or foreign state is ignored, so it pairs with a BeginContainer that returned
			// null.
			if(state == null) return;
			_Graphics.EndContainer(state);
		}
		/// <summary>
		/// Disposes the Graphics even when it was passed in by the caller.
		/// </summary>
		public void Close() {
			if(_Graphics != null)
				_Graphics.Dispose();
			_Graphics = null;
		}
	}
}
