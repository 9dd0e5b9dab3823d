// Stand-in of the framework's editors (DevExpress.ZenmeRix.Controls.XtraEditors.*): repository items, editors on WinForms
// controls, the editor registry, view infos, painters and the popup hook.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
using DevExpress.ZenmeRix.Controls.XtraEditors.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraEditors.Registrator;
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Repository {
	public class RepositoryItem : Component, ICloneable {
		bool readOnly, enabled = true;
		readonly AppearanceObject appearance = new AppearanceObject();
		public event EventHandler PropertiesChanged;
		public virtual string EditorTypeName { get { return "BaseEdit"; } }
		public virtual bool ReadOnly { get { return readOnly; } set { readOnly = value; OnPropertiesChanged(); } }
		public virtual bool Enabled { get { return enabled; } set { enabled = value; OnPropertiesChanged(); } }
		public virtual bool Editable { get { return !ReadOnly && Enabled; } }
		public AppearanceObject Appearance { get { return appearance; } }
		public virtual void Assign(RepositoryItem item) {
			readOnly = item.readOnly;
			enabled = item.enabled;
			appearance.Assign(item.appearance);
		}
		public virtual object Clone() {
			RepositoryItem result = (RepositoryItem)Activator.CreateInstance(GetType());
			result.Assign(this);
			return result;
		}
		public virtual BaseEditViewInfo CreateViewInfo() {
			EditorClassInfo info = Registrator.EditorRegistrationInfo.Default.Editors[EditorTypeName];
			if(info != null && info.ViewInfoType != null) return (BaseEditViewInfo)Activator.CreateInstance(info.ViewInfoType, this);
			return new BaseEditViewInfo(this);
		}
		public virtual BaseEdit CreateEditor() {
			EditorClassInfo info = Registrator.EditorRegistrationInfo.Default.Editors[EditorTypeName];
			BaseEdit edit = info != null ? (BaseEdit)Activator.CreateInstance(info.EditorType) : new TextEdit();
			edit.Properties.Assign(this);
			return edit;
		}
		protected internal virtual void OnPropertiesChanged() {
			if(PropertiesChanged != null) PropertiesChanged(this, EventArgs.Empty);
		}
	}
	public class RepositoryItemTextEdit : RepositoryItem {
		public override string EditorTypeName { get { return "TextEdit"; } }
	}
	public class RepositoryItemButtonEdit : RepositoryItemTextEdit {
		protected TextEditStyles fTextEditStyle = TextEditStyles.Standard;
		public override string EditorTypeName { get { return "ButtonEdit"; } }
		public virtual TextEditStyles TextEditStyle {
			get { return fTextEditStyle; }
			set {
				if(fTextEditStyle == value) return;
				fTextEditStyle = value;
				OnTextEditStyleChanged();
				OnPropertiesChanged();
			}
		}
		protected virtual void OnTextEditStyleChanged() { }
		public override void Assign(RepositoryItem item) {
			base.Assign(item);
			RepositoryItemButtonEdit source = item as RepositoryItemButtonEdit;
			if(source != null) fTextEditStyle = source.fTextEditStyle;
		}
	}
	public class RepositoryItemPopupBase : RepositoryItemButtonEdit {
		public override string EditorTypeName { get { return "PopupBaseEdit"; } }
		public bool ShowPopupCloseButton { get; set; }
		public override void Assign(RepositoryItem item) {
			base.Assign(item);
			RepositoryItemPopupBase source = item as RepositoryItemPopupBase;
			if(source != null) ShowPopupCloseButton = source.ShowPopupCloseButton;
		}
	}
	public class RepositoryItemPopupContainerEdit : RepositoryItemPopupBase {
		public RepositoryItemPopupContainerEdit() { ShowPopupCloseButton = true; }
		public override string EditorTypeName { get { return "PopupContainerEdit"; } }
	}
	public class RepositoryItemComboBox : RepositoryItemPopupBase {
		readonly List<object> items = new List<object>();
		public override string EditorTypeName { get { return "ComboBoxEdit"; } }
		public List<object> Items { get { return items; } }
		public override void Assign(RepositoryItem item) {
			base.Assign(item);
			RepositoryItemComboBox source = item as RepositoryItemComboBox;
			if(source != null && source != this) { items.Clear(); items.AddRange(source.items); }
		}
	}
	public class RepositoryItemImageComboBox : RepositoryItemComboBox {
		public override string EditorTypeName { get { return "ImageComboBoxEdit"; } }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Controls {
	public enum TextEditStyles { Standard, DisableTextEditor, HideTextEditor }
	public enum PopupCloseMode { Normal, Cancel, Immediate, CloseUpKey, ButtonClick }
	public delegate void ClosedEventHandler(object sender, ClosedEventArgs e);
	public class ClosedEventArgs : EventArgs {
		public ClosedEventArgs(PopupCloseMode closeMode) { CloseMode = closeMode; }
		public PopupCloseMode CloseMode { get; private set; }
	}
	// Watches the application's messages while popups are open and closes them on clicks outside.
	public class HookPopup {
		readonly Utils.Win.IPopupControl popup;
		public HookPopup(Utils.Win.IPopupControl popup) { this.popup = popup; }
		public Utils.Win.IPopupControl Popup { get { return popup; } }
		public Utils.Win.IPopupControlEx PopupEx { get { return popup as Utils.Win.IPopupControlEx; } }
		public bool PreFilterMessage(ref Message m) { return PreFilterMessageCore(m.Msg, m.HWnd, m.WParam); }
		/// <summary>
		/// Always returns false in this stub, so no message is consumed and no popup is closed,
		/// while the library's hook closes popups on clicks outside them.
		/// </summary>
		protected virtual bool PreFilterMessageCore(int Msg, IntPtr HWnd, IntPtr WParam) { return false; }
		protected Control GetControl(IntPtr hWnd) { return Control.FromHandle(hWnd); }
		protected void ClosePopups() { popup.ClosePopup(); }
	}
	public class HookPopupController : IMessageFilter {
		readonly List<HookPopup> popups = new List<HookPopup>();
		protected List<HookPopup> Popups { get { return popups; } }
		public int PopupCount { get { return popups.Count; } }
		public virtual void PopupShowing(Utils.Win.IPopupControl popup) { popups.Add(new HookPopup(popup)); }
		public bool PreFilterMessage(ref Message m) {
			foreach(HookPopup hook in popups.ToArray())
				if(hook.PreFilterMessage(ref m)) return true;
			return false;
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.Utils.Win {
	public interface IPopupControl {
		Control PopupWindow { get; }
		bool AllowMouseClick(Control control, Point mousePosition);
		void ClosePopup();
	}
	public interface IPopupControlEx : IPopupControl {
		void WindowHidden(Control control);
		void CheckClosePopup(Control control);
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraEditors {
	public enum EditImageIndexes { TextEdit, ButtonEdit, PopupContainerEdit, ComboBoxEdit, ImageComboBoxEdit }
	public class BaseEdit : Control {
		RepositoryItem properties;
		object editValue;
		public BaseEdit() { properties = CreateRepositoryItem(); }
		public virtual string EditorTypeName { get { return "BaseEdit"; } }
		public RepositoryItem Properties { get { return properties; } }
		protected virtual RepositoryItem CreateRepositoryItem() {
			EditorClassInfo info = Registrator.EditorRegistrationInfo.Default.Editors[EditorTypeName];
			return info != null ? (RepositoryItem)Activator.CreateInstance(info.PropertiesType) : new RepositoryItem();
		}
		public event EventHandler EditValueChanged;
		public virtual object EditValue {
			get { return editValue; }
			set {
				if(Equals(editValue, value)) return;
				editValue = value;
				// The text is a plain Convert.ToString of the value, with no display format from
				// the repository item applied as the library would apply it.
				Text = Convert.ToString(value);
				if(EditValueChanged != null) EditValueChanged(this, EventArgs.Empty);
			}
		}
		// Takes a keyboard message its container got, as if it had been sent here.
		public virtual void SendKey(Message m) { m.HWnd = Handle; WndProc(ref m); }
	}
	// A text box the user types into; the typed text becomes the edit value.
	public class TextEdit : BaseEdit {
		class Box : TextBox { public void SendKey(Message m) { m.HWnd = Handle; WndProc(ref m); } }
		readonly Box box = new Box { Dock = DockStyle.Fill, BorderStyle = BorderStyle.None };
		public TextEdit() {
			Controls.Add(box);
			box.TextChanged += (s, e) => { if(box.Text != Text) EditValue = box.Text; };
		}
		public override string EditorTypeName { get { return "TextEdit"; } }
		public override void SendKey(Message m) { box.SendKey(m); }
		protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); box.Focus(); }
		protected override void OnTextChanged(EventArgs e) {
			box.Text = Text;
			base.OnTextChanged(e);
		}
	}
	public class ButtonEdit : TextEdit {
		public override string EditorTypeName { get { return "ButtonEdit"; } }
	}
	public class PopupBaseEdit : ButtonEdit {
		bool popupOpen;
		public override string EditorTypeName { get { return "PopupBaseEdit"; } }
		public event EventHandler Popup;
		public event ClosedEventHandler Closed;
		public bool IsPopupOpen { get { return popupOpen; } }
		/// <summary>
		/// This only sets the flag and raises Popup, and no popup window is created or shown,
		/// unlike the library's ShowPopup.
		/// </summary>
		public virtual void ShowPopup() {
			if(popupOpen) return;
			popupOpen = true;
			if(Popup != null) Popup(this, EventArgs.Empty);
		}
		public virtual void ClosePopup() { ClosePopup(PopupCloseMode.Normal); }
		protected void ClosePopup(PopupCloseMode mode) {
			if(!popupOpen) return;
			popupOpen = false;
			if(Closed != null) Closed(this, new ClosedEventArgs(mode));
		}
	}
	public class ComboBoxEdit : PopupBaseEdit {
		public override string EditorTypeName { get { return "ComboBoxEdit"; } }
	}
	public class ImageComboBoxEdit : ComboBoxEdit {
		public override string EditorTypeName { get { return "ImageComboBoxEdit"; } }
	}
	public class PopupContainerEdit : PopupBaseEdit {
		public override string EditorTypeName { get { return "PopupContainerEdit"; } }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Registrator {
	public class EditorClassInfo {
		public EditorClassInfo(string name, Type editorType, Type propertiesType, Type viewInfoType, Drawing.BaseEditPainter painter, bool designTimeVisible)
			: this(name, editorType, propertiesType, viewInfoType, painter, designTimeVisible, EditImageIndexes.TextEdit, null) { }
		public EditorClassInfo(string name, Type editorType, Type propertiesType, Type viewInfoType, Drawing.BaseEditPainter painter, bool designTimeVisible, EditImageIndexes imageIndex, Type accessibleType) {
			Name = name;
			EditorType = editorType;
			PropertiesType = propertiesType;
			ViewInfoType = viewInfoType;
			Painter = painter;
			DesignTimeVisible = designTimeVisible;
			ImageIndex = imageIndex;
			AccessibleType = accessibleType;
		}
		public string Name { get; private set; }
		public Type EditorType { get; private set; }
		public Type PropertiesType { get; private set; }
		public Type ViewInfoType { get; private set; }
		public Drawing.BaseEditPainter Painter { get; private set; }
		public bool DesignTimeVisible { get; private set; }
		public EditImageIndexes ImageIndex { get; private set; }
		public Type AccessibleType { get; private set; }
		public RepositoryItem CreateRepositoryItem() { return (RepositoryItem)Activator.CreateInstance(PropertiesType); }
	}
	public class EditorClassInfoCollection : CollectionBase {
		public EditorClassInfo this[string name] {
			get {
				foreach(EditorClassInfo info in List) if(info.Name == name) return info;
				return null;
			}
		}
		public bool Contains(string name) { return this[name] != null; }
		public void Add(EditorClassInfo info) { List.Add(info); }
	}
	public class EditorRegistrationInfo {
		static readonly EditorRegistrationInfo defaultInfo = new EditorRegistrationInfo();
		readonly EditorClassInfoCollection editors = new EditorClassInfoCollection();
		EditorRegistrationInfo() {
			editors.Add(new EditorClassInfo("TextEdit", typeof(TextEdit), typeof(RepositoryItemTextEdit), typeof(TextEditViewInfo), new Drawing.TextEditPainter(), true));
			editors.Add(new EditorClassInfo("ButtonEdit", typeof(ButtonEdit), typeof(RepositoryItemButtonEdit), typeof(ButtonEditViewInfo), new Drawing.ButtonEditPainter(), true));
			editors.Add(new EditorClassInfo("PopupBaseEdit", typeof(PopupBaseEdit), typeof(RepositoryItemPopupBase), typeof(ButtonEditViewInfo), new Drawing.ButtonEditPainter(), false));
			editors.Add(new EditorClassInfo("ComboBoxEdit", typeof(ComboBoxEdit), typeof(RepositoryItemComboBox), typeof(ButtonEditViewInfo), new Drawing.ButtonEditPainter(), true));
			editors.Add(new EditorClassInfo("ImageComboBoxEdit", typeof(ImageComboBoxEdit), typeof(RepositoryItemImageComboBox), typeof(ImageComboBoxEditViewInfo), new Drawing.ButtonEditPainter(), true));
			editors.Add(new EditorClassInfo("PopupContainerEdit", typeof(PopupContainerEdit), typeof(RepositoryItemPopupContainerEdit), typeof(PopupContainerEditViewInfo), new Drawing.ButtonEditPainter(), true));
		}
		public static EditorRegistrationInfo Default { get { return defaultInfo; } }
		public EditorClassInfoCollection Editors { get { return editors; } }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraEditors.ViewInfo {
	public class BaseEditViewInfo {
		public BaseEditViewInfo(RepositoryItem item) { Item = item; }
		public RepositoryItem Item { get; private set; }
		public Rectangle Bounds { get; set; }
		public object EditValue { get; set; }
		public virtual bool IsSupportIncrementalSearch { get { return false; } }
	}
	public class TextEditViewInfo : BaseEditViewInfo {
		public TextEditViewInfo(RepositoryItem item) : base(item) { }
		public override bool IsSupportIncrementalSearch { get { return true; } }
	}
	public class ButtonEditViewInfo : TextEditViewInfo {
		public ButtonEditViewInfo(RepositoryItem item) : base(item) { }
	}
	public class ImageComboBoxEditViewInfo : ButtonEditViewInfo {
		public ImageComboBoxEditViewInfo(RepositoryItem item) : base(item) { }
	}
	public class PopupContainerEditViewInfo : ButtonEditViewInfo {
		public PopupContainerEditViewInfo(RepositoryItem item) : base(item) { }
		public override bool IsSupportIncrementalSearch { get { return false; } }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Drawing {
	public class BaseEditPainter {
		/// <summary>
		/// Draws the text in SystemColors.ControlText whatever the item's appearance fore color is,
		/// and draws no background or border, which the library's painters do.
		/// </summary>
		public virtual void Draw(Graphics g, BaseEditViewInfo viewInfo) {
			using(Brush brush = new SolidBrush(SystemColors.ControlText))
				g.DrawString(Convert.ToString(viewInfo.EditValue), viewInfo.Item.Appearance.Font, brush, viewInfo.Bounds);
		}
	}
	public class TextEditPainter : BaseEditPainter { }
	/// <summary>
	/// Draws no buttons in this stub and only inherits the plain text drawing, unlike the library's
	/// button painter.
	/// </summary>
	public class ButtonEditPainter : TextEditPainter { }
}
namespace DevExpress.ZenmeRix.Controls.Accessibility {
	public class BaseAccessible {
		public virtual AccessibleRole Role { get { return AccessibleRole.Client; } }
	}
	public class PopupEditAccessible : BaseAccessible {
		public PopupEditAccessible(RepositoryItem item) { }
		public override AccessibleRole Role { get { return AccessibleRole.ComboBox; } }
	}
}
namespace DevExpress.ZenmeRix.Controls.Utils.CodedUISupport {
	public enum DXControlsSupported { DXUnknown = 0, ControlFamilyVGRID = 0x700, ControlFamilyTreeList = 0x800 }
	public static class CodedUIUtils {
		// The registered window message a Coded UI test sends to ask a control what it is.
		public static readonly int IdentifyControlMessage = 0x8000 + 0x0D58;
		public static bool IsIdentifyControlMessage(ref Message message, object sender) {
			return message.Msg == IdentifyControlMessage && sender is Control;
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraEditors {
	public enum LabelAutoSizeMode { Default, None, Horizontal, Vertical }
	// Where the label's text is drawn: after the image, as wide as the text measures.
	public class LabelControlViewInfo {
		readonly LabelControl owner;
		public LabelControlViewInfo(LabelControl owner) { this.owner = owner; }
		public Rectangle TextRect {
			get {
				int left = owner.Appearance.Image != null && owner.ImageAlignToText != ImageAlignToText.None ? owner.Appearance.Image.Width + 2 : 0;
				Size size = TextRenderer.MeasureText(owner.Text ?? string.Empty, owner.Appearance.Font);
				return new Rectangle(left, 0, Math.Min(size.Width, Math.Max(0, owner.Width - left)), Math.Min(size.Height, owner.Height));
			}
		}
	}
	public enum ImageAlignToText { None, LeftTop, LeftCenter, LeftBottom, RightTop, RightCenter, RightBottom, TopLeft, TopCenter, TopRight, BottomLeft, BottomCenter, BottomRight }
	// A label drawn from its appearance: the image beside the text as ImageAlignToText says.
	public class LabelControl : Control {
		readonly AppearanceObject appearance = new AppearanceObject();
		public LabelControl() {
			SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer, true);
			appearance.Changed += (s, e) => Invalidate();
		}
		public AppearanceObject Appearance { get { return appearance; } }
		public ImageAlignToText ImageAlignToText { get; set; }
		/// <summary>
		/// The mode is only stored, and the label never resizes itself to its text here, whereas
		/// the library's label sizes itself by this mode.
		/// </summary>
		public LabelAutoSizeMode AutoSizeMode { get; set; }
		public LabelControlViewInfo ViewInfo { get { return new LabelControlViewInfo(this); } }
		protected override Size DefaultSize { get { return new Size(75, 14); } }
		// The y of the text's baseline inside the label.
		public int GetTextBaselineY() {
			Font font = appearance.Font;
			float lineHeight = font.GetHeight();
			int top = Math.Max(0, (Height - (int)Math.Ceiling(lineHeight)) / 2);
			return top + (int)Math.Round(lineHeight * font.FontFamily.GetCellAscent(font.Style) / font.FontFamily.GetLineSpacing(font.Style));
		}
		protected override void OnPaint(PaintEventArgs e) {
			Rectangle text = ClientRectangle;
			// Every alignment other than None puts the image at the top left with the text after
			// it, while the library places the image on the side and edge that ImageAlignToText
			// names.
			if(appearance.Image != null && ImageAlignToText != ImageAlignToText.None) {
				e.Graphics.DrawImage(appearance.Image, 0, 0, appearance.Image.Width, appearance.Image.Height);
				text = new Rectangle(appearance.Image.Width + 2, 0, Width - appearance.Image.Width - 2, Height);
			}
			appearance.DrawString(e.Graphics, Text, text);
		}
	}
}
