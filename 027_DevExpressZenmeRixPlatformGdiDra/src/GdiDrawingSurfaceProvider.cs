/*
 * Builds a GDI drawing surface for a context chosen by the static type argument T: a
 * GdiDrawingVisual serves directly as the container, while Graphics or GdiDrawingSurfaceContext is
 * wrapped in a GdiGraphicsActionContainer; any other T yields null.
 */
using System.Drawing;
using DevExpress.ZenmeRix.Platform.Drawing;

namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing {
	class GdiDrawingSurfaceProvider : IDrawingSurfaceProvider {
		public IDrawingSurface CreateDrawingSurface<T>(T context) {
			// The match is on typeof(T), not on the runtime type, so a derived context passed
			// under a base type yields null.
			if(typeof(T) == typeof(GdiDrawingVisual))
				return new GdiDrawingSurface(context as GdiDrawingVisual);
			else if(typeof(T) == typeof(Graphics)) {
				GdiGraphicsActionContainer container = new GdiGraphicsActionContainer(context as Graphics);
				return new GdiDrawingSurface(container);
			} else if(typeof(T) == typeof(GdiDrawingSurfaceContext)) {
				GdiGraphicsActionContainer container = new GdiGraphicsActionContainer(context as GdiDrawingSurfaceContext);
				return new GdiDrawingSurface(container);
			}
			return null;
		}
	}
}
