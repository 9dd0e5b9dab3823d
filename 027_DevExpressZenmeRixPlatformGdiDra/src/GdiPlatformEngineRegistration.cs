/*
 * Plugs the GDI+ back-end into PlatformEngine by registering a visual object host provider, a
 * drawing surface provider and one two-way converter for each System.Drawing or WinForms value
 * type. Each converter is a GdiConverter that wraps a pair of delegates calling GdiUtils. The
 * first delegate turns the native value into the platform value, and the second turns a platform
 * value back.
 */
using System;
using DevExpress.ZenmeRix.Platform.Drawing;
using SD = System.Drawing;

namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing {
	/// <summary>
	/// Registers the GDI+ back-end: its host and surface providers and the converters between the
	/// platform values and System.Drawing's (and the WinForms cursor).
	/// </summary>
	class GdiPlatformEngineRegistration : IPlatformEngineRegistration {
		public void Register() {
			PlatformEngine.RegisterVisualObjectHostProvider(new GdiVisualObjectHostProvider());
			PlatformEngine.RegisterSurfaceProvider(new GdiDrawingSurfaceProvider());
			// The lambdas cast their argument, so passing an object of any other type throws
			// InvalidCastException.
			PlatformEngine.RegisterConverter<SD.Color>(new GdiConverter(src => GdiUtils.FromGdiColor((SD.Color)src), dst => GdiUtils.ToGdiColor((Color)dst)));
			PlatformEngine.RegisterConverter<SD.Point>(new GdiConverter(src => GdiUtils.FromGdiPoint((SD.Point)src), dst => GdiUtils.ToGdiPoint((Point)dst)));
			// Point and PointF both convert back from the platform Point; the registered type
			// decides which native form is produced.
			PlatformEngine.RegisterConverter<SD.PointF>(new GdiConverter(src => GdiUtils.FromGdiPointF((SD.PointF)src), dst => GdiUtils.ToGdiPointF((Point)dst)));
			PlatformEngine.RegisterConverter<SD.Rectangle>(new GdiConverter(src => GdiUtils.FromGdiRectangle((SD.Rectangle)src), dst => GdiUtils.ToGdiRectangle((Rect)dst)));
			PlatformEngine.RegisterConverter<SD.RectangleF>(new GdiConverter(src => GdiUtils.FromGdiRectangleF((SD.RectangleF)src), dst => GdiUtils.ToGdiRectangleF((Rect)dst)));
			PlatformEngine.RegisterConverter<System.Windows.Forms.Cursor>(new GdiConverter(src => GdiUtils.FromGdiCursor((System.Windows.Forms.Cursor)src), dst => GdiUtils.ToGdiCursor((Cursor)dst)));
			// Bitmap and the other image kinds share the image converter.
			PlatformEngine.RegisterConverter<SD.Image>(new GdiConverter(src => GdiUtils.FromGdiImage((SD.Image)src), dst => GdiUtils.ToGdiImage((Image)dst)), true);
		}
	}

	/// <summary>
	/// Holds no state beyond the two delegates; Convert and ConvertBack only forward their argument
	/// to them.
	/// </summary>
	class GdiConverter : IPropertyConverter {
		Func<object, object> _Convert;
		Func<object, object> _ConvertBack;
		public GdiConverter(Func<object, object> convert, Func<object, object> convertBack) {
			_Convert = convert;
			_ConvertBack = convertBack;
		}
		public object Convert(object src) {
			return _Convert(src);
		}
		public object ConvertBack(object dst) {
			return _ConvertBack(dst);
		}
	}
}
