using System;
using DevExpress.ZenmeRix.Platform.Drawing;
namespace DevExpress.ZenmeRix.Platform.Wpf.Drawing {
	// The converters the WPF registration names beside WpfRectConverter: each boxes a toolkit value
	// as its platform value (Convert) and back (ConvertBack), through WpfUtils.
	public class WpfColorConverter : IPropertyConverter {
		public object Convert(object src) {
			return WpfUtils.FromWpfColor((System.Windows.Media.Color)src);
		}
		public object ConvertBack(object dst) {
			return WpfUtils.ToWpfColor((Color)dst);
		}
	}
	public class WpfPointConverter : IPropertyConverter {
		public object Convert(object src) {
			return WpfUtils.FromWpfPoint((System.Windows.Point)src);
		}
		public object ConvertBack(object dst) {
			return WpfUtils.ToWpfPoint((Point)dst);
		}
	}
	public class WpfInt32RectConverter : IPropertyConverter {
		public object Convert(object src) {
			return WpfUtils.FromWpfInt32Rect((System.Windows.Int32Rect)src);
		}
		public object ConvertBack(object dst) {
			return WpfUtils.ToWpfInt32Rect((Rect)dst);
		}
	}
	public class WpfCursorConverter : IPropertyConverter {
		public object Convert(object src) {
			return WpfUtils.FromWpfCursor((System.Windows.Input.Cursor)src);
		}
		public object ConvertBack(object dst) {
			return WpfUtils.ToWpfCursor((Cursor)dst);
		}
	}
	/// <summary>
	/// Registered for ImageSource and its kinds (bitmaps, drawings).
	/// </summary>
	public class WpfImageConverter : IPropertyConverter {
		public object Convert(object src) {
			return WpfUtils.FromWpfImageSource((System.Windows.Media.ImageSource)src);
		}
		public object ConvertBack(object dst) {
			return WpfUtils.ToWpfImageSource((Image)dst);
		}
	}
	/// <summary>
	/// GDI+ images on the WPF platform: converted to WPF once and cached on the platform image.
	/// </summary>
	public class WpfGdiImageConverter : IPropertyConverter {
		public object Convert(object src) {
			return WpfUtils.FromGdiImage((System.Drawing.Image)src);
		}
		public object ConvertBack(object dst) {
			return WpfUtils.ToGdiImage((Image)dst);
		}
	}
}
