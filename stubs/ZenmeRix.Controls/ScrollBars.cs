// Stand-in of the framework's own scroll bars (DevExpress.ZenmeRix.Controls.XtraEditors): a plain painted control with range, value and look and feel.
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.LookAndFeel;
namespace DevExpress.ZenmeRix.Controls.XtraEditors {
	public abstract class ScrollBarBase : Control {
		int minimum, maximum = 100, value, smallChange = 1, largeChange = 10, lockUpdate;
		readonly UserLookAndFeel lookAndFeel;
		protected ScrollBarBase() {
			lookAndFeel = new UserLookAndFeel(this);
			SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer, true);
			SetStyle(ControlStyles.Selectable, false);
		}
		public abstract bool IsVertical { get; }
		public UserLookAndFeel LookAndFeel { get { return lookAndFeel; } }
		public event ScrollEventHandler Scroll;
		public event EventHandler ValueChanged;
		public int Minimum { get { return minimum; } set { minimum = value; if(maximum < value) maximum = value; Value = this.value; Changed(); } }
		public int Maximum { get { return maximum; } set { maximum = value; if(minimum > value) minimum = value; Value = this.value; Changed(); } }
		public int SmallChange { get { return smallChange; } set { smallChange = value; } }
		public int LargeChange { get { return largeChange; } set { largeChange = value; Changed(); } }
		public int Value {
			get { return value; }
			set {
				int newValue = Math.Max(minimum, Math.Min(value, Math.Max(minimum, maximum - largeChange + 1)));
				if(newValue == this.value) return;
				this.value = newValue;
				if(ValueChanged != null) ValueChanged(this, EventArgs.Empty);
				Changed();
			}
		}
		public void BeginUpdate() { lockUpdate++; }
		public void EndUpdate() { if(--lockUpdate == 0) Invalidate(); }
		void Changed() { if(lockUpdate == 0) Invalidate(); }
		protected virtual void OnScroll(ScrollEventArgs e) { if(Scroll != null) Scroll(this, e); }
		protected override void OnMouseDown(MouseEventArgs e) {
			base.OnMouseDown(e);
			int old = Value;
			Rectangle thumb = ThumbBounds;
			bool before = IsVertical ? e.Y < thumb.Top : e.X < thumb.Left;
			Value += before ? -LargeChange : LargeChange;
			OnScroll(new ScrollEventArgs(before ? ScrollEventType.LargeDecrement : ScrollEventType.LargeIncrement, old, Value, IsVertical ? ScrollOrientation.VerticalScroll : ScrollOrientation.HorizontalScroll));
		}
		Rectangle ThumbBounds {
			get {
				int range = Math.Max(1, maximum - minimum + 1), length = IsVertical ? Height : Width;
				int thumb = Math.Max(8, length * Math.Min(largeChange, range) / range), offset = (length - thumb) * (value - minimum) / Math.Max(1, range - largeChange);
				return IsVertical ? new Rectangle(0, offset, Width, thumb) : new Rectangle(offset, 0, thumb, Height);
			}
		}
		protected override void OnPaint(PaintEventArgs e) {
			using(Brush back = new SolidBrush(BackColor)) e.Graphics.FillRectangle(back, ClientRectangle);
			using(Brush fore = new SolidBrush(ForeColor.IsEmpty ? SystemColors.ControlDark : ForeColor)) e.Graphics.FillRectangle(fore, ThumbBounds);
		}
	}
	public class VScrollBar : ScrollBarBase {
		public override bool IsVertical { get { return true; } }
		protected override Size DefaultSize { get { return new Size(SystemInformation.VerticalScrollBarWidth, 80); } }
	}
	public class HScrollBar : ScrollBarBase {
		public override bool IsVertical { get { return false; } }
		protected override Size DefaultSize { get { return new Size(80, SystemInformation.HorizontalScrollBarHeight); } }
	}
	public class ScrollArgs {
		public ScrollArgs() { Maximum = 100; SmallChange = 1; LargeChange = 10; }
		public ScrollArgs(ScrollBarBase scrollBar) {
			Minimum = scrollBar.Minimum;
			Maximum = scrollBar.Maximum;
			Value = scrollBar.Value;
			SmallChange = scrollBar.SmallChange;
			LargeChange = scrollBar.LargeChange;
		}
		public int Minimum { get; set; }
		public int Maximum { get; set; }
		public int Value { get; set; }
		public int SmallChange { get; set; }
		public int LargeChange { get; set; }
		public void AssignTo(ScrollBarBase scrollBar) {
			scrollBar.BeginUpdate();
			try {
				scrollBar.Minimum = Minimum;
				scrollBar.Maximum = Maximum;
				scrollBar.SmallChange = SmallChange;
				scrollBar.LargeChange = LargeChange;
				scrollBar.Value = Value;
			} finally {
				scrollBar.EndUpdate();
			}
		}
	}
}
