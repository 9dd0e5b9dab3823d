/*
 * Drawing-surface provider for WPF that returns null for any context, so no IDrawingSurface is
 * created through it.
 */
using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.XtraCharts.Native;
namespace DevExpress.ZenmeRix.Platform.Wpf.Drawing {
	internal class WpfDrawingSurfaceProvider : IDrawingSurfaceProvider {
		public IDrawingSurface CreateDrawingSurface<T>(T context) {			
			return null;
		}
	}
}
