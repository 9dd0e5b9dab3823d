// Missing own logic of the tree list: the arguments of the node events that custom drawing handles (the cell being
// drawn, the node's height, its state image).
using System;
using System.Drawing;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes;
namespace DevExpress.ZenmeRix.Controls.XtraTreeList {
	public class CustomDrawNodeCellEventArgs : NodeEventArgs {
		public CustomDrawNodeCellEventArgs(Graphics graphics, Rectangle bounds, AppearanceObject appearance, TreeListNode node, bool focused) : base(node) {
			Graphics = graphics;
			Bounds = bounds;
			Appearance = appearance;
			Focused = focused;
		}
		public Graphics Graphics { get; private set; }
		public Rectangle Bounds { get; private set; }
		public AppearanceObject Appearance { get; private set; }
		public bool Focused { get; private set; }
		public bool Handled { get; set; }
	}
	public class CalcNodeHeightEventArgs : NodeEventArgs {
		public CalcNodeHeightEventArgs(TreeListNode node, int nodeHeight) : base(node) { NodeHeight = nodeHeight; }
		public int NodeHeight { get; set; }
	}
	public class GetStateImageEventArgs : NodeEventArgs {
		public GetStateImageEventArgs(TreeListNode node) : base(node) { NodeImageIndex = node == null ? -1 : node.StateImageIndex; }
		public int NodeImageIndex { get; set; }
	}
}
