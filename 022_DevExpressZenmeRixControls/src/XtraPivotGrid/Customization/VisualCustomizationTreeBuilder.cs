/*
 * Declares the customization form contracts: an owner that exposes a tooltip controller, and a
 * tree item that enumerates child items and carries an image index.
 */
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo;
using System.Windows.Forms;

namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.Customization {
	public interface ICustomizationFormOwner {
		DevExpress.ZenmeRix.Controls.Utils.ToolTipController ToolTipController { get; }
	}
	public interface IVisualCustomizationTreeItem : ICustomizationTreeItem, IEnumerableTreeNode<ICustomizationTreeItem> {
		int ImageIndex { get; }
	}
}
