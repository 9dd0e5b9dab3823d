/*
 * Static conversions between platform drawing types and their WPF and GDI+ counterparts. Colors
 * copy the ARGB channels, and points and rectangles copy coordinates. Cursors are matched by name,
 * falling back to Arrow on any mismatch or error. Image conversions first ask the platform Image
 * for a cached representation of the wanted kind. Otherwise they convert the other kind through an
 * in-memory PNG and cache the result on that Image, so later calls reuse it.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows;
using System.Windows.Input;
using System.Windows.Media;
using System.Windows.Media.Imaging;
using DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing.Imaging;
using Color = DevExpress.ZenmeRix.Platform.Drawing.Color;
using Point = DevExpress.ZenmeRix.Platform.Drawing.Point;
using Rect = DevExpress.ZenmeRix.Platform.Drawing.Rect;
using Cursor = System.Windows.Input.Cursor;
namespace DevExpress.ZenmeRix.Platform.Wpf.Drawing {
	public class WpfUtils {
		public static System.Windows.Media.Color ToWpfColor(Color color) {
			return System.Windows.Media.Color.FromArgb(color.A, color.R, color.G, color.B);
		}
		public static Color FromWpfColor(System.Windows.Media.Color color) {
			return Color.FromArgb(color.A, color.R, color.G, color.B);
		}
		public static System.Windows.Point ToWpfPoint(Point point) {
			return new System.Windows.Point((double)point.X, (double)point.Y);
		}
		public static Point FromWpfPoint(System.Windows.Point point) {
			return new Point(point.X, point.Y);
		}
		public static System.Windows.Rect ToWpfRect(Rect rect) {
			return new System.Windows.Rect((double)rect.X, (double)rect.Y, (double)rect.Width, (double)rect.Height);
		}
		public static Rect FromWpfRect(System.Windows.Rect rect) {
			return new Rect(rect.X, rect.Y, rect.Width, rect.Height);
		}
		public static Int32Rect ToWpfInt32Rect(Rect rect) {
			// Int32Rect needs integers, and the casts drop any fractional part toward zero, so 2.7
			// becomes 2.
			return new Int32Rect((int)rect.X, (int)rect.Y, (int)rect.Width, (int)rect.Height);
		}
		public static Rect FromWpfInt32Rect(Int32Rect rect) {
			return new Rect(rect.X, rect.Y, rect.Width, rect.Height);
		}
		/// <summary>
		/// Copies the points eagerly into an array in input order; a null sequence throws.
		/// </summary>
		public static System.Windows.Point[] ToWpfPoints(IEnumerable<Point> points) {
			List<System.Windows.Point> pointList = new List<System.Windows.Point>();
			foreach(Point point in points)
				pointList.Add(ToWpfPoint(point));
			return pointList.ToArray();
		}
		public static Cursor ToWpfCursor(DevExpress.ZenmeRix.Platform.Drawing.Cursor cursor) {
			try {
				var cursorsType = typeof(Cursors);
				// Looks up a public static property on Cursors named like the enum value, so a
				// value named Hand maps to Cursors.Hand. An unknown name gives Arrow.
				var getCursor = cursorsType.GetProperty(cursor.ToString());
				if (getCursor == null)
					return Cursors.Arrow;
				var methodInfo = getCursor.GetGetMethod();
				if (methodInfo == null)
					return Cursors.Arrow;
				// The property is static, so its getter is invoked with no target.
				return (Cursor)methodInfo.Invoke(null, null);
			}
			catch (Exception) {
				return Cursors.Arrow;
			}
		}
		public static DevExpress.ZenmeRix.Platform.Drawing.Cursor FromWpfCursor(Cursor cursor) {
			try {
				// Parses the cursor's text as an enum name. A null cursor, or text that names no
				// enum value, ends in the catch and yields Arrow.
				string str = cursor.ToString();
				if (String.IsNullOrEmpty(str))
					return DevExpress.ZenmeRix.Platform.Drawing.Cursor.Arrow;
				str = str.Trim();
				return (DevExpress.ZenmeRix.Platform.Drawing.Cursor)Enum.Parse(typeof(DevExpress.ZenmeRix.Platform.Drawing.Cursor), str);
			}
			catch (Exception) {
				return DevExpress.ZenmeRix.Platform.Drawing.Cursor.Arrow;
			}
		}		
		public static DevExpress.ZenmeRix.Platform.Drawing.Image FromWpfImageSource(System.Windows.Media.ImageSource imageSource) {
			if(imageSource == null) return null;
			return new DevExpress.ZenmeRix.Platform.Drawing.Image(imageSource);
		}
		public static System.Windows.Media.ImageSource ToWpfImageSource(DevExpress.ZenmeRix.Platform.Drawing.Image image) {
			if(image == null) return null;
			// Reuses a WPF image already cached on the platform image before converting anything.
			System.Windows.Media.ImageSource imgSource = image.GetSpecificImage<System.Windows.Media.ImageSource>() as System.Windows.Media.ImageSource;
			if(imgSource != null) return imgSource;			
			System.Drawing.Image gdiImage = image.GetSpecificImage<System.Drawing.Image>() as System.Drawing.Image;
			if(gdiImage == null) return null;
			imgSource = ToWpfImageSource(gdiImage);
			// Caches the converted source so the PNG round trip runs once per image.
			if(imgSource != null)
				image.AddSpecificImage(imgSource);
			return imgSource;
		}
		static System.Windows.Media.ImageSource ToWpfImageSource(System.Drawing.Image image) {
			if(image == null) return null;
			MemoryStream stream = new MemoryStream();
			image.Save(stream, System.Drawing.Imaging.ImageFormat.Png);
			// Save leaves the stream position at the end; rewinding lets the decoder read the PNG
			// from the start.
			stream.Position = 0;
			PngBitmapDecoder decoder = new PngBitmapDecoder(stream, BitmapCreateOptions.PreservePixelFormat, BitmapCacheOption.Default);
			if(decoder != null && decoder.Frames.Count > 0)
				return decoder.Frames[0];
			return null;
		}
		public static DevExpress.ZenmeRix.Platform.Drawing.Image FromGdiImage(System.Drawing.Image gdiImage) {
			if(gdiImage == null) return null;
			return new DevExpress.ZenmeRix.Platform.Drawing.Image(gdiImage);
		}
		public static System.Drawing.Image ToGdiImage(DevExpress.ZenmeRix.Platform.Drawing.Image image) {
			if(image == null) return null;
			System.Drawing.Image gdiImage = image.GetSpecificImage<System.Drawing.Image>() as System.Drawing.Image;
			if(gdiImage != null) return gdiImage;			
			// Only a BitmapSource can be encoded, so other kinds of ImageSource yield null.
			BitmapSource wpfImage = image.GetSpecificImage<System.Windows.Media.ImageSource>() as BitmapSource;
			if(wpfImage == null)
				return null;
			MemoryStream stream = new MemoryStream();					
			var encoder = new PngBitmapEncoder();			
			encoder.Frames.Add(BitmapFrame.Create(wpfImage));			
			encoder.Save(stream);
			stream.Position = 0;
			// The stream is left open because an image created by Image.FromStream reads from that
			// stream for its lifetime.
			gdiImage = System.Drawing.Image.FromStream(stream);			
			if(gdiImage != null)
				image.AddSpecificImage(gdiImage);
			return gdiImage;
		}
	}
}
