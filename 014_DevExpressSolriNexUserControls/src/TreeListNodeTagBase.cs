/*
 * Attaches custom drawing to tree-list nodes through objects stored in each node's Tag. Static
 * helpers meant for the tree list's event handlers cast node.Tag to AbstractTreeListNodeTagBase
 * and hand the event to that tag, doing nothing for nodes with another tag or none. Painting asks
 * the subclass for a painter, copies the appearance colours into it and draws. The two concrete
 * bases build that painter once and cache it in _Painter, one using an ImageCollectionBase and the
 * other a WinForms ImageList for icons.
 */
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.XtraTreeList;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes;

namespace DevExpress.SolriNex.UserControls
{
    public abstract class AbstractTreeListNodeTagBase
    {
        TreeListNode _TreeNode;
        /// <summary>
        /// Null until the first GetPainter call; it is protected so both concrete bases share one
        /// cache slot.
        /// </summary>
        protected TreeListNodePainterBase _Painter;

        protected abstract TreeListNodePainterBase BuildPainter();

        public AbstractTreeListNodeTagBase(TreeListNode treeNode)
        {
            _TreeNode = treeNode;
        }

        /// <summary>
        /// When args or the painter is null, Handled stays false and the control draws the cell
        /// itself. Setting Handled after Draw suppresses the default drawing.
        /// </summary>
        protected virtual void PaintTreeListNode(CustomDrawNodeCellEventArgs args)
        {
            if (args == null)
                return;
            TreeListNodePainterBase painter = BuildPainter();
            if (painter == null)
                return;

            painter.UseColorsFromAppearance(args.Appearance);
            bool focused = args.Focused;
            painter.Draw(args.Graphics, args.Bounds, focused);
            args.Handled = true;
        }
        /// <summary>
        /// Empty by default, which leaves the height the control calculated; subclasses override it
        /// to change the height.
        /// </summary>
        protected virtual void CalculateNodeHeight(CalcNodeHeightEventArgs args)
        {
        }
        /// <summary>
        /// -1 stands for no image, both for a null node and for a Tag of another type.
        /// </summary>
        public static int GetStateImageIndex(TreeListNode node)
        {
            if (node == null)
                return -1;
            AbstractTreeListNodeTagBase nodeTag = node.Tag as AbstractTreeListNodeTagBase;
            if (nodeTag == null)
                return -1;
            return nodeTag.StateImageIndex;
        }
        /// <summary>
        /// A negative index leaves the node's current state image untouched. A null node also stops
        /// here, because GetStateImageIndex returns -1 for it.
        /// </summary>
        public static void UpdateStateImageIndex(TreeListNode node)
        {
            int imageIndex = GetStateImageIndex(node);
            if (imageIndex < 0)
                return;
            node.StateImageIndex = imageIndex;
        }
        public static void UpdateStateImageIndex(GetStateImageEventArgs args)
        {
            int imageIndex = GetStateImageIndex(args.Node);
            if (imageIndex < 0)
                return;
            args.NodeImageIndex = imageIndex;
        }
        public static void DrawTreeListNode(CustomDrawNodeCellEventArgs args)
        {
            if (args == null || args.Node == null)
                return;

            AbstractTreeListNodeTagBase nodeTag = args.Node.Tag as AbstractTreeListNodeTagBase;
            if (nodeTag == null)
                return;

            nodeTag.PaintTreeListNode(args);
        }
        public static void CalcNodeHeight(CalcNodeHeightEventArgs args)
        {
            if (args == null || args.Node == null)
                return;

            AbstractTreeListNodeTagBase nodeTag = args.Node.Tag as AbstractTreeListNodeTagBase;
            if (nodeTag == null)
                return;

            nodeTag.CalculateNodeHeight(args);
        }

        public abstract int StateImageIndex { get; }
        public abstract string DisplayText { get; }
        /// <summary>
        /// Defaults to -1; both concrete bases copy this value into the painter when they create
        /// it.
        /// </summary>
        public virtual int IconIndex { get { return -1; } }
        public TreeListNode TreeNode
        {
            get { return _TreeNode; }
            set { _TreeNode = value; }
        }
    }

    /// <summary>
    /// Painter variant for the ZenmeRix image collection. The painter is built once and cached, so
    /// later changes to DisplayText, Icons or IconIndex do not reach an already built painter.
    /// </summary>
    public abstract class ZenmeRixAbstactTreeListNodeTag : AbstractTreeListNodeTagBase
    {
        ImageCollectionBase _Icons;
        public ZenmeRixAbstactTreeListNodeTag(TreeListNode treeNode)
            : base(treeNode)
        {
        }
        protected virtual ZenmeRixTreeListNodePainter CreatePainter()
        {
            return new ZenmeRixTreeListNodePainter(DisplayText)
            {
                Icons = Icons,
                IconIndex = IconIndex
            };
        }
        protected override TreeListNodePainterBase BuildPainter()
        {
            return GetPainter();
        }
        public ZenmeRixTreeListNodePainter GetPainter()
        {
            if (_Painter == null)
                _Painter = CreatePainter();
            return _Painter as ZenmeRixTreeListNodePainter;
        }
        public ImageCollectionBase Icons
        {
            get { return _Icons; }
            set { _Icons = value; }
        }
    }

    public abstract class AbstractTreeListNodeTag : AbstractTreeListNodeTagBase
    {
        ImageList _Icons;
        public AbstractTreeListNodeTag(TreeListNode treeNode)
            : base(treeNode)
        {
        }
        /// <summary>
        /// DisplayText, Icons and IconIndex are read once here. Because GetPainter caches the
        /// result, Icons must be set before the first paint or the first request for the painter.
        /// </summary>
        protected virtual TreeListNodePainter CreatePainter()
        {
            return new TreeListNodePainter(DisplayText)
            {
                Icons = Icons,
                IconIndex = IconIndex
            };
        }
        protected override TreeListNodePainterBase BuildPainter()
        {
            return GetPainter();
        }
        public TreeListNodePainter GetPainter()
        {
            if (_Painter == null)
                _Painter = CreatePainter();
            return _Painter as TreeListNodePainter;
        }
        public ImageList Icons
        {
            get { return _Icons; }
            set { _Icons = value; }
        }
    }

}
