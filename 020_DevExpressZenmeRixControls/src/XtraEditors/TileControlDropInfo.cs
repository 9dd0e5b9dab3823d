/*
 * Works out on which side of a drop target a dragged tile should land. A group target that takes
 * the tile into itself gives no side. Otherwise the group's center is compared with the dragged
 * tile's drag origin, along Y when the control is vertical and along X when it is not. An item
 * target is compared along Y when the layout is vertical or either tile is large, and along X
 * otherwise.
 */
using System.Drawing;

namespace DevExpress.ZenmeRix.Controls.XtraEditors {
    public class TileControlDropInfo {
        public TileItemViewInfo ItemInfo { get; internal set; }
        public TileGroupViewInfo GroupInfo { get; internal set; }
        public bool InsertIntoGroup { get; internal set; }
                public TileControlDropSide GetDropSide(TileItemViewInfo dragItem) {
            if(GroupInfo != null) {
                if(InsertIntoGroup)
                    return TileControlDropSide.None;
                if(GroupInfo.ControlInfo.IsVertical) {
                    Point p = GroupInfo.Origin;
                    if(p.Y < dragItem.DragOrigin.Y) return TileControlDropSide.Bottom;
                    return TileControlDropSide.Top;
                }
                else {
                    Point p = GroupInfo.Origin;
                    if(p.X < dragItem.DragOrigin.X) return TileControlDropSide.Right;
                    return TileControlDropSide.Left;
                }
            }
            // GroupInfo is null here, so ItemInfo must be set. A drag origin at Y 40 over a target
            // whose origin is at Y 60 gives Top.
            if(ItemInfo.GroupInfo.ControlInfo.IsVertical || ItemInfo.IsLarge || dragItem.IsLarge) {
                Point p = dragItem.DragOrigin;
                if(p.Y < ItemInfo.Origin.Y) return TileControlDropSide.Top;
                return TileControlDropSide.Bottom;
            }
            else {
                Point p = dragItem.DragOrigin;
                if(p.X < ItemInfo.Origin.X) return TileControlDropSide.Left;
                return TileControlDropSide.Right;
            }
        }

    }
}
