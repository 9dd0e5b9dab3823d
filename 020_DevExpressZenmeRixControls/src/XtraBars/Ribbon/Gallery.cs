// Missing own logic of the bars library: the stand-alone gallery control (groups of items laid out in rows, checked items,
// item clicks, hit test, plain painting) that the colour-pick galleries derive from and fill in.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Drawing;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Drawing;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Gallery;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraEditors.ViewInfo;
namespace DevExpress.ZenmeRix.Controls.XtraBars.Ribbon {
	/// <summary>
	/// Read only by RaiseItemClickEvent. None leaves Checked untouched, Multiple toggles the
	/// clicked item, SingleCheck toggles it and clears all others, and SingleRadio always checks it
	/// and clears all others.
	/// </summary>
	public enum ItemCheckMode { None, Multiple, SingleCheck, SingleRadio }
	public delegate void GalleryItemClickEventHandler(object sender, GalleryItemClickEventArgs e);
	public class GalleryItemClickEventArgs : EventArgs {
		/// <summary>
		/// Link is passed through as given; the control's click handler passes null.
		/// </summary>
		public GalleryItemClickEventArgs(object link, BaseGallery gallery, GalleryItem item) { Link = link; Gallery = gallery; Item = item; }
		public object Link { get; private set; }
		public BaseGallery Gallery { get; private set; }
		public GalleryItem Item { get; private set; }
	}
	public class GalleryItem {
		public string Caption { get; set; }
		public object Tag { get; set; }
		public Image Image { get; set; }
		public bool Checked { get; set; }
		public GalleryItemGroup Group { get; internal set; }
	}
	public class GalleryItemCollection : List<GalleryItem> {
		readonly GalleryItemGroup group;
		public GalleryItemCollection(GalleryItemGroup group) { this.group = group; }
		/// <summary>
		/// This hides List.Add rather than overriding it, so Group is set only when Add is called
		/// through this type. Insert, AddRange or a call through a List&lt;GalleryItem&gt;
		/// reference adds the item without setting its Group.
		/// </summary>
		public new void Add(GalleryItem item) { item.Group = group; base.Add(item); }
	}
	public class GalleryItemGroup {
		public GalleryItemGroup() { Items = new GalleryItemCollection(this); }
		public string Caption { get; set; }
		public GalleryItemCollection Items { get; private set; }
	}
	public class GalleryAppearances {
		public GalleryAppearances() { ItemCaptionAppearance = new StateAppearances(); }
		public StateAppearances ItemCaptionAppearance { get; private set; }
	}
	public class StateAppearances {
		public readonly AppearanceObject Normal = new AppearanceObject("Normal");
		public readonly AppearanceObject Hovered = new AppearanceObject("Hovered");
		public readonly AppearanceObject Pressed = new AppearanceObject("Pressed");
		public readonly AppearanceObject Disabled = new AppearanceObject("Disabled");
	}
	// The control that hosts one gallery; the gallery makes its own view info and painter.
	public class GalleryControl : BaseStyleControl, ISupportInitialize {
		readonly GalleryControlGallery gallery;
		readonly GalleryControlHandler handler;
		public GalleryControl() {
			// The virtual CreateGallery runs inside this constructor, before any derived
			// constructor body. An override must therefore not rely on fields the derived class
			// sets in its own constructor.
			gallery = CreateGallery();
			handler = new GalleryControlHandler(this);
		}
		protected virtual GalleryControlGallery CreateGallery() { return new GalleryControlGallery(this); }
		public GalleryControlGallery Gallery { get { return gallery; } }
		protected internal GalleryControlHandler Handler { get { return handler; } }
		public ToolTipController ToolTipController { get; set; }
		public int DesignGalleryGroupIndex { get; set; }
		public int DesignGalleryItemIndex { get; set; }
		protected override BaseStyleControlViewInfo CreateViewInfo() { return new GalleryControlViewInfo(this); }
		void ISupportInitialize.BeginInit() { }
		void ISupportInitialize.EndInit() { LayoutChanged(); }
		/// <summary>
		/// This only marks the layout stale and repaints the control and its children. The new
		/// layout comes from CheckViewInfoCore, which calls Calc with the client rectangle.
		/// </summary>
		public virtual void LayoutChanged() { Gallery.ViewInfo.IsReady = false; Invalidate(true); }
		protected override void CheckViewInfoCore() { Gallery.ViewInfo.Calc(ClientRectangle); }
		protected internal virtual void OnMouseWheelCore(MouseEventArgs e) {
			// The layout is brought up to date first, so the wheel handler clamps against current
			// row and content heights. OnMouseWheel runs before the handler scrolls.
			CheckViewInfo();
			OnMouseWheel(e);
			Handler.OnMouseWheel(e);
		}
		protected override void OnMouseUp(MouseEventArgs e) {
			base.OnMouseUp(e);
			Handler.OnMouseUp(e);
		}
		/// <summary>
		/// A new size changes how many items fit in a row, so the layout is marked stale.
		/// </summary>
		protected override void OnResize(EventArgs e) { base.OnResize(e); LayoutChanged(); }
		protected override void OnPaint(PaintEventArgs e) {
			CheckViewInfo();
			// The cache wraps the paint Graphics and is disposed right after the gallery's painter
			// draws the current view info.
			using(GraphicsCache cache = new GraphicsCache(e.Graphics)) Gallery.Painter.Draw(cache, Gallery.ViewInfo);
		}
	}
	// Scrolls the gallery's rows with the wheel; a click on an item clicks it.
	public class GalleryControlHandler {
		readonly GalleryControl owner;
		public GalleryControlHandler(GalleryControl owner) { this.owner = owner; }
		public void OnMouseUp(MouseEventArgs e) {
			owner.CheckViewInfo();
			// Any mouse button counts. The point is hit-tested against freshly calculated item
			// bounds; a miss does nothing, and a hit raises the click with no link.
			GalleryItemViewInfo info = owner.Gallery.ViewInfo.GetItemInfo(e.Location);
			if(info != null) owner.Gallery.RaiseItemClickEvent(null, owner.Gallery, info.Item);
		}
		public void OnMouseWheel(MouseEventArgs e) {
			StandaloneGalleryViewInfo info = owner.Gallery.ViewInfo;
			// Each wheel notch moves one row whatever the size of Delta, clamped between 0 and
			// content height minus client height. Example: RowHeight 24, ContentHeight 100, client
			// height 60. Turning down (Delta -120) from 0 gives 24, then 48 clamped to 40; turning
			// up from 0 gives -24 clamped to 0. When the content fits, the limit is 0 and it never
			// scrolls.
			info.ScrollYPosition = Math.Max(0, Math.Min(info.ScrollYPosition - Math.Sign(e.Delta) * info.RowHeight, Math.Max(0, info.ContentHeight - owner.ClientSize.Height)));
			owner.LayoutChanged();
		}
	}
	// The gallery's drawing and clicking surface: it fills the gallery control, which paints on it and takes its clicks.
	public class GalleryControlClient : Control {
		/// <summary>
		/// Fills its parent, and forwards painting and mouse-up to GalleryControl. That property
		/// must be set before the client is clicked, since OnMouseUp reads its Handler directly.
		/// </summary>
		public GalleryControlClient() { Dock = DockStyle.Fill; }
		public GalleryControl GalleryControl { get; set; }
		protected override void OnPaint(PaintEventArgs e) { InvokePaint(GalleryControl, e); }
		protected override void OnMouseUp(MouseEventArgs e) {
			base.OnMouseUp(e);
			GalleryControl.Handler.OnMouseUp(e);
		}
	}
	public class GalleryControlViewInfo : BaseStyleControlViewInfo {
		public GalleryControlViewInfo(BaseStyleControl owner) : base(owner) { }
		public GalleryControl GalleryControl { get { return (GalleryControl)Owner; } }
		public GalleryControlGallery Gallery { get { return GalleryControl.Gallery; } }
		/// <summary>
		/// The gallery view info measures its content, and CalcSizeFromClientSize of the base view
		/// info turns that client size into the control's size.
		/// </summary>
		public virtual Size CalcGalleryBestSize() { return CalcSizeFromClientSize(Gallery.ViewInfo.CalcGalleryBestSize()); }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Gallery {
	public abstract class BaseGallery {
		readonly List<GalleryItemGroup> groups = new List<GalleryItemGroup>();
		BaseGalleryViewInfo viewInfo;
		GalleryControlPainter painter;
		protected BaseGallery() {
			// Defaults are 16×16 images, 4 pixels between image and text, and group captions
			// shown. ShowItemText and StretchItems stay false, and ItemCheckMode stays None.
			ImageSize = new Size(16, 16);
			Appearance = new GalleryAppearances();
			DrawImageBackground = true;
			ShowGroupCaption = true;
			DistanceItemImageToText = 4;
		}
		public List<GalleryItemGroup> Groups { get { return groups; } }
		public Size ImageSize { get; set; }
		public GalleryAppearances Appearance { get; private set; }
		public int DistanceItemImageToText { get; set; }
		public bool DrawImageBackground { get; set; }
		public ItemCheckMode ItemCheckMode { get; set; }
		public Locations ItemImageLocation { get; set; }
		public bool ShowGroupCaption { get; set; }
		public bool ShowItemText { get; set; }
		public bool StretchItems { get; set; }
		public event GalleryItemClickEventHandler ItemClick;
		protected internal virtual BaseGalleryViewInfo CreateViewInfo() { return new StandaloneGalleryViewInfo(this); }
		protected virtual GalleryControlPainter CreatePainter() { return new GalleryControlGalleryPainter(); }
		/// <summary>
		/// View info and painter are made on first use through the virtual factories, so a derived
		/// gallery's overrides decide their types. Each one is then kept.
		/// </summary>
		public BaseGalleryViewInfo BaseViewInfo { get { return viewInfo ?? (viewInfo = CreateViewInfo()); } }
		public GalleryControlPainter Painter { get { return painter ?? (painter = CreatePainter()); } }
		// A click checks the item as the check mode says, then tells the listeners.
		public void RaiseItemClickEvent(object link, BaseGallery gallery, GalleryItem item) {
			if(ItemCheckMode == ItemCheckMode.SingleRadio || ItemCheckMode == ItemCheckMode.SingleCheck) {
				// In SingleCheck a click on the checked item leaves nothing checked. With A
				// checked, clicking A gives check false, all items are cleared and A stays false;
				// clicking B then checks only B. SingleRadio always ends with the clicked item
				// checked.
				bool check = ItemCheckMode == ItemCheckMode.SingleRadio || !item.Checked;
				// Only items reachable through Groups are cleared; the clicked item is set
				// afterwards either way.
				foreach(GalleryItemGroup group in groups) foreach(GalleryItem other in group.Items) other.Checked = false;
				item.Checked = check;
			} else if(ItemCheckMode == ItemCheckMode.Multiple) item.Checked = !item.Checked;
			// Raised after the check state changes, so handlers see the new Checked value. The
			// sender is this gallery, while the gallery argument is whatever the caller passed.
			if(ItemClick != null) ItemClick(this, new GalleryItemClickEventArgs(link, gallery, item));
		}
	}
	public class StandaloneGallery : BaseGallery {
		public StandaloneGallery(Control ownerControl) { OwnerControl = ownerControl; }
		public Control OwnerControl { get; private set; }
		/// <summary>
		/// The cast throws InvalidCastException if a CreateViewInfo override returns a view info
		/// that does not derive from StandaloneGalleryViewInfo.
		/// </summary>
		public StandaloneGalleryViewInfo ViewInfo { get { return (StandaloneGalleryViewInfo)BaseViewInfo; } }
	}
	public class GalleryControlGallery : StandaloneGallery {
		public GalleryControlGallery(GalleryControl galleryControl) : base(galleryControl) { }
		public GalleryControl GalleryControl { get { return (GalleryControl)OwnerControl; } }
		protected internal override BaseGalleryViewInfo CreateViewInfo() { return new GalleryControlGalleryViewInfo(this); }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.ViewInfo {
	public abstract class BaseGalleryViewInfo {
		readonly List<GalleryItemGroupViewInfo> groups = new List<GalleryItemGroupViewInfo>();
		protected BaseGalleryViewInfo(BaseGallery gallery) { Gallery = gallery; }
		public BaseGallery Gallery { get; private set; }
		public List<GalleryItemGroupViewInfo> Groups { get { return groups; } }
		public bool IsReady { get; set; }
		public Rectangle Bounds { get; private set; }
		public int ScrollYPosition { get; set; }
		public int ContentHeight { get; private set; }
		/// <summary>
		/// This is the height of the first laid-out item, or the bare image height before layout or
		/// with no items. With the defaults it is 16 + 2 × 4 = 24 once items exist.
		/// </summary>
		public int RowHeight { get { return groups.Count > 0 && groups[0].Items.Count > 0 ? groups[0].Items[0].Bounds.Height : Gallery.ImageSize.Height; } }
		public int ButtonPaddingWidth { get { return CalcButtonPaddingWidth(); } }
		public int ButtonPaddingHeight { get { return CalcButtonPaddingHeight(); } }
		protected virtual int CalcButtonPaddingWidth() { return 4; }
		protected virtual int CalcButtonPaddingHeight() { return 4; }
		protected virtual GalleryItemGroupViewInfo CreateGroupInfo(BaseGalleryViewInfo galleryInfo, GalleryItemGroup group) { return new GalleryItemGroupViewInfo(galleryInfo, group); }
		// Lays the groups out one under another, starting above by the scrolled height.
		public void Calc(Rectangle bounds) {
			Bounds = bounds;
			// All group and item view infos are rebuilt, so ones obtained earlier, for example
			// from GetItemInfo, no longer belong to the layout.
			groups.Clear();
			int y = bounds.Y - ScrollYPosition;
			foreach(GalleryItemGroup group in Gallery.Groups) {
				GalleryItemGroupViewInfo groupInfo = CreateGroupInfo(this, group);
				groupInfo.Calc(new Point(bounds.X, y), bounds.Width);
				groups.Add(groupInfo);
				y = groupInfo.Bounds.Bottom;
			}
			// ContentHeight leaves scrolling out: bounds.Y 0, ScrollYPosition 40 and groups ending
			// at y 60 give 100. With no groups, y stays at -ScrollYPosition and the height is 0.
			ContentHeight = y + ScrollYPosition - bounds.Y;
			IsReady = true;
		}
		public virtual Size CalcGalleryBestSize() {
			// Lays out again at the current width, or 200 when never laid out, which replaces
			// Groups and Bounds; the next CheckViewInfoCore recalculates with the real client
			// rectangle. The result is the widest group by the full content height.
			Calc(new Rectangle(0, 0, Bounds.Width > 0 ? Bounds.Width : 200, 0));
			int width = 0;
			foreach(GalleryItemGroupViewInfo group in groups) width = Math.Max(width, group.Bounds.Width);
			return new Size(width, ContentHeight);
		}
		/// <summary>
		/// Returns the first item, in layout order, whose bounds contain the point, which is in
		/// client coordinates with the scroll already applied. It returns null before any Calc or
		/// on a miss.
		/// </summary>
		public GalleryItemViewInfo GetItemInfo(Point pt) {
			foreach(GalleryItemGroupViewInfo group in groups)
				foreach(GalleryItemViewInfo item in group.Items)
					if(item.Bounds.Contains(pt)) return item;
			return null;
		}
	}
	public class StandaloneGalleryViewInfo : BaseGalleryViewInfo {
		public StandaloneGalleryViewInfo(BaseGallery gallery) : base(gallery) { }
	}
	public class GalleryControlGalleryViewInfo : StandaloneGalleryViewInfo {
		public GalleryControlGalleryViewInfo(GalleryControlGallery galleryControlGallery) : base(galleryControlGallery) { }
	}
	public class GalleryItemGroupViewInfo {
		readonly List<GalleryItemViewInfo> items = new List<GalleryItemViewInfo>();
		public GalleryItemGroupViewInfo(BaseGalleryViewInfo galleryInfo, GalleryItemGroup group) { GalleryInfo = galleryInfo; Group = group; }
		public BaseGalleryViewInfo GalleryInfo { get; private set; }
		public GalleryItemGroup Group { get; private set; }
		public List<GalleryItemViewInfo> Items { get { return items; } }
		public Rectangle Bounds { get; private set; }
		public Rectangle CaptionBounds { get; private set; }
		protected virtual GalleryItemViewInfo CreateItemViewInfo(GalleryItemGroupViewInfo groupInfo, GalleryItem item) { return new GalleryItemViewInfo(groupInfo, item); }
		protected virtual Size CalcRealGroupSize(int itemMaxWidth, int height) { return new Size(itemMaxWidth, height); }
		// Items run in rows as wide as the gallery allows; stretched items take a whole row each.
		public void Calc(Point location, int width) {
			items.Clear();
			// A caption row is reserved only when captions are shown and this group has text; it
			// is as tall as the default font plus 4 pixels.
			int captionHeight = GalleryInfo.Gallery.ShowGroupCaption && !string.IsNullOrEmpty(Group.Caption) ? AppearanceObject.DefaultFont.Height + 4 : 0;
			CaptionBounds = new Rectangle(location, new Size(width, captionHeight));
			Point offset = new Point(location.X, location.Y + captionHeight);
			int right = location.X, bottom = offset.Y, row = 0;
			foreach(GalleryItem item in Group.Items) {
				GalleryItemViewInfo info = CreateItemViewInfo(this, item);
				Size size = info.CalcItemSize(width);
				// Wraps only when the row already holds an item and the next one would pass the
				// right edge, so an item wider than the gallery sits alone on its row. Example:
				// with width 100 and items 24 wide, four fit (to 96); the fifth would reach 120
				// and starts a new row at the lowest bottom so far. Stretched items are at least
				// the full width, so each takes its own row.
				if(offset.X > location.X && offset.X + size.Width > location.X + width) {
					offset = new Point(location.X, bottom);
					row++;
				}
				info.Row = row;
				info.Size = size;
				info.UpdateLayout(offset);
				items.Add(info);
				offset.X += size.Width;
				right = Math.Max(right, info.Bounds.Right);
				bottom = Math.Max(bottom, info.Bounds.Bottom);
			}
			// Width spans the items actually placed, so it is 0 for an empty group even with a
			// caption. Height runs from the caption's top to the lowest item.
			Bounds = new Rectangle(location, CalcRealGroupSize(right - location.X, bottom - location.Y));
		}
	}
	public class GalleryItemViewInfo {
		public GalleryItemViewInfo(GalleryItemGroupViewInfo groupInfo, GalleryItem item) { GroupInfo = groupInfo; Item = item; }
		public GalleryItemGroupViewInfo GroupInfo { get; private set; }
		public GalleryItem Item { get; private set; }
		public BaseGallery Gallery { get { return GroupInfo.GalleryInfo.Gallery; } }
		public int Row { get; set; }
		public Size Size { get; set; }
		public Rectangle Bounds { get; private set; }
		public Rectangle ContentBounds { get; private set; }
		public Rectangle ImageContentBounds { get; set; }
		public Rectangle TextBounds { get; private set; }
		/// <summary>
		/// Every item in a gallery gets the same height: image height plus padding above and below.
		/// </summary>
		public virtual int GetItemHeight() { return Gallery.ImageSize.Height + 2 * GroupInfo.GalleryInfo.ButtonPaddingHeight; }
		public Size CalcItemSize(int availableWidth) {
			// Example with defaults: 16 + 2 × 4 = 24. With text shown and a caption 40 pixels
			// wide, it becomes 24 + 4 + 40 = 68. StretchItems then widens it to the available
			// width but never narrows it.
			int width = Gallery.ImageSize.Width + 2 * GroupInfo.GalleryInfo.ButtonPaddingWidth;
			if(Gallery.ShowItemText && !string.IsNullOrEmpty(Item.Caption))
				width += Gallery.DistanceItemImageToText + Gallery.Appearance.ItemCaptionAppearance.Normal.CalcTextSize(null, Item.Caption, 0).ToSize().Width;
			if(Gallery.StretchItems) width = Math.Max(width, availableWidth);
			return new Size(width, GetItemHeight());
		}
		protected virtual Rectangle CalcContentBoundsByBounds(Rectangle rect) {
			// Content is inset by one pixel on each side: a 24×24 item at (0,0) gets content
			// (1,1,22,22).
			rect.Inflate(-1, -1);
			return rect;
		}
		// Places the item at offset: the image at the left (or in the middle), the caption after it.
		protected internal virtual void UpdateLayout(Point offset) {
			Bounds = new Rectangle(offset, Size);
			ContentBounds = CalcContentBoundsByBounds(Bounds);
			Size image = Gallery.ImageSize;
			int y = ContentBounds.Y + (ContentBounds.Height - image.Height) / 2;
			// Whenever text is shown the image goes to the left, whatever ItemImageLocation says;
			// otherwise it is centred unless the location is Left. Example: content 22 wide with a
			// 16-pixel image centres it at content X + 3, and vertically at content Y + 3.
			bool left = Gallery.ShowItemText || Gallery.ItemImageLocation == Locations.Left;
			int x = left ? ContentBounds.X + GroupInfo.GalleryInfo.ButtonPaddingWidth : ContentBounds.X + (ContentBounds.Width - image.Width) / 2;
			ImageContentBounds = new Rectangle(x, y, image.Width, image.Height);
			// Text takes the rest of the content to the right of the image. With text hidden it is
			// empty, which makes DrawText skip the item.
			TextBounds = Gallery.ShowItemText ? Rectangle.FromLTRB(ImageContentBounds.Right + Gallery.DistanceItemImageToText, ContentBounds.Y, ContentBounds.Right, ContentBounds.Bottom) : Rectangle.Empty;
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Drawing {
	public class GalleryItemInfoArgs : ObjectInfoArgs {
		/// <summary>
		/// Bounds is copied from the item's view info when the args are made.
		/// </summary>
		public GalleryItemInfoArgs(GraphicsCache cache, GalleryItemViewInfo viewInfo) : base(cache) { ViewInfo = viewInfo; Bounds = viewInfo.Bounds; }
		public GalleryItemViewInfo ViewInfo { get; private set; }
		public BaseGallery Gallery { get { return ViewInfo.Gallery; } }
	}
	public class GalleryItemGroupPainter {
		public virtual void DrawCaption(GraphicsCache cache, GalleryItemGroupViewInfo info) {
			// Caption height is 0 for hidden or empty captions, so nothing is drawn for them.
			if(info.CaptionBounds.Height > 0) info.GalleryInfo.Gallery.Appearance.ItemCaptionAppearance.Normal.DrawString(cache.Graphics, info.Group.Caption, info.CaptionBounds);
		}
	}
	public class SelectableGalleryControlItemGroupPainter : GalleryItemGroupPainter { }
	public class GalleryItemPainter {
		public virtual void Draw(GalleryItemInfoArgs e) {
			// Background first, then image, then text, so a checked item's highlight lies beneath
			// its image and caption.
			DrawButton(e);
			DrawImage(e);
			DrawText(e);
		}
		public virtual void DrawButton(GalleryItemInfoArgs e) {
			// Only checked items get a background: their full bounds filled with the system
			// highlight colour.
			if(e.ViewInfo.Item.Checked) e.Cache.FillRectangle(SystemColors.Highlight, e.Bounds);
		}
		protected virtual void DrawImage(GalleryItemInfoArgs e) {
			if(e.ViewInfo.Item.Image != null) e.Graphics.DrawImage(e.ViewInfo.Item.Image, e.ViewInfo.ImageContentBounds);
		}
		protected virtual void DrawText(GalleryItemInfoArgs e) {
			if(!e.ViewInfo.TextBounds.IsEmpty) e.Gallery.Appearance.ItemCaptionAppearance.Normal.DrawString(e.Graphics, e.ViewInfo.Item.Caption, e.ViewInfo.TextBounds);
		}
	}
	public class GalleryControlGalleryItemPainter : GalleryItemPainter { }
	// Paints the item's colour (its Tag) as a swatch with a border.
	public class GalleryControlGalleryImageItemPainter : GalleryControlGalleryItemPainter {
		protected virtual Rectangle GetImageBounds(GalleryItemInfoArgs e) { return e.ViewInfo.ImageContentBounds; }
		protected virtual Pen BorderPen { get { return SystemPens.ControlDark; } }
		protected virtual bool ShouldDrawBorder { get { return true; } }
		protected override void DrawImage(GalleryItemInfoArgs e) {
			Rectangle bounds = GetImageBounds(e);
			// A Color in Tag is drawn as a filled swatch in place of the Image. Any other Tag
			// falls back to drawing the Image, and the border is drawn either way.
			if(e.ViewInfo.Item.Tag is Color) e.Cache.FillRectangle((Color)e.ViewInfo.Item.Tag, bounds);
			else base.DrawImage(e);
			if(ShouldDrawBorder) e.Graphics.DrawRectangle(BorderPen, bounds);
		}
	}
	public class GalleryControlPainter {
		GalleryItemPainter itemPainter;
		GalleryItemGroupPainter groupPainter;
		protected virtual GalleryItemPainter CreateItemPainter() { return new GalleryControlGalleryItemPainter(); }
		protected virtual GalleryItemGroupPainter CreateGroupPainter() { return new GalleryItemGroupPainter(); }
		/// <summary>
		/// Both painters are made on first use through the virtual factories and kept afterwards.
		/// </summary>
		public GalleryItemPainter ItemPainter { get { return itemPainter ?? (itemPainter = CreateItemPainter()); } }
		public GalleryItemGroupPainter GroupPainter { get { return groupPainter ?? (groupPainter = CreateGroupPainter()); } }
		public void Draw(GraphicsCache cache, BaseGalleryViewInfo info) {
			// Groups are drawn in layout order, each caption before its items, from whatever the
			// view info last calculated; nothing here recalculates it.
			foreach(GalleryItemGroupViewInfo group in info.Groups) {
				GroupPainter.DrawCaption(cache, group);
				foreach(GalleryItemViewInfo item in group.Items) ItemPainter.Draw(new GalleryItemInfoArgs(cache, item));
			}
		}
	}
	public class GalleryControlGalleryPainter : GalleryControlPainter { }
}
