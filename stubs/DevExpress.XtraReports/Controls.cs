// Stand-in for the report engine's control tree: controls, bands, bindings, style priority and their rendering to bricks.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.IO;
using System.Linq;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.Shape;
using DevExpress.XtraReports.Parameters;

namespace DevExpress.XtraReports.UI {
	public enum ReportUnit { HundredthsOfAnInch, TenthsOfAMillimeter, Pixels }
	public enum LineDirection { Horizontal, Vertical, Slant, BackSlant }

	[AttributeUsage(AttributeTargets.Class)]
	public class DefaultBindablePropertyAttribute : Attribute {
		public DefaultBindablePropertyAttribute(string name) { Name = name; }
		public string Name { get; private set; }
	}

	public class StylePriority {
		public StylePriority() {
			UseFont = UseForeColor = UseBackColor = UseBorderColor = UseBorders = UseBorderWidth = UseBorderDashStyle = UseTextAlignment = true;
		}
		public bool UseFont { get; set; }
		public bool UseForeColor { get; set; }
		public bool UseBackColor { get; set; }
		public bool UseBorderColor { get; set; }
		public bool UseBorders { get; set; }
		public bool UseBorderWidth { get; set; }
		public bool UseBorderDashStyle { get; set; }
		public bool UseTextAlignment { get; set; }
	}

	public interface IXRBinding {
		string PropertyName { get; }
		object DataSource { get; }
		string DataMember { get; }
	}
	public class XRBinding : IXRBinding {
		public XRBinding(string propertyName, object dataSource, string dataMember) : this(propertyName, dataSource, dataMember, string.Empty) { }
		public XRBinding(string propertyName, object dataSource, string dataMember, string formatString) {
			PropertyName = propertyName;
			DataSource = dataSource;
			DataMember = dataMember;
			FormatString = formatString;
		}
		public string PropertyName { get; private set; }
		public object DataSource { get; private set; }
		public string DataMember { get; private set; }
		public string FormatString { get; set; }
		/// <summary>Field value for the current row; a parameter source gives its value.</summary>
		internal object GetValue(object row, object reportDataSource) {
			var parameter = DataSource as Parameter;
			if(parameter != null)
				return parameter.Value;
			object item = row;
			if(DataSource != null && DataSource != reportDataSource)
				item = ReportDataReader.GetRows(DataSource, DataMember).FirstOrDefault();
			if(item == null || string.IsNullOrEmpty(DataMember))
				return item;
			string field = DataMember.Substring(DataMember.LastIndexOf('.') + 1);
			PropertyDescriptor property = TypeDescriptor.GetProperties(item).Find(field, true);
			return property == null ? null : property.GetValue(item);
		}
		internal string Format(object value) {
			if(value == null || value == DBNull.Value)
				return string.Empty;
			return string.IsNullOrEmpty(FormatString) ? Convert.ToString(value) : string.Format(FormatString, value);
		}
	}
	public class XRBindingCollection : Collection<XRBinding> {
		public XRBinding this[string propertyName] { get { return this.FirstOrDefault(b => b.PropertyName == propertyName); } }
	}

	public class XRControlCollection : Collection<XRControl> {
		readonly XRControl owner;
		public XRControlCollection(XRControl owner) { this.owner = owner; }
		public void AddRange(XRControl[] controls) { foreach(XRControl c in controls) Add(c); }
		protected override void InsertItem(int index, XRControl item) {
			if(item.Parent != null && item.Parent != owner)
				item.Parent.Controls.Remove(item);
			item.SetParent(owner);
			base.InsertItem(index, item);
		}
		protected override void RemoveItem(int index) {
			this[index].SetParent(null);
			base.RemoveItem(index);
		}
		internal void Move(XRControl control, int index) {
			Items.Remove(control);
			Items.Insert(index, control);
		}
	}

	/// <summary>Rendering state while a document is built.</summary>
	public class RenderContext {
		public PrintingSystemBase PrintingSystem { get; set; }
		public XtraReport Report { get; set; }
		public object Row { get; set; }
		public int RowIndex { get; set; }
	}

	public class XRControl : IBrickOwner, IDisposable {
		RectangleF bounds;
		XRControl parent;
		readonly XRControlCollection controls;
		readonly XRBindingCollection dataBindings = new XRBindingCollection();
		readonly StylePriority stylePriority = new StylePriority();
		public XRControl() {
			controls = new XRControlCollection(this);
			// Each control gets fixed colors and border width here, so only Font falls back to the
			// parent (through GetEffectiveFont). In XtraReports, appearance properties such as
			// ForeColor, BackColor and borders that a control does not set are taken from its
			// parent.
			ForeColor = Color.Black;
			BackColor = Color.Transparent;
			BorderColor = Color.Black;
			BorderWidth = 1;
			TextAlignment = TextAlignment.TopLeft;
			bounds = new RectangleF(0, 0, 100, 25);
		}
		public string Name { get; set; }
		public virtual string Text { get; set; }
		public Font Font { get; set; }
		public Color ForeColor { get; set; }
		public Color BackColor { get; set; }
		public Color BorderColor { get; set; }
		public BorderSide Borders { get; set; }
		public float BorderWidth { get; set; }
		public BorderDashStyle BorderDashStyle { get; set; }
		public TextAlignment TextAlignment { get; set; }
		[Browsable(false)]
		public StylePriority StylePriority { get { return stylePriority; } }
		[Browsable(false)]
		public XRBindingCollection DataBindings { get { return dataBindings; } }
		[Browsable(false)]
		public XRControlCollection Controls { get { return controls; } }
		[Browsable(false)]
		public bool IsDisposed { get; private set; }

		public RectangleF BoundsF { get { return bounds; } set { bounds = value; } }
		public PointF LocationF { get { return bounds.Location; } set { bounds.Location = value; } }
		public SizeF SizeF { get { return bounds.Size; } set { bounds.Size = value; } }
		public float LeftF { get { return bounds.Left; } set { bounds.X = value; } }
		public float TopF { get { return bounds.Top; } set { bounds.Y = value; } }
		public float WidthF { get { return bounds.Width; } set { bounds.Width = value; } }
		public virtual float HeightF { get { return bounds.Height; } set { bounds.Height = value; } }
		public float RightF { get { return bounds.Right; } }
		public float BottomF { get { return bounds.Bottom; } }

		[Browsable(false)]
		public XRControl Parent {
			get { return parent; }
			set {
				if(parent == value)
					return;
				if(parent != null)
					parent.Controls.Remove(this);
				if(value != null)
					value.Controls.Add(this);
			}
		}
		internal void SetParent(XRControl value) { parent = value; }
		[Browsable(false)]
		public Band Band {
			get {
				for(XRControl c = this; c != null; c = c.parent)
					if(c is Band && !(c is XtraReport))
						return (Band)c;
				return null;
			}
		}
		[Browsable(false)]
		public XtraReport RootReport {
			get {
				XRControl c = this;
				while(c.parent != null)
					c = c.parent;
				return c as XtraReport;
			}
		}
		public IEnumerable<XRControl> AllControls() {
			foreach(XRControl c in controls) {
				yield return c;
				foreach(XRControl d in c.AllControls())
					yield return d;
			}
		}
		public XRControl FindControl(string name, bool ignoreCase) {
			StringComparison comparison = ignoreCase ? StringComparison.OrdinalIgnoreCase : StringComparison.Ordinal;
			return AllControls().FirstOrDefault(c => string.Equals(c.Name, name, comparison));
		}
		public void BringToFront() {
			if(parent != null)
				parent.Controls.Move(this, parent.Controls.Count - 1);
		}
		public void SendToBack() {
			if(parent != null)
				parent.Controls.Move(this, 0);
		}
		public Font GetEffectiveFont() {
			if(Font != null)
				return Font;
			return parent != null ? parent.GetEffectiveFont() : new Font("Times New Roman", 9.75f);
		}
		public void Dispose() {
			if(IsDisposed)
				return;
			foreach(XRControl c in controls.ToArray())
				c.Dispose();
			Parent = null;
			IsDisposed = true;
			Dispose(true);
		}
		protected virtual void Dispose(bool disposing) { }

		/// <summary>Adds this control's bricks, offset by the band's place on the page.</summary>
		public virtual void Render(Page page, PointF offset, RenderContext context) {
			var brick = CreateBrick(offset, context);
			if(brick != null)
				page.Bricks.Add(brick);
			var own = new PointF(offset.X + bounds.X, offset.Y + bounds.Y);
			foreach(XRControl c in controls)
				c.Render(page, own, context);
		}
		protected virtual string BrickKind { get { return null; } }
		protected virtual Brick CreateBrick(PointF offset, RenderContext context) {
			if(BrickKind == null)
				return null;
			Font font = GetEffectiveFont();
			return new Brick {
				Kind = BrickKind,
				Name = Name,
				Rect = new RectangleF(offset.X + bounds.X, offset.Y + bounds.Y, bounds.Width, bounds.Height),
				Text = GetBrickText(context),
				ForeColor = ForeColor,
				BackColor = BackColor,
				FontName = font.FontFamily.Name,
				FontSize = font.Size,
				Borders = Borders,
				BorderWidth = BorderWidth,
				TextAlignment = TextAlignment
			};
		}
		protected virtual string GetBrickText(RenderContext context) { return null; }
		protected object GetBoundValue(string propertyName, RenderContext context) {
			XRBinding binding = dataBindings[propertyName];
			if(binding == null)
				return null;
			return binding.GetValue(context.Row, context.Report.DataSource);
		}
		protected string GetBoundText(RenderContext context) {
			XRBinding binding = dataBindings["Text"];
			return binding == null ? Text : binding.Format(binding.GetValue(context.Row, context.Report.DataSource));
		}
	}

	[DefaultBindableProperty("Text")]
	public class XRLabel : XRControl {
		protected override string BrickKind { get { return "Label"; } }
		protected override string GetBrickText(RenderContext context) { return GetBoundText(context) ?? string.Empty; }
	}
	[DefaultBindableProperty("CheckState")]
	public class XRCheckBox : XRControl {
		public bool Checked { get; set; }
		protected override string BrickKind { get { return "CheckBox"; } }
		protected override string GetBrickText(RenderContext context) {
			object value = GetBoundValue("CheckState", context);
			bool isChecked = value == null || value == DBNull.Value ? Checked : Convert.ToBoolean(value);
			return (isChecked ? "[x] " : "[ ] ") + (Text ?? string.Empty);
		}
	}
	[DefaultBindableProperty("Image")]
	public class XRPictureBox : XRControl {
		public Image Image { get; set; }
		public string ImageUrl { get; set; }
		protected override string BrickKind { get { return "Image"; } }
		protected override Brick CreateBrick(PointF offset, RenderContext context) {
			Brick brick = base.CreateBrick(offset, context);
			object value = GetBoundValue("Image", context);
			if(value is byte[])
				brick.Image = (byte[])value;
			else if(Image != null) {
				using(var stream = new MemoryStream()) {
					Image.Save(stream, System.Drawing.Imaging.ImageFormat.Png);
					brick.Image = stream.ToArray();
				}
			} else if(!string.IsNullOrEmpty(ImageUrl)) {
				string path = context.PrintingSystem.GetService<UrlResolver>().ResolveUrl(ImageUrl);
				if(File.Exists(path))
					brick.Image = File.ReadAllBytes(path);
			}
			return brick;
		}
	}
	public class XRLine : XRControl {
		public XRLine() { LineWidth = 1; }
		public LineDirection LineDirection { get; set; }
		public DashStyle LineStyle { get; set; }
		public int LineWidth { get; set; }
		protected override string BrickKind { get { return "Line"; } }
	}
	public class XRShape : XRControl {
		public XRShape() { Shape = new ShapeEllipse(); FillColor = Color.Transparent; LineWidth = 1; }
		public ShapeBase Shape { get; set; }
		public Color FillColor { get; set; }
		public int Angle { get; set; }
		public bool Stretch { get; set; }
		public int LineWidth { get; set; }
		protected override string BrickKind { get { return "Shape"; } }
	}
	public class XRTable : XRControl {
		public XRControlCollection Rows { get { return Controls; } }
		public override void Render(Page page, PointF offset, RenderContext context) {
			float y = 0;
			foreach(XRTableRow row in Rows.OfType<XRTableRow>()) {
				row.BoundsF = new RectangleF(0, y, WidthF, row.HeightF);
				y += row.HeightF;
			}
			base.Render(page, offset, context);
		}
	}
	public class XRTableRow : XRControl {
		public XRTableRow() { HeightF = 25; }
		public XRControlCollection Cells { get { return Controls; } }
		public override void Render(Page page, PointF offset, RenderContext context) {
			float x = 0;
			foreach(XRControl cell in Cells) {
				cell.BoundsF = new RectangleF(x, 0, cell.WidthF, HeightF);
				x += cell.WidthF;
			}
			base.Render(page, offset, context);
		}
	}
	public class XRTableCell : XRLabel {
	}

	public abstract class Band : XRControl {
		protected Band() { HeightF = 100; }
		public override void Render(Page page, PointF offset, RenderContext context) {
			foreach(XRControl c in Controls)
				c.Render(page, offset, context);
		}
	}
	public class DetailBand : Band { }
	public class ReportHeaderBand : Band { }
	public class ReportFooterBand : Band { }
	public class PageHeaderBand : Band { }
	public class PageFooterBand : Band { }
}

namespace DevExpress.XtraPrinting.Shape {
	public abstract class ShapeBase {
		public string ShapeName { get { return GetType().Name.Substring("Shape".Length); } }
	}
	public abstract class FilletShapeBase : ShapeBase { public int Fillet { get; set; } }
	public class ShapeArrow : FilletShapeBase { }
	public class ShapeBrace : ShapeBase { }
	public class ShapeBracket : ShapeBase { }
	public class ShapeCross : FilletShapeBase { }
	public class ShapeEllipse : ShapeBase { }
	public class ShapeLine : ShapeBase { }
	public class ShapePolygon : FilletShapeBase { public ShapePolygon() { NumberOfSides = 3; } public int NumberOfSides { get; set; } }
	public class ShapeRectangle : FilletShapeBase { }
	public class ShapeStar : FilletShapeBase { public ShapeStar() { StarPointCount = 5; } public int StarPointCount { get; set; } }
}

namespace DevExpress.XtraReports.Design {
	using DevExpress.XtraReports.UI;
	public static class ControlBoundsSetter {
		public static void SetBounds(XRControl control, RectangleF bounds, object host) { control.BoundsF = bounds; }
	}
	public static class ControlDisposer {
		/// <summary>Takes the control out of its parent and disposes it with its children.</summary>
		public static void ProcessControl(XRControl control) { control.Dispose(); }
	}
}
