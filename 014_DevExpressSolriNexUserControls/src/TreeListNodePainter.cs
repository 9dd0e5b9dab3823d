// Missing own part: the painters that draw a tree-list node through its tag (icon and text in the cell's colours),
// and the leaf lookup the node previewer uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes;

namespace DevExpress.SolriNex.UserControls {
	public abstract class TreeListNodePainterBase {
		const int INT_IconTextSpacing = 3;
		string _Text;
		Color _ForeColor = SystemColors.WindowText;
		Color _BackColor = SystemColors.Window;
		Font _Font = Control.DefaultFont;

		protected TreeListNodePainterBase(string text) {
			_Text = text;
		}
		protected abstract Image GetIcon();
		/// <summary>Takes the cell's colours and font, so selection and focus colours the tree chose are kept.</summary>
		public void UseColorsFromAppearance(AppearanceObject appearance) {
			if (appearance == null)
				return;
			if (!appearance.ForeColor.IsEmpty)
				_ForeColor = appearance.ForeColor;
			if (!appearance.BackColor.IsEmpty)
				_BackColor = appearance.BackColor;
			if (appearance.Font != null)
				_Font = appearance.Font;
		}
		/// <summary>Fills the cell, draws the icon at its left (vertically centred) and the text after it; a focus frame when focused.</summary>
		public virtual void Draw(Graphics graphics, Rectangle bounds, bool focused) {
			using (Brush back = new SolidBrush(_BackColor))
				graphics.FillRectangle(back, bounds);
			int left = bounds.Left;
			Image icon = GetIcon();
			if (icon != null) {
				graphics.DrawImage(icon, left, bounds.Top + (bounds.Height - icon.Height) / 2, icon.Width, icon.Height);
				left += icon.Width + INT_IconTextSpacing;
			}
			Rectangle textBounds = new Rectangle(left, bounds.Top, Math.Max(bounds.Right - left, 0), bounds.Height);
			TextRenderer.DrawText(graphics, _Text ?? string.Empty, _Font, textBounds, _ForeColor, TextFormatFlags.VerticalCenter | TextFormatFlags.Left | TextFormatFlags.EndEllipsis);
			if (focused)
				ControlPaint.DrawFocusRectangle(graphics, bounds, _ForeColor, _BackColor);
		}
		public string Text { get { return _Text; } }
		public Color ForeColor { get { return _ForeColor; } }
		public Color BackColor { get { return _BackColor; } }
	}
	/// <summary>Draws the node with an icon of a Windows Forms image list.</summary>
	public class TreeListNodePainter : TreeListNodePainterBase {
		public TreeListNodePainter(string text) : base(text) { }
		public ImageList Icons { get; set; }
		public int IconIndex { get; set; }
		protected override Image GetIcon() {
			if (Icons == null || IconIndex < 0 || IconIndex >= Icons.Images.Count)
				return null;
			return Icons.Images[IconIndex];
		}
	}
	/// <summary>Draws the node with an icon of the add-in's image collection.</summary>
	public class ZenmeRixTreeListNodePainter : TreeListNodePainterBase {
		public ZenmeRixTreeListNodePainter(string text) : base(text) { }
		public ImageCollectionBase Icons { get; set; }
		public int IconIndex { get; set; }
		protected override Image GetIcon() {
			if (Icons == null || IconIndex < 0 || IconIndex >= Icons.Count)
				return null;
			return Icons[IconIndex];
		}
	}
	public static class TreeListNodeUtils {
		/// <summary>The node itself when it has no children, else its first leaf down the first children.</summary>
		public static TreeListNode GetLeafNode(TreeListNode node) {
			while (node != null && node.Nodes.Count > 0)
				node = node.Nodes[0];
			return node;
		}
	}
}
