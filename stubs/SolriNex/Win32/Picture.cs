// Stand-in of OLE's picture objects (OleCreatePictureIndirect): a picture over a bitmap, as the host's command-bar
// buttons take their faces and masks.
using System;
using System.Drawing;
using System.Runtime.InteropServices;

namespace DevExpress.SolriNex.Win32 {
	public static partial class NativeMethods {
		/// <summary>A bitmap picture (PICTYPE_BITMAP) of the bitmap.</summary>
		public static object OleCreatePictureIndirect(Bitmap bitmap) {
			if (bitmap == null)
				throw new ArgumentNullException("bitmap");
			return new OlePicture(bitmap);
		}
	}

	/// <summary>
	/// A bitmap picture: its handle is the bitmap's GDI handle, which OLE keeps in 32 bits. Mono's handle is the address
	/// of libgdiplus's image, past 32 bits in a 64-bit process; the picture then hands out a copy of the image's block
	/// low in the address space, which Bitmap.FromHbitmap copies as it would the image (which stays as long as the process).
	/// </summary>
	public sealed class OlePicture : stdole.StdPicture, stdole.IPictureDisp {
		const short PICTYPE_BITMAP = 1;
		const int PROT_READ = 1, PROT_WRITE = 2, MAP_PRIVATE = 2, MAP_ANONYMOUS = 0x20, LowSize = 1 << 24;
		static IntPtr _Low;
		static int _LowUsed;
		readonly Bitmap _Bitmap;
		int _Handle;

		public OlePicture(Bitmap bitmap) {
			_Bitmap = bitmap;
		}
		/// <summary>The picture's bitmap.</summary>
		public Bitmap Bitmap { get { return _Bitmap; } }
		public int Handle {
			get {
				if (_Handle == 0)
					_Handle = LowHandle(_Bitmap.GetHbitmap());
				return _Handle;
			}
		}
		static int LowHandle(IntPtr handle) {
			if (handle.ToInt64() == (int)handle.ToInt64())
				return (int)handle.ToInt64();
			byte[] image = new byte[(int)malloc_usable_size(handle)];
			Marshal.Copy(handle, image, 0, image.Length);
			lock (typeof(OlePicture)) {
				if (_Low == IntPtr.Zero)
					_Low = mmap(new IntPtr(0x20000000), new UIntPtr(LowSize), PROT_READ | PROT_WRITE, MAP_PRIVATE | MAP_ANONYMOUS, -1, IntPtr.Zero);
				if (_LowUsed + image.Length > LowSize)
					throw new OutOfMemoryException();
				IntPtr copy = new IntPtr(_Low.ToInt64() + _LowUsed);
				Marshal.Copy(image, 0, copy, image.Length);
				_LowUsed += (image.Length + 15) & ~15;
				return checked((int)copy.ToInt64());
			}
		}
		[DllImport("libc")]
		static extern UIntPtr malloc_usable_size(IntPtr block);
		[DllImport("libc")]
		static extern IntPtr mmap(IntPtr address, UIntPtr length, int protection, int flags, int file, IntPtr offset);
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
