/*
 * On each timer tick, asks the Visual Studio text view for its smart-tag rectangle and passes it
 * to SetNewRect. Any missing view or interface, failed call, exception or zero-sized rectangle
 * yields Rect.Empty.
 */
using DevExpress.SolriNex.Core;
using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Win32;
using Microsoft.VisualStudio.OLE.Interop;
using Microsoft.VisualStudio.TextManager.Interop;

namespace DevExpress.ZenmeRix.Gdi.TextViews {
	internal class GdiVSSmartTagMonitor : VSSmartTagMonitor {
		public GdiVSSmartTagMonitor(TextView view)
			: base(view) {
		}
		protected override void OnTimerTick() {
			Rect rect = GetVSTickler();
			SetNewRect(rect);
		}
		protected override Rect GetVSTickler() {
			TextView view = View;
			if (view == null)
				return Rect.Empty;
			try {
				IVsTextView vsTextView = view.VsLayeredTextView as IVsTextView;
				if (vsTextView == null)
					return Rect.Empty;
				IVsTextViewEx vsTextViewEx = vsTextView as IVsTextViewEx;
				if (vsTextViewEx == null)
					return Rect.Empty;
				RECT[] rects = new RECT[1];
				// GetSmartTagRect fills the one-element array; a failed HRESULT falls through to
				// Rect.Empty.
				if (HResult.Succeeded(vsTextViewEx.GetSmartTagRect(rects))) {
					if (rects == null || rects.Length <= 0)
						return Rect.Empty;
					return ConvertToRectangle(rects[0]);
				}
			} catch {
			}
			return Rect.Empty;
		}
		private Rect ConvertToRectangle(RECT rect) {
			double x = rect.left;
			double y = rect.top;
			// RECT stores edges, so width is right minus left: left 10 and right 40 give a width
			// of 30.
			double width = rect.right - x;
			double height = rect.bottom - y;
			if (width <= 0 || height <= 0)
				return Rect.Empty;
			return new Rect(x, y, width, height);
		}
	}
}
