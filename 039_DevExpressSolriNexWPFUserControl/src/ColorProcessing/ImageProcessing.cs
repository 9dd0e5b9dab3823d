using System.IO;
using System.Windows.Media;
using System.Windows.Media.Imaging;

namespace DevExpress.SolriNex.WPFUserControls.ColorProcessing {
	/// <summary>
	/// Images to and from the encoded bytes that categories and levels store.
	/// </summary>
	public static class ImageProcessing {
		/// <summary>
		/// No bytes give no image. The decoded frame is loaded at once, so the stream is not kept.
		/// </summary>
		public static ImageSource PngImageFromStream(byte[] data) {
			if(data == null || data.Length == 0)
				return null;
			using(MemoryStream stream = new MemoryStream(data)) {
				PngBitmapDecoder decoder = new PngBitmapDecoder(stream, BitmapCreateOptions.PreservePixelFormat, BitmapCacheOption.OnLoad);
				return decoder.Frames.Count > 0 ? decoder.Frames[0] : null;
			}
		}
		/// <summary>
		/// Only bitmaps can be encoded; another image, or none, gives no bytes.
		/// </summary>
		public static byte[] GetStream(ImageSource image, BitmapEncoder encoder) {
			BitmapSource bitmap = image as BitmapSource;
			if(bitmap == null || encoder == null)
				return null;
			encoder.Frames.Add(BitmapFrame.Create(bitmap));
			using(MemoryStream stream = new MemoryStream()) {
				encoder.Save(stream);
				return stream.ToArray();
			}
		}
	}
}
