/*
 * Holds the layout of one tile group and its items, and lays them out. The constructor makes a
 * view info for each item, reusing cached ones during a transition, and links item and view info
 * both ways. LayoutGroup first reserves room for the caption. It then places the items in rows:
 * two small tiles or one large tile per row, and a single tile per row when the control is
 * vertical. Horizontal layout also wraps rows into new columns. It stores Bounds and returns the
 * point where the next group begins. The collection's neighbour lookups depend on the Row, Column
 * and SubColumn values that this layout writes.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.ZenmeRix.Controls.XtraEditors {
    public class TileGroupViewInfo {
        /// <summary>
        /// Created lazily by the Items getter through the overridable CreateItemsCollection.
        /// </summary>
        TileItemViewInfoCollection items;
        public TileGroupViewInfo(TileGroup group) {
            Group = group;
            CreateItems();
        }

        /// <summary>
        /// True only while a tile is dragged in design mode over this empty group and the first
        /// drop target inserts into this group.
        /// </summary>
        internal virtual bool ShouldDrawDragItemPlacement { 
            get {
                return ControlInfo.DragItem != null && Group.Items.Count == 0 && Group.Control.IsDesignMode &&
                    ControlInfo.DropInfo != null && ControlInfo.DropInfo.Count > 0 && ControlInfo.DropInfo[0].GroupInfo == this && ControlInfo.DropInfo[0].InsertIntoGroup;
            }
        }
        /// <summary>
        /// Runs from the constructor. During a transition the cached view info for the item is
        /// reused instead of a new one being made. In both cases the item and its view info are
        /// linked both ways.
        /// </summary>
        protected virtual void CreateItems() {
            foreach(TileItem item in Group.Items) {
                TileItemViewInfo itemInfo = item.Control.ViewInfo.ShouldMakeTransition ?
                    item.Control.ViewInfo.GetItemFromCache(item) :
                    item.CreateViewInfo();
                itemInfo.GroupInfo = this;
                itemInfo.Item.ItemInfo = itemInfo;
                Items.Add(itemInfo);
            }
        }


        public TileGroup Group { get; private set; }
        public TileControlViewInfo ControlInfo { get; protected internal set; }
        public TileItemViewInfoCollection Items {
            get {
                if(items == null) {
                    items = CreateItemsCollection();
                }
                return items;
            }
        }
        public bool IsVisible {
            get {
                // True as soon as any part of the group overlaps the control's bounds.
                return ControlInfo.Bounds.IntersectsWith(Bounds);
            }
        }

        protected virtual TileItemViewInfoCollection CreateItemsCollection() {
            return new TileItemViewInfoCollection(this);
        }

        public Rectangle Bounds { get; private set; }
        /// <summary>
        /// Stretches Bounds up to the caption's top when group text is shown. For example, text at
        /// Y 10 and items from Y 40 to 200 give Y 10 and height 190.
        /// </summary>
        public Rectangle TotalBounds {
            get {
                if(!ControlInfo.Owner.Properties.ShowGroupText) return Bounds;
                Rectangle bounds = Bounds;
                return new Rectangle(bounds.X, TextBounds.Y, Bounds.Width, Bounds.Bottom - TextBounds.Y);
            }
        }
        /// <summary>
        /// Adds half the group indent on every side, so the outer bounds of neighbouring groups
        /// meet midway. An indent of 20 grows a 100×80 group to 120×100.
        /// </summary>
        public Rectangle OuterBounds {
            get {
                Rectangle bounds = Bounds;
                bounds.Inflate(ControlInfo.Owner.Properties.IndentBetweenGroups / 2, ControlInfo.Owner.Properties.IndentBetweenGroups / 2);
                return bounds;
            }
        }
        /// <summary>
        /// Center of Bounds by integer halves: a 101×51 rectangle at 0,0 gives 50,25.
        /// </summary>
        public Point Origin {
            get {
                Rectangle bounds = Bounds;
                return new Point(bounds.X + Bounds.Width / 2, Bounds.Y + Bounds.Height / 2);
            }
        }
        /// <summary>
        /// The caption is laid out first because it moves the start point of the items down. The
        /// orientation then chooses the layout pass, and the returned point is where the next group
        /// starts.
        /// </summary>
        protected internal virtual Point LayoutGroup(Point start) {
            start = CalcTextBounds(start);
            if(ControlInfo.IsHorizontal) return LayoutGroupHorizontal(start);
            return LayoutGroupVertical(start);
        }
        /// <summary>
        /// Running cursor for one layout pass. Location is where the next item goes, and ColumnX is
        /// the current column's left edge. ColumnWidth is the current row's width and
        /// MaxColumnWidth the widest row so far. BottomY is the lowest item edge, and Row, Column
        /// and SubColumn give the next item's slot.
        /// </summary>
        public class TileGroupLayoutInfo {
            public int ColumnX { get; set; }
            public int ColumnWidth { get; set; }
            public Point Location { get; set; }
            public int BottomY { get; set; }
            public int MaxColumnWidth { get; set; }
            public int Row { get; set; }
            public int Column { get; set; }
            public int SubColumn { get; set; }
        }
        public Rectangle TextBounds { get; private set; }
        /// <summary>
        /// Measures the caption width with the group-text appearance and uses GroupTextHeight as
        /// its height. The returned start moves down by that height plus GroupTextToItemsIndent.
        /// With text hidden TextBounds is empty, which UpdateTextWidth checks.
        /// </summary>
        Point CalcTextBounds(Point start) {
            if(ControlInfo.Owner.Properties.ShowGroupText) {
                TextBounds = new Rectangle(start, new Size(ControlInfo.AppearanceGroupText.CalcTextSize(ControlInfo.GInfo.Graphics, Group.Text, 0).ToSize().Width, ControlInfo.GroupTextHeight));
                start.Y += ControlInfo.GroupTextHeight + ControlInfo.GroupTextToItemsIndent;
            }
            else {
                TextBounds = Rectangle.Empty;
            }
            return start;
        }
        /// <summary>
        /// Never opens a new column, because Location.X always returns to ColumnX. The group's
        /// width is therefore its widest row, and the returned point lies below the group at
        /// BottomY.
        /// </summary>
        protected virtual Point LayoutGroupVertical(Point start) {
            TileGroupLayoutInfo info = new TileGroupLayoutInfo();
            info.Location = start;
            info.ColumnX = info.Location.X;
            info.BottomY = start.Y;
            foreach(TileItemViewInfo itemInfo in Items) {
                if(ShouldStartNewRow(info, itemInfo)) {
                    info.SubColumn = 0;
                    // The new row starts below the previous item, at its height plus the item
                    // indent. Row advances by that item's RowCount, so a tall tile uses up several
                    // rows.
                    info.Location = new Point(info.ColumnX, info.Location.Y + GetPrevItem(itemInfo).Bounds.Height + ControlInfo.IndentBetweenItems);
                    info.ColumnWidth = 0;
                    info.Row += GetPrevItem(itemInfo).RowCount;
                }
                itemInfo.LayoutItem(info.SubColumn, info.Location);
                itemInfo.Row = info.Row;
                itemInfo.Column = info.Column;
                itemInfo.SubColumn = info.SubColumn;
                info.ColumnWidth += itemInfo.Bounds.Width;
                // When the tile in slot 1 is added, the indent between the two tiles counts too:
                // two 70-pixel tiles with an indent of 10 make a row 150 wide.
                if(info.SubColumn == 1) info.ColumnWidth += ControlInfo.IndentBetweenItems;
                info.MaxColumnWidth = Math.Max(info.ColumnWidth, info.MaxColumnWidth);
                // A large tile fills both slots, so the item after it always starts a new row.
                info.SubColumn += itemInfo.IsLarge ? 2 : 1;
                info.BottomY = Math.Max(info.BottomY, itemInfo.Bounds.Bottom);
            }
            Point res = new Point(info.Location.X + info.MaxColumnWidth, start.Y);
            Bounds = new Rectangle(start, new Size(res.X - start.X, info.BottomY - start.Y));
            res.X = info.Location.X;
            res.Y = info.BottomY;
            // An empty group in design mode still gets a visible square to drop onto.
            if(Bounds.Size.IsEmpty && ControlInfo.Owner.IsDesignMode) {
                res = LayoutEmptyGroupInDesignTime(start);
            }
            return res;
        }
        /// <summary>
        /// Sets Bounds to an ItemSize square at start and returns start moved by ItemSize on both
        /// axes.
        /// </summary>
        protected Point LayoutEmptyGroupInDesignTime(Point start) {
            Point res = start;
            Bounds = new Rectangle(start, new Size(ControlInfo.ItemSize, ControlInfo.ItemSize));
            res.Offset(ControlInfo.ItemSize, ControlInfo.ItemSize);
            return res;
        }
        /// <summary>
        /// Rows stack downward until ShouldStartNewColumn reports the row limit. A new column then
        /// opens to the right, back at the group's top. Bounds runs from start to the right edge of
        /// the last column, and the returned point is that edge at the original Y.
        /// </summary>
        protected virtual Point LayoutGroupHorizontal(Point start) {
            TileGroupLayoutInfo info = new TileGroupLayoutInfo();
            info.Location = start;
            info.ColumnX = info.Location.X;
            info.BottomY = start.Y;
            foreach(TileItemViewInfo itemInfo in Items) {
                if(ShouldStartNewColumn(info, itemInfo)) {
                    info.SubColumn = 0;
                    // The new column starts past the previous column's widest row plus the item
                    // indent, and the row and width counters reset.
                    info.Location = new Point(info.Location.X + info.MaxColumnWidth + ControlInfo.IndentBetweenItems, start.Y);
                    info.ColumnX = info.Location.X;
                    info.ColumnWidth = 0;
                    info.MaxColumnWidth = 0;
                    info.Column++;
                    info.Row = 0;
                }
                else
                    if(ShouldStartNewRow(info, itemInfo)) {
                    info.SubColumn = 0;
                    info.Location = new Point(info.ColumnX, info.Location.Y + GetPrevItem(itemInfo).Bounds.Height + ControlInfo.IndentBetweenItems);
                    info.ColumnWidth = 0;
                    info.Row += GetPrevItem(itemInfo).RowCount;
                }
                itemInfo.LayoutItem(info.SubColumn, info.Location);
                itemInfo.Row = info.Row;
                itemInfo.Column = info.Column;
                itemInfo.SubColumn = info.SubColumn;
                info.ColumnWidth += itemInfo.Bounds.Width;
                if(info.SubColumn == 1) info.ColumnWidth += ControlInfo.IndentBetweenItems;
                info.MaxColumnWidth = Math.Max(info.ColumnWidth, info.MaxColumnWidth);
                info.SubColumn += itemInfo.IsLarge ? 2 : 1;
                info.BottomY = Math.Max(info.BottomY, itemInfo.Bounds.Bottom);
            }
            Point res = new Point(info.Location.X + info.MaxColumnWidth, start.Y);
            Bounds = new Rectangle(start, new Size(res.X - start.X, info.BottomY - start.Y));
            if(Bounds.Size.IsEmpty && ControlInfo.Owner.IsDesignMode) {
                res = LayoutEmptyGroupInDesignTime(start);
            }
            return res;
        }
        /// <summary>
        /// Returns null for the first item or for an item not in the list.
        /// </summary>
        protected TileItemViewInfo GetPrevItem(TileItemViewInfo current) {
            if(Items.IndexOf(current) <= 0) return null;
            return Items[Items.IndexOf(current) - 1];
        }
        /// <summary>
        /// Returns null for the last item or for an item not in the list.
        /// </summary>
        protected TileItemViewInfo GetNextItem(TileItemViewInfo current) {
            int index = Items.IndexOf(current);
            if(index < 0 || index >= Items.Count - 1) return null;
            return Items[index + 1];
        }
        /// <summary>
        /// A row is full after two slots. A tile in slot 1 is refused when it is large or the
        /// control is vertical, and no tile sits beside a large one that comes before it. In
        /// horizontal layout, small, small, small puts the third tile on a new row because
        /// SubColumn has reached 2.
        /// </summary>
        protected virtual bool ShouldStartNewRow(TileGroupLayoutInfo info, TileItemViewInfo itemInfo) {
            if(info.SubColumn == 2) return true;
            if(info.SubColumn == 1) {
                if(itemInfo.IsLarge || ControlInfo.IsVertical) return true;
            }
            TileItemViewInfo prevItem = GetPrevItem(itemInfo);
            if(prevItem != null && prevItem.IsLarge) return true;
            return false;
        }
        /// <summary>
        /// Asked only when a new row is due. It opens a column once some rows are in use and Row
        /// plus the tile's RowCount reaches the smaller of the configured RowCount and
        /// AvailableRowCount. With a limit of 2: at Row 0 a one-row tile gives 0+1&lt;2 and stays
        /// in the column, while at Row 1, 1+1 is not below 2 and a new column starts.
        /// </summary>
        protected virtual bool ShouldStartNewColumn(TileGroupLayoutInfo info, TileItemViewInfo itemInfo) {
            if(!ShouldStartNewRow(info, itemInfo)) return false;
            int prevItemHeight = GetPrevItem(itemInfo) != null ? GetPrevItem(itemInfo).RowCount : 0;
            int rowHeight = info.Row;
            return (rowHeight > 0 || prevItemHeight > 0) && 
                !(rowHeight + itemInfo.RowCount < Math.Min(ControlInfo.Owner.Properties.RowCount, ControlInfo.AvailableRowCount));
        }
        /// <summary>
        /// Stores the first item for which ContainsSet succeeds with the Item test and then stops.
        /// If no item matches, hitInfo.ItemInfo is left unchanged.
        /// </summary>
        protected internal virtual void CalcHitInfo(TileControlHitInfo hitInfo) {
            foreach(TileItemViewInfo info in Items) {
                if(hitInfo.ContainsSet(info.Bounds, TileControlHitTest.Item)) {
                    hitInfo.ItemInfo = info;
                    return;
                }
            }
        }
        /// <summary>
        /// Shifts the group, its caption and all its items by the same amount without running
        /// layout again.
        /// </summary>
        protected internal virtual void MakeOffset(int deltaX, int deltaY) {
            Bounds = new Rectangle(Bounds.X + deltaX, Bounds.Y + deltaY, Bounds.Width, Bounds.Height);
            TextBounds = new Rectangle(TextBounds.X + deltaX, TextBounds.Y + deltaY, TextBounds.Width, TextBounds.Height);
            foreach(TileItemViewInfo item in Items) item.MakeOffset(deltaX, deltaY);
        }
        /// <summary>
        /// Counts the rows the items would need without a column limit. Large tiles, and every tile
        /// in vertical orientation, add their RowCount. A single pending small tile is finished by
        /// the next one, which adds that tile's RowCount, or by a large tile or the end of the
        /// list, which adds 1. Example: small, small, large with 2 rows, small gives 1+2+1 = 4.
        /// </summary>
        protected internal virtual int CalcBestRowCount() {
            int res = 0;
            int lastRowElemCount = 0;
            foreach(TileItemViewInfo info in Items) {
                if(info.IsLarge ||
                    Group.Groups.Owner.Properties.Orientation == Orientation.Vertical ||
                    lastRowElemCount > 0) {
                    if(info.IsLarge && lastRowElemCount > 0) res++;
                    lastRowElemCount = 0;
                    res += info.RowCount;
                    continue;
                }
                lastRowElemCount++;
            }
            if(lastRowElemCount > 0) res++;
            return res;
        }
        /// <summary>
        /// Trims the caption to the group's width once layout is done, so a 300-wide caption over a
        /// 150-wide group becomes 150 wide.
        /// </summary>
        protected internal virtual void UpdateTextWidth() {
            Rectangle textBounds = this.TextBounds;
            if(textBounds.Size.IsEmpty) return;
            TextBounds = new Rectangle(TextBounds.X, TextBounds.Y, Math.Min(TextBounds.Width, Bounds.Width), TextBounds.Height);
        }
    }
    /// <summary>
    /// Typed list of item view infos in layout order. The lookups below step through neighbouring
    /// indexes and compare Row and SubColumn, so they depend on that order.
    /// </summary>
    public class TileItemViewInfoCollection: System.Collections.CollectionBase {
        public TileItemViewInfoCollection(TileGroupViewInfo groupInfo) {
            GroupInfo = groupInfo;
        }

        public TileGroupViewInfo GroupInfo { get; private set; }
            #region Methods
        public int Add(TileItemViewInfo item) {
            return List.Add(item);
            }
        public void Insert(int index, TileItemViewInfo item) {
            List.Insert(index, item);
            }
        public void Remove(TileItemViewInfo item) {
            List.Remove(item);
            }
        public int IndexOf(TileItemViewInfo item) {
            return List.IndexOf(item);
            }
        public void Contains(TileItemViewInfo item) {
            List.Contains(item);
            }
        public TileItemViewInfo this[int index] {
            get { return ((TileItemViewInfo)(List[index])); }
            set { List[index] = value; }
        }
        /// <summary>
        /// Only a small tile in slot 1 has a left neighbour, which is the item just before it in
        /// the list.
        /// </summary>
        public TileItemViewInfo GetItemFromLeft(TileItemViewInfo item) {
            if(item.SubColumn == 0 || item.IsLarge) return null;
            int index = IndexOf(item);
            return this[index - 1];
            }
        /// <summary>
        /// Steps back from the item. It skips the item's row partner if that partner is in the same
        /// row, then steps once more if the item reached sits in a slot after subColumn. An item in
        /// row 0 gives null.
        /// </summary>
        public TileItemViewInfo GetItemFromTop(TileItemViewInfo item, int subColumn) {
            if(item.Row == 0) return null;
            int index = IndexOf(item) - 1;
            if(item.Row == this[index].Row)
                index--;
            if(this[index].SubColumn > subColumn)
                index--;
            if(index < 0) return null;
            return this[index];
            }
        /// <summary>
        /// Mirror of GetItemFromTop going forward. It skips the item's row partner, then steps once
        /// more if the item reached sits in a slot before subColumn, and gives null whenever the
        /// end of the list is passed.
        /// </summary>
        public TileItemViewInfo GetItemFromBottom(TileItemViewInfo item, int subColumn) {
            int index = IndexOf(item) + 1;
            if(index >= Count) return null;
            if(this[index].Row == item.Row) {
                index++;
                }
            if(index >= Count) return null;
            if(this[index].SubColumn < subColumn)
                index++;
            if(index >= Count) return null;
            return this[index];
            }
        /// <summary>
        /// Only a small tile in slot 0 can have a right neighbour, and only when the next item sits
        /// in slot 1.
        /// </summary>
        public TileItemViewInfo GetItemFromRight(TileItemViewInfo item) {
            if(item.IsLarge || item.SubColumn == 1) return null;
            int index = IndexOf(item) + 1;
            if(index >= Count || this[index].SubColumn != 1) return null;
            return this[index];
            }

        /// <summary>
        /// Linear search by exact row, column and slot; returns null when no item matches.
        /// </summary>
        public TileItemViewInfo GetItem(int row, int column, int subColumn) {
            foreach(TileItemViewInfo info in this) {
                if(info.Row == row && info.Column == column && info.SubColumn == subColumn) return info;
            }
            return null;
        }
        /// <summary>
        /// Returns the first item whose Bounds contain the point, or null.
        /// </summary>
        public virtual TileItemViewInfo GetItemByPoint(Point pt) {
            foreach(TileItemViewInfo info in this) {
                if(info.Bounds.Contains(pt)) return info;
            }
            return null;
        }
        #endregion
    }
    /// <summary>
    /// Typed list of group view infos, kept with the control view info it was created for.
    /// </summary>
    public class TileGroupViewInfoCollection: System.Collections.CollectionBase {
        public TileGroupViewInfoCollection(TileControlViewInfo controlViewInfo) {
            this.ViewInfo = controlViewInfo;
            }

        public TileControlViewInfo ViewInfo { get; private set; }
            #region Methods
        public int Add(TileGroupViewInfo group) {
            return List.Add(group);
            }
        public void Insert(int index, TileGroupViewInfo group) {
            List.Insert(index, group);
            }
        public void Remove(TileGroupViewInfo group) {
            List.Remove(group);
            }
        public int IndexOf(TileGroupViewInfo group) {
            return List.IndexOf(group);
            }
        public void Contains(TileGroupViewInfo group) {
            List.Contains(group);
            }
        public TileGroupViewInfo this[int index] {
            get { return ((TileGroupViewInfo)(List[index])); }
            set { List[index] = value; }
        }
        #endregion
    }
}
