// Stand-in of the framework's small contracts and attributes (tooltips, gestures, printing, customization tree, designer
// resources) and of namespaces the parts import without using a type from them.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
namespace DevExpress.ZenmeRix.Controls.Utils {
	// Shows one hint at a time; the hint's text is kept for whoever draws it.
	public enum ToolTipType { Default, Standard }
	public class ToolTipController : Component {
		static readonly ToolTipController defaultController = new ToolTipController();
		public static ToolTipController DefaultController { get { return defaultController; } }
		public ToolTipType ToolTipType { get; set; }
		public string ActiveText { get; private set; }
		public string ActiveTitle { get; private set; }
		public bool IsHintShown { get; private set; }
		public event EventHandler HintChanged;
		/// <summary>
		/// Only records the hint and raises HintChanged; the framework's controller opens a tooltip
		/// window, which nothing here does.
		/// </summary>
		public void ShowHint(string text, string title) {
			ActiveText = text;
			ActiveTitle = title;
			IsHintShown = true;
			if(HintChanged != null) HintChanged(this, EventArgs.Empty);
		}
		public void ShowHint(string text) { ShowHint(text, null); }
		public void HideHint() {
			if(!IsHintShown) return;
			IsHintShown = false;
			ActiveText = ActiveTitle = null;
			if(HintChanged != null) HintChanged(this, EventArgs.Empty);
		}
	}
	public interface ICustomizationTreeItem {
		string Caption { get; }
	}
	public interface IEnumerableTreeNode<T> {
		IEnumerable<T> Children { get; }
	}
	[AttributeUsage(AttributeTargets.All)]
	public class ResourceFinderAttribute : Attribute {
		public ResourceFinderAttribute(Type resourceFinder, string resourceFileName) { ResourceFinder = resourceFinder; ResourceFileName = resourceFileName; }
		public Type ResourceFinder { get; private set; }
		public string ResourceFileName { get; private set; }
	}
}
namespace DevExpress.ZenmeRix.Controls.Utils.Design {
	public class EnumTypeConverter : EnumConverter {
		public EnumTypeConverter(Type type) : base(type) { }
	}
}
namespace DevExpress.ZenmeRix.Controls.Utils.Drawing {
	public class ViewInfoPaintArgs {
		public ViewInfoPaintArgs(GraphicsCache cache) { Cache = cache; }
		public GraphicsCache Cache { get; private set; }
		public Graphics Graphics { get { return Cache.Graphics; } }
	}
}
namespace DevExpress.ZenmeRix.Controls.Utils.Gesture {
	public interface IGestureClient { }
	// Turns touch gestures into scrolling; without a touch device no message is a gesture.
	public class GestureHelper {
		public GestureHelper(IGestureClient owner) { Owner = owner; }
		public IGestureClient Owner { get; private set; }
		/// <summary>
		/// Always false here, so no message counts as handled; the framework's helper handles the
		/// touch gesture messages it receives.
		/// </summary>
		public bool WndProc(ref Message m) { return false; }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraPrinting {
	public interface IBasePrintable { }
	public interface IPrintable : IBasePrintable { }
	public interface IVisualBrick {
		string Text { get; set; }
		RectangleF Rect { get; set; }
	}
	public struct ExportAppearanceObject {
		public Color BackColor;
		public Color ForeColor;
		public Font Font;
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraEditors {
	public class RetrieveChildElementsEventArgs : EventArgs {
		public RetrieveChildElementsEventArgs(object element) { Element = element; Children = new List<object>(); }
		public object Element { get; private set; }
		public List<object> Children { get; private set; }
	}
}
namespace DevExpress.ZenmeRix.Controls.Data.Extensions { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Data.Helpers { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Localization { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.LookAndFeel.Design { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.PivotGrid { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.PivotGrid.Data { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.PivotGrid.ServerMode { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Printing { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Utils.DataAccess { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Calc { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Designer.Utils { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraEditors.FilterEditor { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Mask { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Repository.EditorPainters { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Utils.Commands {
	public interface ICommandAwareControl<TCommandId> where TCommandId : struct { }
}
namespace DevExpress.ZenmeRix.Controls.XtraTab { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraTab.ViewInfo { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Sparkline { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Native { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Utils.Serializing {
	/// <summary>
	/// Empty here, whereas the framework's interface of this name declares the serializer's start
	/// and end callbacks, so an implementer here need not define them.
	/// </summary>
	public interface IXtraSerializable { }
	public interface IXtraSerializableLayout { }
	public interface IXtraSerializableLayoutEx { }
	public interface ISupportXtraSerializer { }
}
namespace DevExpress.ZenmeRix.Controls.Utils {
	public interface IAppearanceOwner { }
	[AttributeUsage(AttributeTargets.Class)]
	public class ToolboxTabNameAttribute : Attribute {
		public ToolboxTabNameAttribute(string tabName) { TabName = tabName; }
		public string TabName { get; private set; }
	}
	// Names the property holding the image list whose images an image-index property picks from.
	[AttributeUsage(AttributeTargets.Property)]
	public class ImageListAttribute : Attribute {
		public ImageListAttribute(string imageList) { ImageList = imageList; }
		public string ImageList { get; private set; }
	}
	public static class DragWindow {
		public static readonly Point InvisiblePoint = new Point(-10000, -10000);
	}
	// The errors a control shows beside its cells, by object and property.
	public class ErrorInfoEx {
		readonly Dictionary<string, string> errors = new Dictionary<string, string>();
		public event EventHandler Changed;
		public int Count { get { return errors.Count; } }
		public void SetError(object obj, string property, string text) {
			string key = System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(obj) + "." + property;
			if(string.IsNullOrEmpty(text)) errors.Remove(key); else errors[key] = text;
			if(Changed != null) Changed(this, EventArgs.Empty);
		}
		public void ClearErrors() {
			errors.Clear();
			if(Changed != null) Changed(this, EventArgs.Empty);
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.Utils.Design {
	public class ImageCollectionImagesConverter : TypeConverter { }
	// The property-grid editor of an image index: picks from the images of the ImageList attribute's list.
	public class ImageIndexesEditor : System.Drawing.Design.UITypeEditor { }
	// The class whose namespace roots the controls' toolbox bitmaps.
	public class ToolboxIconsRootNamespaceClass { }
}
namespace DevExpress.ZenmeRix.Controls.Utils.Editors {
	public class UIObjectEditor : System.Drawing.Design.UITypeEditor { }
}
namespace DevExpress.ZenmeRix.Controls.Utils.Menu {
	public interface IDXManagerPopupMenu { }
}
namespace DevExpress.ZenmeRix.Controls.Utils.Text {
	public interface IStringImageProvider { }
}
namespace DevExpress.ZenmeRix.Controls.Accessibility {
	public interface IAccessibleGrid { }
}
namespace DevExpress.ZenmeRix.Controls.Data.Filtering.Helpers {
	public interface IEvaluatorDataAccess { }
}
namespace DevExpress.ZenmeRix.Controls.XtraEditors {
	public interface INavigatableControl { }
	public class NavigatableControlHelper { }
}
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Senders {
	// Keeps the last keyboard message a control got, so that an editor shown for it can receive it too.
	public static class BaseSender {
		const int WM_KEYDOWN = 0x0100, WM_CHAR = 0x0102, WM_IME_CHAR = 0x0286;
		public static Message SaveMessage(ref Message m, Message lastMessage) {
			return m.Msg == WM_KEYDOWN || m.Msg == WM_CHAR ? m : lastMessage;
		}
		// A typed character (not a control key) calls for the editor.
		public static bool RequireShowEditor(ref Message m) { return m.Msg == WM_IME_CHAR || m.Msg == WM_CHAR && !char.IsControl((char)m.WParam.ToInt64()); }
	}
}
namespace DevExpress.ZenmeRix.Controls.Utils.About {
	public enum ProductInfoStage { Trial, Registered }
	// The product's licence as the framework finds it: never found here.
	public class LicenseHelper {
		public LicenseHelper(Type type, ProductKind kind) { Type = type; Kind = kind; }
		public Type Type { get; private set; }
		public ProductKind Kind { get; private set; }
		public bool Validate() { return false; }
	}
	// The about box: a plain window with the product's name and stage.
	public class AboutForm : Form {
		public static Form LastShown { get; private set; }
		public AboutForm(Type type, ProductKind kind, ProductInfoStage stage) {
			Text = "About " + type.Name;
			Controls.Add(new Label { Dock = DockStyle.Fill, Text = type.Name + " (" + kind + ", " + stage + ")" });
		}
		public static void Show(Type type, ProductKind kind, ProductInfoStage stage) {
			AboutForm form = new AboutForm(type, kind, stage);
			LastShown = form;
			form.Show();
		}
	}
	// Shown when a control finds no licence: the about box in its trial stage.
	public static class AboutProductsEx {
		public static void ShowStatic(Type type) { AboutForm.Show(type, ProductKind.DXperienceEnterprise, ProductInfoStage.Trial); }
	}
}
namespace DevExpress.ZenmeRix.Controls.Utils.Navigation { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Utils.Serializing.Helpers { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Utils.Localization.Internal { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Internal { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Design { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Data.Controls { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Printing.Native { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Printing.Native.Links { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Utils.Drawing.Helpers { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Utils.Design.UITools { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Controls {
	public delegate void ConvertEditValueEventHandler(object sender, ConvertEditValueEventArgs e);
	public class ConvertEditValueEventArgs : EventArgs {
		public ConvertEditValueEventArgs(object value) { Value = value; }
		public object Value { get; set; }
		public bool Handled { get; set; }
	}
}
namespace DevExpress.ZenmeRix.Controls.Utils.Extensions { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Utils.Text.StringPainting { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.ViewInfo { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Painter { class NamespacePlaceholder { } }
