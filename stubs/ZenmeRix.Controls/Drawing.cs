// Stand-in of the framework's drawing helpers (DevExpress.ZenmeRix.Controls.Utils.Drawing, XtraEditors.Drawing): object states,
// info arguments for headers, buttons and check boxes, and a graphics cache over GDI+.
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Drawing;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
namespace DevExpress.ZenmeRix.Controls.Utils.Drawing {
	[Flags]
	public enum ObjectState { Normal = 0, Hot = 1, Pressed = 2, Disabled = 4, Selected = 8 }
	public class GraphicsCache : IDisposable {
		public GraphicsCache(Graphics graphics) { Graphics = graphics; }
		public GraphicsCache(PaintEventArgs e) : this(e.Graphics) { }
		public Graphics Graphics { get; private set; }
		public void FillRectangle(Brush brush, Rectangle bounds) { Graphics.FillRectangle(brush, bounds); }
		public void FillRectangle(Color color, Rectangle bounds) { using(Brush brush = new SolidBrush(color)) Graphics.FillRectangle(brush, bounds); }
		public void DrawRectangle(Pen pen, Rectangle bounds) { Graphics.DrawRectangle(pen, bounds); }
		public SizeF CalcTextSize(string text, Font font, StringFormat format, int width) { return Graphics.MeasureString(text, font, width > 0 ? width : int.MaxValue, format); }
		/// <summary>
		/// Dispose does nothing in this stub and leaves the Graphics to whoever created it, while
		/// the library's GraphicsCache also frees the brushes and pens it cached.
		/// </summary>
		public void Dispose() { }
	}
	public class ObjectInfoArgs {
		ObjectState state;
		public ObjectInfoArgs() { }
		public ObjectInfoArgs(GraphicsCache cache) { Cache = cache; }
		public GraphicsCache Cache { get; set; }
		public Graphics Graphics { get { return Cache == null ? null : Cache.Graphics; } }
		public Rectangle Bounds { get; set; }
		public virtual ObjectState State { get { return state; } set { state = value; } }
	}
	public class StyleObjectInfoArgs : ObjectInfoArgs {
		AppearanceObject appearance;
		public StyleObjectInfoArgs() { }
		public StyleObjectInfoArgs(AppearanceObject appearance) { this.appearance = appearance; }
		public StyleObjectInfoArgs(GraphicsCache cache, AppearanceObject appearance) : base(cache) { this.appearance = appearance; }
		public AppearanceObject Appearance { get { return appearance ?? (appearance = new AppearanceObject()); } set { appearance = value; } }
	}
	public class GlyphElementInfoArgs : ObjectInfoArgs {
		public Image Glyph { get; set; }
	}
	public class HeaderObjectInfoArgs : StyleObjectInfoArgs {
		public string Caption { get; set; }
		public Rectangle CaptionRect { get; set; }
	}
	public class ObjectPainter {
		public virtual Rectangle CalcObjectMinBounds(ObjectInfoArgs e) { return Rectangle.Empty; }
		public virtual void DrawObject(ObjectInfoArgs e) { }
	}
	// Measures and draws a header: its caption in its appearance, with a plain border.
	public class HeaderObjectPainter : ObjectPainter {
		public override Rectangle CalcObjectMinBounds(ObjectInfoArgs e) {
			HeaderObjectInfoArgs header = (HeaderObjectInfoArgs)e;
			Size size = header.Appearance.CalcTextSize(header.Graphics, header.Caption, 0).ToSize();
			return new Rectangle(0, 0, size.Width + 4, size.Height + 4);
		}
		public override void DrawObject(ObjectInfoArgs e) {
			HeaderObjectInfoArgs header = (HeaderObjectInfoArgs)e;
			header.Appearance.FillRectangle(header.Graphics, header.Bounds);
			// The border is always drawn with SystemPens.ControlDark, with no skin or sort glyph
			// as the library's header painter would draw.
			header.Graphics.DrawRectangle(SystemPens.ControlDark, header.Bounds);
			header.Appearance.DrawString(header.Graphics, header.Caption, header.Bounds);
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Controls {
	public enum ButtonPredefines { Glyph, Close, Right, Left, Up, Down, OK, Plus, Minus, Redo, Undo, Combo, Ellipsis, Delete, DropDown, Search, Clear }
	public class EditorButton {
		public EditorButton() : this(ButtonPredefines.Ellipsis) { }
		public EditorButton(ButtonPredefines kind) { Kind = kind; Enabled = true; Visible = true; }
		public ButtonPredefines Kind { get; set; }
		public string Caption { get; set; }
		public bool Enabled { get; set; }
		public bool Visible { get; set; }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Drawing {
	public class EditorButtonObjectInfoArgs : StyleObjectInfoArgs {
		public EditorButtonObjectInfoArgs(EditorButton button, AppearanceObject appearance) : base(appearance) { Button = button; }
		public EditorButton Button { get; private set; }
	}
	public class CheckObjectInfoArgs : StyleObjectInfoArgs {
		CheckState checkState;
		public CheckObjectInfoArgs(AppearanceObject appearance) : base(appearance) { }
		public virtual CheckState CheckState { get { return checkState; } set { checkState = value; } }
		public string Caption { get; set; }
	}
}
