/*
 * Computes MDI child window layouts and tracks the forms behind a native MDI view's documents.
 * TileLayout splits bounds into columns and stacks rectangles in each, while CascadeLayout offsets
 * equal-size rectangles diagonally. The collection hooks each added document's form for FormClosed
 * and Disposed, passing the form to DisposeDocument, and unhooks it on removal. It also forwards
 * masked WM_SYSCOMMAND codes to the owner view.
 */
using System;
using System.Windows.Forms;
using System.Drawing;
namespace DevExpress.ZenmeRix.Controls.XtraBars.Docking2010.Views.NativeMdi {
	public static class MdiLayoutHelper {
		public static int CascadeLength = 25;
		public static Rectangle[] TileLayout(int elementCount, int columnCount, Rectangle bounds) {
			Rectangle[] rets = new Rectangle[elementCount];
			int wUnreserved = bounds.Width;
			int hUnreserved;
			Point pos = bounds.Location;
			Size size = Size.Empty;
			int startColumnIndex = 0;
			// Remaining width and elements are split over the columns left, so earlier columns get
			// the smaller share: 5 elements, 2 columns, 100x90 gives a 50-wide column of two
			// 45-high cells, then a 50-wide column of three 30-high cells.
			for(int col = columnCount; col > 0; col--) {
				size.Width = wUnreserved / col;
				wUnreserved -= size.Width;
				int colRectangleCount = (elementCount - startColumnIndex) / col;
				hUnreserved = bounds.Height;
				for(int rowIndex = startColumnIndex; rowIndex < colRectangleCount + startColumnIndex; rowIndex++) {
					size.Height = hUnreserved / (colRectangleCount + startColumnIndex - rowIndex);
					hUnreserved -= size.Height;
					rets[rowIndex] = new Rectangle(pos, size);
					pos.Y += size.Height;
				}
				startColumnIndex += colRectangleCount;
				pos.X += size.Width;
				pos.Y = bounds.Y;
			}
			return rets;
		}
		public static Rectangle[] CascadeLayout(int elementCount, Rectangle bounds) {
			Rectangle[] rets = new Rectangle[elementCount];
			int maxn;
			// maxn is 1% of the shorter side, rounded: for 800x600 it is 6, giving 650x450 windows
			// stepped 25 pixels, with the position returning to the origin after every 7 windows.
			if(bounds.Height < bounds.Width) {
				maxn = (int) (bounds.Height * 0.01 + 0.5);
			}
			else {
				maxn = (int) (bounds.Width * 0.01 + 0.5);
			}
			int h = bounds.Height - maxn * CascadeLength;
			int w = bounds.Width - maxn * CascadeLength;
			Size size = new Size(w, h);
			Point pos = bounds.Location;
			for(int i = 0; i < elementCount; i++) {
				rets[i] = new Rectangle(pos, size);
				pos.Offset(CascadeLength, CascadeLength);
				if((i + 1) % (maxn + 1) == 0)
					pos = bounds.Location;
			}
			return rets;
		}
	}
	public class NativeMdiViewDocumentCollection : BaseDocumentCollection {
		public NativeMdiViewDocumentCollection(NativeMdiView owner)
			: base(owner) {
		}
		protected override void OnElementAdded(BaseDocument element) {
			base.OnElementAdded(element);
			SubscribeFormEvents(element.Form);
		}
		protected override void OnElementRemoved(BaseDocument element) {
			// Handlers are detached before the base removal runs, so a removed document's form no
			// longer reaches DisposeDocument.
			UnSubscribeFormEvents(element.Form);
			base.OnElementRemoved(element);
		}
		void SubscribeFormEvents(Form form) {
			if(form == null) return;
			form.FormClosed += new FormClosedEventHandler(OnMdiChildClosed);
			form.Disposed += new EventHandler(OnMdiChildDisposed);
		}
		void UnSubscribeFormEvents(Form form) {
			if(form == null) return;
			form.FormClosed -= new FormClosedEventHandler(OnMdiChildClosed);
			form.Disposed -= new EventHandler(OnMdiChildDisposed);
		}
		void OnMdiChildDisposed(object sender, EventArgs e) {
			DisposeDocument(sender as Form, false);
		}
		void OnMdiChildClosed(object sender, FormClosedEventArgs e) {
			DisposeDocument(sender as Form, true);
		}
		protected override bool PostFilterMessageCore(int Msg, Control wnd, IntPtr HWnd, IntPtr WParam, IntPtr LParam) {
			bool res = base.PostFilterMessageCore(Msg, wnd, HWnd, WParam, LParam);
			if(Msg == WinAPIHelper.WM_SYSCOMMAND) {
				// The low four bits of a system command's wParam are masked off, and the owner's
				// result replaces the base result.
				int syscommand = WinAPIHelper.GetInt(WParam) & 0xFFF0;
				return Owner.ProcessSysCommand(HWnd, syscommand);
			}
			return res;
		}
	}
}
