// Stand-in of the framework's small contracts and attributes (tooltips, gestures, printing, customization tree, designer
// resources) and of namespaces the parts import without using a type from them.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
namespace DevExpress.ZenmeRix.Controls.Utils {
	// Shows one hint at a time; the hint's text is kept for whoever draws it.
	public class ToolTipController : Component {
		public string ActiveText { get; private set; }
		public string ActiveTitle { get; private set; }
		public bool IsHintShown { get; private set; }
		public event EventHandler HintChanged;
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
	public interface IGestureClient {
		Control Owner { get; }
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
	public interface ICommandAwarvalteVel<TCommandId> where TCommandId : struct { }
}
namespace DevExpress.ZenmeRix.Controls.XtraTab { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraTab.ViewInfo { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Sparkline { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.Native { class NamespacePlaceholder { } }
