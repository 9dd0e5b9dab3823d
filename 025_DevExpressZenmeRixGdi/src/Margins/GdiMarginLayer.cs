// The layers drawn in the margins of the classic editor's edit pane (the top strip, the scrollbars' corner): the
// edit pane's windows they lie among, and the moves and sizes of those windows.
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Win32;
using DevExpress.ZenmeRix.Gdi.TextViews;

namespace DevExpress.ZenmeRix.Gdi.Margins {
	/// <summary>
	/// A layer outside the text: it knows the edit pane (VsEditPane), the text pane in it (VsTextEditPane, the view's
	/// window or its ancestor) and the edit pane's scrollbars, and is told when the edit pane changes size.
	/// </summary>
	internal abstract class GdiMarginLayer : GdiLayerBase {
		const string CLS_VsEditPane = "VsEditPane";
		const string CLS_VsTextEditPane = "VsTextEditPane";
		readonly HWND _TextViewHandle;
		HWND _VsEditPane;
		HWND _TextEditPane;
		HWND _HorizontalScrollbar;
		HWND _VerticalScrollbar;
		Control _SizedEditPane;

		protected GdiMarginLayer(TextView textView) : base(textView) {
			_TextViewHandle = textView == null ? HWND.Empty : new HWND(textView.Handle);
			RecalculateChildWindowsIfNeeded();
		}
		protected HWND TextViewHandle { get { return _TextViewHandle; } }
		protected HWND VsEditPane { get { return _VsEditPane; } }
		protected HWND TextEditPane { get { return _TextEditPane; } }
		protected HWND HorizontalScrollbar { get { return _HorizontalScrollbar; } }
		protected HWND VerticalScrollbar { get { return _VerticalScrollbar; } }

		/// <summary>Finds the panes again while any is missing: the text pane up from the view's window, its edit pane, and the edit pane's scrollbars.</summary>
		protected void RecalculateChildWindowsIfNeeded() {
			if (!_VsEditPane.IsEmpty && !_TextEditPane.IsEmpty && !_HorizontalScrollbar.IsEmpty && !_VerticalScrollbar.IsEmpty)
				return;
			HWND window = _TextViewHandle;
			while (!window.IsEmpty && window.ClassName != CLS_VsTextEditPane)
				window = window.ParentHandle;
			_TextEditPane = window;
			HWND editPane = window.IsEmpty ? HWND.Empty : window.ParentHandle;
			_VsEditPane = !editPane.IsEmpty && editPane.ClassName == CLS_VsEditPane ? editPane : HWND.Empty;
			Control pane = _VsEditPane.IsEmpty ? null : Control.FromHandle(_VsEditPane.Handle);
			if (pane == null)
				return;
			foreach (Control child in pane.Controls) {
				if (child is HScrollBar)
					_HorizontalScrollbar = new HWND(child.Handle);
				else if (child is VScrollBar)
					_VerticalScrollbar = new HWND(child.Handle);
			}
			if (_SizedEditPane != pane) {
				if (_SizedEditPane != null)
					_SizedEditPane.SizeChanged -= ehEditPaneSizeChanged;
				_SizedEditPane = pane;
				pane.SizeChanged += ehEditPaneSizeChanged;
			}
		}
		void ehEditPaneSizeChanged(object sender, EventArgs e) {
			HandlePostWMSize();
		}
		/// <summary>Called after the edit pane changed its size.</summary>
		protected virtual void HandlePostWMSize() {
		}
		/// <summary>Moves a pane within the edit pane (the edit pane's client coordinates).</summary>
		protected void Move(HWND window, int left, int top, int width, int height) {
			NativeMethods.MoveWindow(window, left, top, width, height, true);
		}
		/// <summary>Where the layer lies in the edit pane.</summary>
		protected abstract Rectangle GetLayerBounds();
		protected override void OnClosed() {
			if (_SizedEditPane != null)
				_SizedEditPane.SizeChanged -= ehEditPaneSizeChanged;
			_SizedEditPane = null;
			base.OnClosed();
		}
	}
}
