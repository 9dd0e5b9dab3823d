/*
 * Supplies a vertical and a horizontal scroll bar for the grid, plus ScrollInfo, which creates
 * both, registers them with one style controller, and positions and shows them. The style
 * controller reaches each bar through OnScrollStyleChanged to copy its colors. The bars start
 * hidden with no anchor, so ScrollInfo lays them out itself from the client rectangle. Each bar's
 * length depends on whether the other is visible, so visibility should be set before
 * UpdateScrollerLocation runs.
 */
using System;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using System.Drawing;
using System.Windows.Forms;
using System.ComponentModel;

namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid {
	[
	ToolboxItem(false)]
	public class VGridVertScrollBar : DevExpress.ZenmeRix.Controls.XtraEditors.VScrollBar, IScrollStyleChangeListener {
		internal VGridVertScrollBar() {
			this.BackColor = SystemColors.ScrollBar;
		}
		protected override void SetBoundsCore(int x, int y, int width, int height, BoundsSpecified specified) {
			// Calls passing None or All are dropped, so only partial bound updates reach the base,
			// such as those from setting Location or Size.
			if(specified == BoundsSpecified.None || specified == BoundsSpecified.All) return;
			base.SetBoundsCore(x, y, width, height, specified);
		}
		protected override void OnMouseEnter(EventArgs e) {
			// The arrow cursor is set on every entry, whatever cursor was in effect before.
			Cursor = Cursors.Arrow;
			base.OnMouseEnter(e);
		}
		void IScrollStyleChangeListener.OnScrollStyleChanged(VGridScrollStylesController styleController) {
			// Both color changes sit inside one update block, and the finally ensures EndUpdate
			// runs even if a setter throws.
			BeginUpdate();
			try {
				this.ForeColor = styleController.ForeColor;
				this.BackColor = styleController.BackColor;
			}
			finally {
				EndUpdate();
			}
		}
	}
	[
	ToolboxItem(false)]
	public class VGridHorzScrollBar : DevExpress.ZenmeRix.Controls.XtraEditors.HScrollBar, IScrollStyleChangeListener {
		internal VGridHorzScrollBar() {
			this.BackColor = SystemColors.ScrollBar;
		}
		protected override void SetBoundsCore(int x, int y, int width, int height, BoundsSpecified specified) {
			if(specified == BoundsSpecified.None || specified == BoundsSpecified.All) return;
			base.SetBoundsCore(x, y, width, height, specified);
		}
		protected override void OnMouseEnter(EventArgs e) {
			Cursor = Cursors.Arrow;
			base.OnMouseEnter(e);
		}
		void IScrollStyleChangeListener.OnScrollStyleChanged(VGridScrollStylesController styleController) {
			// Same color copy as the vertical bar, inside one update block.
			BeginUpdate();
			try {
				this.ForeColor = styleController.ForeColor;
				this.BackColor = styleController.BackColor;
			}
			finally {
				EndUpdate();
			}
		}
	}
	
	public class ScrollInfo {
		public readonly VGridHorzScrollBar HScroll;
		public readonly VGridVertScrollBar VScroll;
		public readonly VGridScrollStylesController scrollStyleController;
		bool hScrollVisible, vScrollVisible;
		/// <summary>
		/// The system vertical bar width is used as the thickness of both bars.
		/// </summary>
		public int ScrollSize { get { return SystemInformation.VerticalScrollBarWidth; } }
		public ScrollInfo() {
			scrollStyleController = new VGridScrollStylesController();
			HScroll = new VGridHorzScrollBar();
			VScroll = new VGridVertScrollBar();
			scrollStyleController.AddListener(HScroll);
			scrollStyleController.AddListener(VScroll);
			HScroll.Visible = false;
			HScroll.Anchor = AnchorStyles.None;
			VScroll.Visible = false;
			VScroll.Anchor = AnchorStyles.None;
			hScrollVisible = vScrollVisible = false;
		}
		protected internal void CreateHandles() {
			// Reading Handle forces the window handle to be created; the local is discarded.
			if(!VScroll.IsHandleCreated) { IntPtr f = VScroll.Handle;}
			if(!HScroll.IsHandleCreated) { IntPtr f = HScroll.Handle;}
		}
		public void UpdateScrollerLocation(Rectangle clientRect) {
			// A bar is laid out here only while it has no anchor. Example: clientRect
			// (0,0,200,100), ScrollSize 17, vertical bar visible gives HScroll at (0,83) sized
			// 183x17.
			if(HScroll.Anchor == AnchorStyles.None) {
				HScroll.Location = new Point(clientRect.X, clientRect.Bottom - ScrollSize);
				HScroll.Size = new Size(clientRect.Width - (VScrollVisible ? ScrollSize : 0), ScrollSize);
			}
			if(VScroll.Anchor == AnchorStyles.None) {
				VScroll.Location = new Point(clientRect.Right - ScrollSize, clientRect.Y);
				VScroll.Size = new Size(ScrollSize, clientRect.Height - (HScrollVisible ? ScrollSize : 0));
			}
		}
		public bool HScrollVisible { 
			get { return this.hScrollVisible; }
			// The flag is stored even when the bar's Visible already matches, and layout reads
			// these flags.
			set { this.hScrollVisible = value; UpdateScrollBarVisibility(HScroll, value); }
		}
		public bool VScrollVisible { 
			get { return this.vScrollVisible; }
			set { this.vScrollVisible = value; UpdateScrollBarVisibility(VScroll, value); }
		}
		/// <summary>
		/// The getter builds a new ScrollArgs from the bar on each call; the setter applies values
		/// through AssignTo.
		/// </summary>
		public ScrollArgs HScrollArgs { get { return new ScrollArgs(HScroll); } set { value.AssignTo(HScroll); } }
		public ScrollArgs VScrollArgs { get { return new ScrollArgs(VScroll); } set { value.AssignTo(VScroll); } }
		void UpdateScrollBarVisibility(ScrollBarBase scrollBar, bool visible) {
			if(scrollBar.Visible == visible) return;
			scrollBar.Visible = visible;
		}
		protected internal void UpdateStyle(DevExpress.ZenmeRix.Controls.LookAndFeel.UserLookAndFeel lookAndFeel) {
			// Both bars take the given look and feel as their parent.
			HScroll.LookAndFeel.ParentLookAndFeel = lookAndFeel;
			VScroll.LookAndFeel.ParentLookAndFeel = lookAndFeel;
		}
	}
}
