// Stand-in of OLE's picture objects (OleCreatePictureIndirect): a picture over a bitmap, as the host's command-bar
// buttons take their faces and masks.
using System;
using System.Drawing;

namespace DevExpress.SolriNex.Win32 {
	public static partial class NativeMethods {
		/// <summary>A bitmap picture (PICTYPE_BITMAP) of the bitmap.</summary>
		public static object OleCreatePictureIndirect(Bitmap bitmap) {
			if (bitmap == null)
				throw new ArgumentNullException("bitmap");
			return new OlePicture(bitmap);
		}
	}

	/// <summary>A bitmap picture: its handle is the bitmap's GDI handle (OLE handles are 32-bit).</summary>
	public sealed class OlePicture : stdole.StdPicture, stdole.IPictureDisp {
		const short PICTYPE_BITMAP = 1;
		readonly Bitmap _Bitmap;
		IntPtr _Handle;

		public OlePicture(Bitmap bitmap) {
			_Bitmap = bitmap;
		}
		/// <summary>The picture's bitmap.</summary>
		public Bitmap Bitmap { get { return _Bitmap; } }
		public int Handle {
			get {
				if (_Handle == IntPtr.Zero)
					_Handle = _Bitmap.GetHbitmap();
				return checked((int)_Handle.ToInt64());
			}
		}
		public int hPal { get { return 0; } set { } }
		public short Type { get { return PICTYPE_BITMAP; } }
		/// <summary>HIMETRIC units (0.01 mm) at 96 dots an inch.</summary>
		public int Width { get { return (int)Math.Round(_Bitmap.Width * 2540.0 / 96); } }
		public int Height { get { return (int)Math.Round(_Bitmap.Height * 2540.0 / 96); } }
		public void Render(int hdc, int x, int y, int cx, int cy, int xSrc, int ySrc, int cxSrc, int cySrc, IntPtr prcWBounds) {
			throw new NotSupportedException("No device context here.");
		}
	}
}
