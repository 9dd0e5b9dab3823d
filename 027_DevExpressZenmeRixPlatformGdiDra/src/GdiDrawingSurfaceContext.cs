using System.Drawing;
using DevExpress.ZenmeRix.Platform.Drawing;

namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing {
	/// <summary>
	/// Writes text into an editor line in the editor's own font (the GDI text view does it).
	/// </summary>
	public interface IOverlayTextProvider {
		void OverlayText(string text, int lineNumber, int offset, DevExpress.ZenmeRix.Platform.Drawing.Color textColor, bool bold);
	}

	/// <summary>
	/// What a surface draws on for an editor paint: its Graphics and the view that writes overlay text.
	/// </summary>
	public class GdiDrawingSurfaceContext {
		Graphics _Graphics;
		IOverlayTextProvider _OverlayTextProvider;
		public GdiDrawingSurfaceContext(Graphics graphics, IOverlayTextProvider overlayTextProvider) {
			_Graphics = graphics;
			_OverlayTextProvider = overlayTextProvider;
		}
		public Graphics Graphics {
			get { return _Graphics; }
		}
		public IOverlayTextProvider OverlayTextProvider {
			get { return _OverlayTextProvider; }
		}
	}
}
