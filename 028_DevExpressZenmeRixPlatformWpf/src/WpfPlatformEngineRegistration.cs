/*
 * Installs the WPF implementations into PlatformEngine: the Panel-based visual object host
 * provider and the surface provider. It also registers one converter per type argument for WPF
 * colors, points, rectangles, integer rectangles, cursors and image sources, plus one for GDI+
 * images. Only the two image registrations pass the extra true argument.
 */
using DevExpress.XtraCharts.Native;
using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Platform.Wpf.Drawing;
using System.Windows;
using System.Windows.Media;
using System.Drawing;
using DevExpress.ZenmeRix.Platform.Wpf.Shapes;
using System.Windows.Input;
namespace DevExpress.ZenmeRix.Platform.Wpf {
	class WpfPlatformEngineRegistration : IPlatformEngineRegistration {
		#region IPlatformEngineRegistration Members
		public void Register() {
			PlatformEngine.RegisterVisualObjectHostProvider(new WpfVisualObjectHostProvider());
			PlatformEngine.RegisterSurfaceProvider(new WpfDrawingSurfaceProvider());
			PlatformEngine.RegisterConverter<System.Windows.Media.Color>(new WpfColorConverter());
			PlatformEngine.RegisterConverter<System.Windows.Point>(new WpfPointConverter());
			PlatformEngine.RegisterConverter<System.Windows.Rect>(new WpfRectConverter());
			PlatformEngine.RegisterConverter<System.Windows.Int32Rect>(new WpfInt32RectConverter());			
			PlatformEngine.RegisterConverter<System.Windows.Input.Cursor>(new WpfCursorConverter());
			PlatformEngine.RegisterConverter<System.Windows.Media.ImageSource>(new WpfImageConverter(), true);
			PlatformEngine.RegisterConverter<System.Drawing.Image>(new WpfGdiImageConverter(), true);
		}
		#endregion
	}
}
