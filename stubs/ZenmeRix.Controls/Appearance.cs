// Stand-in of the framework's appearance objects (DevExpress.ZenmeRix.Controls.Utils): colours, font, image and text options, measured with GDI+.
using System;
using System.Drawing;
namespace DevExpress.ZenmeRix.Controls.Utils {
	public enum DefaultBoolean { True, False, Default }
	public enum HorzAlignment { Default, Near, Center, Far }
	public enum VertAlignment { Default, Top, Center, Bottom }
	public enum WordWrap { Default, Wrap, NoWrap }
	public enum Trimming { Default, None, Character, Word, EllipsisCharacter, EllipsisWord, EllipsisPath }
	public class TextOptions {
		public HorzAlignment HAlignment { get; set; }
		public VertAlignment VAlignment { get; set; }
		public WordWrap WordWrap { get; set; }
		public Trimming Trimming { get; set; }
		public void Assign(TextOptions options) {
			HAlignment = options.HAlignment;
			VAlignment = options.VAlignment;
			WordWrap = options.WordWrap;
			Trimming = options.Trimming;
		}
		/// <summary>
		/// Trimming is ignored here, unlike the framework's text options, which carry it into the
		/// format's trimming.
		/// </summary>
		public StringFormat GetStringFormat() {
			StringFormat format = new StringFormat();
			format.Alignment = ToStringAlignment(HAlignment);
			format.LineAlignment = VAlignment == VertAlignment.Center ? StringAlignment.Center : VAlignment == VertAlignment.Bottom ? StringAlignment.Far : StringAlignment.Near;
			if(WordWrap != WordWrap.Wrap) format.FormatFlags |= StringFormatFlags.NoWrap;
			return format;
		}
		static StringAlignment ToStringAlignment(HorzAlignment alignment) {
			return alignment == HorzAlignment.Center ? StringAlignment.Center : alignment == HorzAlignment.Far ? StringAlignment.Far : StringAlignment.Near;
		}
	}
	public class AppearanceOptions {
		public bool UseFont { get; set; }
		public bool UseForeColor { get; set; }
		public bool UseBackColor { get; set; }
		public bool UseBorderColor { get; set; }
		public bool UseImage { get; set; }
		public bool UseTextOptions { get; set; }
		public void Assign(AppearanceOptions options) {
			UseFont = options.UseFont;
			UseForeColor = options.UseForeColor;
			UseBackColor = options.UseBackColor;
			UseBorderColor = options.UseBorderColor;
			UseImage = options.UseImage;
			UseTextOptions = options.UseTextOptions;
		}
	}
	public class AppearanceObject : ICloneable {
		static Font defaultFont;
		Font font;
		Color foreColor, backColor, backColor2, borderColor;
		Image image;
		readonly TextOptions textOptions = new TextOptions();
		readonly AppearanceOptions options = new AppearanceOptions();
		public AppearanceObject() { }
		public AppearanceObject(string name) { Name = name; }
		public AppearanceObject(AppearanceObject main, AppearanceObject defaultAppearance) {
			if(defaultAppearance != null) Assign(defaultAppearance);
			if(main != null) AssignUsed(main);
		}
		public event EventHandler Changed;
		public string Name { get; set; }
		public static Font DefaultFont {
			get { return defaultFont ?? (defaultFont = Control_DefaultFont()); }
			set { defaultFont = value; }
		}
		static Font Control_DefaultFont() { return System.Windows.Forms.Control.DefaultFont; }
		public Font Font {
			get { return font ?? DefaultFont; }
			set { font = value; options.UseFont = value != null; OnChanged(); }
		}
		public Color ForeColor { get { return foreColor; } set { foreColor = value; options.UseForeColor = !value.IsEmpty; OnChanged(); } }
		public Color BackColor { get { return backColor; } set { backColor = value; options.UseBackColor = !value.IsEmpty; OnChanged(); } }
		public Color BackColor2 { get { return backColor2; } set { backColor2 = value; OnChanged(); } }
		public Color BorderColor { get { return borderColor; } set { borderColor = value; options.UseBorderColor = !value.IsEmpty; OnChanged(); } }
		public Image Image { get { return image; } set { image = value; options.UseImage = value != null; OnChanged(); } }
		public ContentAlignment ImageAlign { get; set; }
		public TextOptions TextOptions { get { return textOptions; } }
		public AppearanceOptions Options { get { return options; } }
		public virtual void Assign(AppearanceObject source) {
			if(source == null) return;
			font = source.font;
			foreColor = source.foreColor;
			backColor = source.backColor;
			backColor2 = source.backColor2;
			borderColor = source.borderColor;
			image = source.image;
			textOptions.Assign(source.textOptions);
			options.Assign(source.options);
			OnChanged();
		}
		// Takes over only what the source says it uses.
		public void AssignUsed(AppearanceObject source) {
			if(source.options.UseFont) Font = source.font;
			if(source.options.UseForeColor) ForeColor = source.foreColor;
			if(source.options.UseBackColor) { BackColor = source.backColor; BackColor2 = source.backColor2; }
			if(source.options.UseBorderColor) BorderColor = source.borderColor;
			if(source.options.UseImage) Image = source.image;
			if(source.options.UseTextOptions) { textOptions.Assign(source.textOptions); options.UseTextOptions = true; }
		}
		public void Combine(AppearanceObject appearance) {
			if(appearance == null) return;
			if(!options.UseFont && appearance.options.UseFont) Font = appearance.font;
			if(!options.UseForeColor && appearance.options.UseForeColor) ForeColor = appearance.foreColor;
			if(!options.UseBackColor && appearance.options.UseBackColor) BackColor = appearance.backColor;
			if(!options.UseBorderColor && appearance.options.UseBorderColor) BorderColor = appearance.borderColor;
			if(!options.UseImage && appearance.options.UseImage) Image = appearance.image;
			if(!options.UseTextOptions && appearance.options.UseTextOptions) { textOptions.Assign(appearance.textOptions); options.UseTextOptions = true; }
		}
		public void Reset() {
			font = null;
			foreColor = backColor = backColor2 = borderColor = Color.Empty;
			image = null;
			textOptions.Assign(new TextOptions());
			options.Assign(new AppearanceOptions());
			OnChanged();
		}
		public SizeF CalcTextSize(Graphics g, string text, int width) {
			return CalcTextSize(g, text, width, GetStringFormat());
		}
		public SizeF CalcTextSize(Graphics g, string text, int width, StringFormat format) {
			if(string.IsNullOrEmpty(text)) return SizeF.Empty;
			if(g == null) {
				using(Bitmap bitmap = new Bitmap(1, 1))
				using(Graphics graphics = Graphics.FromImage(bitmap))
					return graphics.MeasureString(text, Font, width > 0 ? width : int.MaxValue, format);
			}
			return g.MeasureString(text, Font, width > 0 ? width : int.MaxValue, format);
		}
		public StringFormat GetStringFormat() { return textOptions.GetStringFormat(); }
		public Brush GetForeBrush() { return new SolidBrush(ForeColor.IsEmpty ? SystemColors.ControlText : ForeColor); }
		public Brush GetBackBrush() { return new SolidBrush(BackColor.IsEmpty ? SystemColors.Control : BackColor); }
		public void DrawString(Graphics g, string text, Rectangle bounds) {
			using(Brush brush = GetForeBrush()) using(StringFormat format = GetStringFormat())
				g.DrawString(text, Font, brush, bounds, format);
		}
		public void FillRectangle(Graphics g, Rectangle bounds) {
			using(Brush brush = GetBackBrush()) g.FillRectangle(brush, bounds);
		}
		public object Clone() {
			AppearanceObject result = new AppearanceObject(Name);
			result.Assign(this);
			return result;
		}
		protected virtual void OnChanged() {
			if(Changed != null) Changed(this, EventArgs.Empty);
		}
	}
	public static class AppearanceHelper {
		// Merges the list in order: the first appearance that uses a value wins.
		public static void Combine(AppearanceObject target, AppearanceObject[] appearances) {
			foreach(AppearanceObject appearance in appearances) target.Combine(appearance);
		}
		public static void Combine(AppearanceObject target, AppearanceObject[] appearances, AppearanceObject defaultAppearance) {
			Combine(target, appearances);
			target.Combine(defaultAppearance);
		}
	}
}
