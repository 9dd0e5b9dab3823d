/*
 * Base for the drawing actions. Subclasses paint on a Graphics and may report bounds, which are
 * empty by default. The context overload of Draw forwards to the Graphics one unless it is
 * overridden.
 */
using DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing.Drawing2D;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	abstract class DrawingAction {
		/// <summary>
		/// Set by ChangeSmoothingMode, so each AntiAlias call must come before the matching
		/// RestoreSmoothingMode on the same Graphics.
		/// </summary>
		SmoothingMode _SavedMode;
		public abstract void Draw(System.Drawing.Graphics g);
		protected void AntiAlias(System.Drawing.Graphics g) {
			ChangeSmoothingMode(g, SmoothingMode.AntiAlias);
		}
		protected void ChangeSmoothingMode(System.Drawing.Graphics g, SmoothingMode mode) {
			_SavedMode = g.SmoothingMode;
			if(_SavedMode == mode)
				return;
			g.SmoothingMode = mode;
		}
		protected void RestoreSmoothingMode(System.Drawing.Graphics g) {
			if(_SavedMode == g.SmoothingMode)
				return;
			g.SmoothingMode = _SavedMode;
		}
		public virtual Rect GetBounds(Size size) {
			return Rect.Empty;
		}
		public virtual void Draw(GdiDrawingSurfaceContext context) {
			Draw(context.Graphics);
		}
	}
}
