/*
 * Checks layout and state rules of the control library directly, with no input: MDI tiling and
 * cascading, the native MDI view's document list, the recent-colours buffer, colour galleries and
 * tooltips, tile layout, drops and animations, status-bar springs, and menu captions. Layouts are
 * forced by CheckViewInfo or by ViewInfo.Calc with a throwaway 1x1 bitmap graphics, then bounds
 * are compared against numbers worked out by hand. Tests share no state; each one builds its own
 * controls.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.XtraBars;
using DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup;
using DevExpress.ZenmeRix.Controls.XtraBars.Controls;
using DevExpress.ZenmeRix.Controls.XtraBars.Docking2010.Views;
using DevExpress.ZenmeRix.Controls.XtraBars.Docking2010.Views.NativeMdi;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraBars.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Picker;
using DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Popup.Galleries;
using DevExpress.ZenmeRix.Controls.XtraEditors.Popup;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
using Xunit;

public class ControlsTests {
	[Fact]
	public void MdiChildrenTileInColumnsAndCascade() {
		// 5 windows in 2 columns over 100x90: the first column gets 2 rows of 45 and the second
		// gets 3 rows of 30, each column 50 wide.
		Rectangle[] tiles = MdiLayoutHelper.TileLayout(5, 2, new Rectangle(0, 0, 100, 90));
		Assert.Equal(new[] { new Rectangle(0, 0, 50, 45), new Rectangle(0, 45, 50, 45), new Rectangle(50, 0, 50, 30), new Rectangle(50, 30, 50, 30), new Rectangle(50, 60, 50, 30) }, tiles);
		Rectangle[] cascade = MdiLayoutHelper.CascadeLayout(3, new Rectangle(0, 0, 800, 600));
		// Each cascaded window is 650x450 and sits 25 px further right and down than the one
		// before.
		Assert.Equal(new[] { new Rectangle(0, 0, 650, 450), new Rectangle(25, 25, 650, 450), new Rectangle(50, 50, 650, 450) }, cascade);
	}

	[Fact]
	public void NativeMdiDocumentsFollowTheirFormsAndSystemCommands() {
		NativeMdiView view = new NativeMdiView();
		Form first = new Form(), second = new Form();
		BaseDocument document = view.AddDocument(first);
		view.AddDocument(second);
		// Disposing a document's form removes that document from the view and disposes the
		// document.
		first.Dispose();
		Assert.Equal(1, view.Documents.Count);
		Assert.True(document.IsDisposed);
		// Showing the form creates the handle that the message needs.
		second.Show();
		// WM_SYSCOMMAND with SC_CLOSE, as sent by a window's system menu.
		Message close = Message.Create(second.Handle, 0x0112, new IntPtr(0xF060), IntPtr.Zero);
		// The filter reports the message as handled, and the document for the closed form is gone.
		Assert.True(view.Documents.PreFilterMessage(ref close));
		Assert.Equal(0, view.Documents.Count);
	}

	[Fact]
	public void RecentColoursBufferPushesNewestFirstAndTracksChanges() {
		CircularBuffer buffer = new CircularBuffer(new Color[10], 7);
		// Capacity 7 gives a top index of 6. The backing array holds 10.
		Assert.Equal(6, buffer.TopBound);
		buffer.PushColor(Color.Red);
		buffer.PushColor(Color.Blue);
		// Enumeration yields the newest colour first.
		Assert.Equal(new object[] { Color.Blue, Color.Red }, buffer.Cast<object>().ToArray());
		Assert.True(buffer.IsDirty);
		buffer.ResetDirtyFlag();
		Assert.False(buffer.IsDirty);
		// After 2 + 8 = 10 pushes, Count stays at the capacity of 7.
		for(int i = 0; i < 8; i++) buffer.PushColor(Color.FromArgb(i, i, i));
		Assert.Equal(7, buffer.Count);
	}

	class ColorEdit : IPopupColorEdit {
		/// <summary>
		/// Properties returns this one instance each time.
		/// </summary>
		public RepositoryItemColorPickEdit Item = new RepositoryItemColorPickEdit();
		public RepositoryItem Properties { get { return Item; } }
	}

	[Fact]
	public void ColourListsComeFromTheWebAndSystemTablesOnce() {
		WebColorsSource web = new WebColorsSource();
		// The colour array is built once and the same instance is returned on later reads.
		Assert.Same(web.Colors, web.Colors);
		Assert.Contains(Color.AliceBlue, web.Colors);
		Assert.DoesNotContain(web.Colors, c => c.IsSystemColor);
		Assert.All(new SystemGalleryUserControl.SystemColorsSource().Colors, c => Assert.True(c.IsSystemColor));
	}

	[Fact]
	public void ColourPagesListColoursSelectThemAndReportClicks() {
		// Typed as the system-colours base class; the web page reuses its gallery logic with the
		// web colour list.
		SystemGalleryUserControl page = new WebColorsGalleryUserControl(new ColorEdit());
		GalleryItemGroup group = page.GalleryControl.Gallery.Groups[0];
		Assert.Equal(new WebColorsSource().Colors.Length, group.Items.Count);
		Assert.True(page.SelectColor(Color.Tomato));
		// Selecting a colour leaves exactly one checked item.
		Assert.Single(group.Items, i => i.Checked);
		Assert.Equal("Tomato", group.Items.Single(i => i.Checked).Caption);
		// A colour missing from the list returns false.
		Assert.False(page.SelectColor(Color.FromArgb(1, 2, 3)));
		Color chosen = Color.Empty;
		page.ColorChanged += (s, e) => chosen = e.Color;
		// Raises the gallery's click path directly for the fourth item, with no mouse input.
		page.GalleryControl.Gallery.RaiseItemClickEvent(null, page.GalleryControl.Gallery, group.Items[3]);
		Assert.Equal((Color)group.Items[3].Tag, chosen);
	}

	[Fact]
	public void SwatchGalleriesSizeTheirItemsAndRows() {
		SystemGalleryControl system = new SystemGalleryControl { Size = new Size(200, 300) };
		GalleryItemGroup group = new GalleryItemGroup();
		group.Items.Add(new GalleryItem { Caption = "Red", Tag = Color.Red });
		system.Gallery.Groups.Add(group);
		system.CheckViewInfo();
		Assert.Equal(23, system.Gallery.ViewInfo.Groups[0].Items[0].Bounds.Height);
		AutomaticColorCustomGalleryControl automatic = new AutomaticColorCustomGalleryControl { Size = new Size(200, 100) };
		GalleryItemGroup one = new GalleryItemGroup();
		one.Items.Add(new GalleryItem());
		automatic.Gallery.Groups.Add(one);
		// Setting AutomaticColor writes the colour into the existing item's Tag.
		automatic.AutomaticColor = Color.Navy;
		Assert.Equal(Color.Navy, one.Items[0].Tag);
		automatic.CheckViewInfo();
		Assert.Equal(30, automatic.Gallery.ViewInfo.Groups[0].Items[0].Bounds.Height);
		ThemeColorsCutomGalleryControl theme = new ThemeColorsCutomGalleryControl { Size = new Size(80, 100) };
		// At 80 px wide with 13 px images, item 2 sits 6 px below item 0.
		theme.Gallery.ImageSize = new Size(13, 13);
		GalleryItemGroup colours = new GalleryItemGroup();
		for(int i = 0; i < 4; i++) colours.Items.Add(new GalleryItem { Tag = Color.Red });
		theme.Gallery.Groups.Add(colours);
		theme.CheckViewInfo();
		List<GalleryItemViewInfo> items = theme.Gallery.ViewInfo.Groups[0].Items;
		Assert.Equal(items[0].Bounds.Bottom + 6, items[2].Bounds.Top);
		WebSafeGalleryControl webSafe = new WebSafeGalleryControl();
		webSafe.Gallery.ImageSize = new Size(10, 10);
		// With 10 px images the expected best width is 12 * 12 + 20 + 2 = 166.
		Assert.Equal(12 * 12 + 20 + 2, webSafe.CalcBestWidth());
	}

	class FormatProvider : ITooltipFormatProvider {
		public ColorTooltipFormat TooltipFormat { get; set; }
		/// <summary>
		/// Does nothing, so the tooltip text comes only from the chosen format.
		/// </summary>
		public void RaiseTooltipShowing(ColorPickEditTooltipShowingEventArgs e) { }
	}

	[Fact]
	public void ColourTooltipsShowArgbHexKnownNameAndHsb() {
		SuperTipManager.TooltipFormatInfoBase argb = SuperTipManager.TooltipFormatInfoBase.Create(new FormatProvider { TooltipFormat = ColorTooltipFormat.Argb });
		SuperTipManager.TooltipFormatInfoBase hex = SuperTipManager.TooltipFormatInfoBase.Create(new FormatProvider { TooltipFormat = ColorTooltipFormat.Hex });
		// ARGB text leaves out an alpha of 255, and puts any other alpha first, as in "128; 1; 2;
		// 3".
		Assert.Equal("255; 99; 71", argb.GetContentText(Color.FromArgb(255, 99, 71)));
		Assert.Equal("128; 1; 2; 3", argb.GetContentText(Color.FromArgb(128, 1, 2, 3)));
		Assert.Equal("#FF6347", hex.GetContentText(Color.FromArgb(255, 99, 71)));
		// The title is the known colour name; an unnamed colour gives null.
		Assert.Equal("Tomato", hex.GetTitleText(Color.FromArgb(255, 99, 71)));
		Assert.Null(hex.GetTitleText(Color.FromArgb(1, 2, 3)));
		string hsb = new HSBSuperTipManager().FormatContent(new ColorModelUserControlAbstractBase { SelectedColor = Color.FromArgb(200, 255, 0, 0) });
		// For (200, 255, 0, 0): hue 0, saturation 100, brightness 50, and opacity shown as the raw
		// alpha 200.
		Assert.Equal(new[] { "Hue:       0.0", "Sat:        100.0", "Bright:    50.0", "Opacity: 200" }, hsb.Split(new[] { Environment.NewLine }, StringSplitOptions.RemoveEmptyEntries));
	}

	/// <summary>
	/// Every tile is 100 px with 10 px indents in a 1000x300 control. Each flag makes one item,
	/// large if true.
	/// </summary>
	static TileControl CreateTiles(Orientation orientation, params bool[] large) {
		TileControl tiles = new TileControl { Bounds = new Rectangle(0, 0, 1000, 300) };
		tiles.Properties.Orientation = orientation;
		tiles.Properties.ItemSize = 100;
		tiles.Properties.IndentBetweenItems = 10;
		TileGroup group = new TileGroup();
		tiles.Groups.Add(group);
		foreach(bool isLarge in large) group.AddItem(new TileItem { IsLarge = isLarge });
		using(Bitmap bitmap = new Bitmap(1, 1)) using(Graphics g = Graphics.FromImage(bitmap))
			tiles.ViewInfo.Calc(g, tiles.ClientRectangle);
		return tiles;
	}

	[Fact]
	public void TileGroupsPlaceSmallAndLargeItemsInColumnsAndFindNeighbours() {
		TileControl tiles = CreateTiles(Orientation.Horizontal, false, false, true, false, false, false);
		TileItemViewInfoCollection items = tiles.ViewInfo.Groups[0].Items;
		// Layout starts one indent in, at (10, 10). The next small item is at 10 + 100 + 10 = 120.
		// The large item spans 100 + 10 + 100 = 210 on the row below. Column 1 starts at 120 + 100
		// + 10 = 230.
		Assert.Equal(new Rectangle(10, 10, 100, 100), items[0].Bounds);
		Assert.Equal(new Rectangle(120, 10, 100, 100), items[1].Bounds);
		Assert.Equal(new Rectangle(10, 120, 210, 100), items[2].Bounds);
		Assert.Equal(1, items[3].Column);
		Assert.Equal(new Rectangle(230, 10, 100, 100), items[3].Bounds);
		Assert.Equal(new Rectangle(230, 120, 100, 100), items[5].Bounds);
		Assert.Same(items[0], items.GetItemFromLeft(items[1]));
		Assert.Same(items[1], items.GetItemFromRight(items[0]));
		Assert.Same(items[2], items.GetItemFromBottom(items[0], 0));
		// (235, 125) lies inside items[5], which covers x 230–330 and y 120–220.
		Assert.Same(items[5], items.GetItemByPoint(new Point(235, 125)));
		Assert.Equal(4, tiles.ViewInfo.Groups[0].CalcBestRowCount());
		// (200, 150) lies inside the large item, which covers x 10–220 and y 120–220.
		Assert.Same(items[2], tiles.CalcHitInfo(new Point(200, 150)).ItemInfo);
	}

	[Fact]
	public void TileElementsPlaceTextAndImageByAlignment() {
		TileControl tiles = new TileControl { Bounds = new Rectangle(0, 0, 400, 300) };
		tiles.Properties.ItemSize = 100;
		TileGroup group = new TileGroup();
		tiles.Groups.Add(group);
		TileItem item = group.AddItem(new TileItem());
		item.Elements.Add(new TileItemElement { Text = "Mail", TextAlignment = TileItemContentAlignment.BottomRight });
		item.Elements.Add(new TileItemElement { Image = new Bitmap(20, 10), ImageAlignment = TileItemContentAlignment.MiddleCenter });
		using(Bitmap bitmap = new Bitmap(1, 1)) using(Graphics g = Graphics.FromImage(bitmap))
			tiles.ViewInfo.Calc(g, tiles.ClientRectangle);
		TileItemViewInfo info = tiles.ViewInfo.Groups[0].Items[0];
		Rectangle content = info.ContentBounds;
		Assert.Equal(content.Right, info.Elements[0].TextBounds.Right);
		Assert.Equal(content.Bottom, info.Elements[0].TextBounds.Bottom);
		// MiddleCenter centres the 20x10 image in the content area.
		Assert.Equal(new Rectangle(content.X + (content.Width - 20) / 2, content.Y + (content.Height - 10) / 2, 20, 10), info.Elements[1].ImageBounds);
		// (120 - 40) / 2 = 40 and (80 - 20) / 2 = 30.
		Assert.Equal(new Rectangle(40, 30, 40, 20), TileItemCalculator.LayoutContent(new Rectangle(0, 0, 120, 80), new Size(40, 20), TileItemContentAlignment.MiddleCenter, Point.Empty));
		// ZoomInside keeps the aspect ratio: 200x100 fits into 50x50 at a scale of 0.25, giving
		// 50x25.
		Assert.Equal(new Size(50, 25), TileItemImageScaleModeHelper.ScaleImage(new Size(50, 50), new Size(200, 100), TileItemImageScaleMode.ZoomInside));
	}

	[Fact]
	public void DropSideFollowsTheDraggedItemsOrigin() {
		TileControl tiles = CreateTiles(Orientation.Horizontal, false, false, false);
		TileItemViewInfoCollection items = tiles.ViewInfo.Groups[0].Items;
		TileControlDropInfo drop = new TileControlDropInfo { ItemInfo = items[0] };
		items[2].DragOrigin = new Point(0, 60);
		// The target items[0] covers x 10–110. A drag origin x of 0 gives Left and 90 gives Right.
		Assert.Equal(TileControlDropSide.Left, drop.GetDropSide(items[2]));
		items[2].DragOrigin = new Point(90, 60);
		Assert.Equal(TileControlDropSide.Right, drop.GetDropSide(items[2]));
		TileControlDropInfo groupDrop = new TileControlDropInfo { GroupInfo = tiles.ViewInfo.Groups[0] };
		items[2].DragOrigin = new Point(1000, 0);
		Assert.Equal(TileControlDropSide.Right, groupDrop.GetDropSide(items[2]));
		groupDrop.InsertIntoGroup = true;
		// With InsertIntoGroup set, a group drop has no side.
		Assert.Equal(TileControlDropSide.None, groupDrop.GetDropSide(items[2]));
	}

	[Fact]
	public void TileAnimationsMoveBoundsAndFinish() {
		TileControl tiles = CreateTiles(Orientation.Horizontal, false);
		TileItemViewInfo item = tiles.ViewInfo.Groups[0].Items[0];
		// The item starts at (10, 10, 100, 100). The grow target is 10 px larger on each side, (0,
		// 0, 120, 120).
		TileItemBoundsAnimationInfo grow = new TileItemBoundsAnimationInfo(item, 1000, TileItemAnimationBehavior.MakeContentAlwaysVisible, TileItemAnimationType.Default, 10, true);
		grow.SetTick(grow.BeginTick + 5000000L);
		grow.FrameStep();
		// 5,000,000 ticks is half of 1000 ms, so the render bounds are halfway, and the render
		// image stays in use while the animation runs.
		Assert.Equal(new Rectangle(5, 5, 110, 110), item.RenderImageBounds);
		Assert.True(item.UseRenderImage);
		grow.SetTick(grow.BeginTick + 20000000L);
		grow.FrameStep();
		// Past the end the bounds reach the target and the render image is switched off.
		Assert.Equal(new Rectangle(0, 0, 120, 120), item.RenderImageBounds);
		Assert.False(item.UseRenderImage);
		TileHoverOpacityAnimationInfo hover = new TileHoverOpacityAnimationInfo(item, 100, true);
		hover.SetTick(hover.BeginTick + 10000000L);
		hover.FrameStep();
		// 10,000,000 ticks is past the 100 ms duration, so opacity is at full and hovering has
		// ended.
		Assert.Equal(1f, item.HoverOpacity);
		Assert.False(item.IsHoveringAnimation);
		TileItemTextAnimationInfo text = new TileItemTextAnimationInfo(item, TileItemContentAnimationType.ScrollDown, 1000);
		text.SetTick(text.BeginTick + 5000000L);
		text.FrameStep();
		Assert.True(item.IsChangingText);
		// Halfway through ScrollDown, the render image's top is half the item's height above the
		// item's top.
		Assert.Equal(item.Bounds.Y - item.Bounds.Height / 2, item.RenderImageBounds.Y);
	}

	[Fact]
	public void StatusBarStaticItemsKeepTheirSettingsAndShareSpringWidth() {
		BarStaticItem fixedItem = new BarStaticItem { Caption = "Ready" };
		fixedItem.AutoSize = BarStaticItemSize.None;
		// With AutoSize None, the item has a default width of 32.
		Assert.Equal(32, fixedItem.Width);
		fixedItem.Width = 80;
		fixedItem.LeftIndent = -3;
		// A negative indent is stored as 0.
		Assert.Equal(0, fixedItem.LeftIndent);
		// With no link, the item paints its caption only.
		Assert.Equal(BarItemPaintStyle.Caption, fixedItem.RealPaintStyle(null));
		BarStaticItem spring = new BarStaticItem { AutoSize = BarStaticItemSize.Spring };
		BarStaticItem spring2 = new BarStaticItem { AutoSize = BarStaticItemSize.Spring };
		Bar status = new Bar { IsStatusBar = true };
		status.AddItem(fixedItem);
		BarItemLink link = status.AddItem(spring);
		status.AddItem(spring2);
		Assert.IsType<BarStaticItemLink>(link);
		status.CalcSpringWidths(300);
		// On a 300 px status bar the fixed item takes 80, and the two springs share 220, so each
		// gets 110.
		Assert.Equal(110, ((ISpringLink)link).SpringWidth);
		Assert.Equal(110, link.Width);
		Assert.True(((ISpringLink)link).SpringAllow);
		// Outside a status bar, spring sizing is not allowed.
		Assert.False(((ISpringLink)new Bar().AddItem(new BarStaticItem { AutoSize = BarStaticItemSize.Spring })).SpringAllow);
		PopupMenu menu = new PopupMenu();
		// A link inside a popup menu paints the caption with its glyph.
		Assert.Equal(BarItemPaintStyle.CaptionGlyph, fixedItem.RealPaintStyle(fixedItem.CreateLink(menu.ItemLinks, menu)));
	}

	[Fact]
	public void MenuCaptionsComeFromThePopupMenuOrContainerItem() {
		PopupMenu menu = new PopupMenu { MenuCaption = "Edit", ShowCaption = true, MenuDrawMode = MenuDrawMode.LargeImagesText };
		// Caption, show flag, draw mode and appearance are all read from the popup menu.
		PopupMenuBarControlViewInfo popup = new PopupMenuBarControlViewInfo(null, new BarDrawParameters(), new PopupMenuBarControl(null, menu));
		Assert.Equal("Edit", popup.MenuCaption);
		Assert.True(popup.ShowMenuCaption);
		Assert.Equal(MenuDrawMode.LargeImagesText, popup.ActualDrawMode);
		Assert.Same(menu.MenuAppearance, popup.Appearance);
		BarCustomContainerItem item = new BarCustomContainerItem { MenuCaption = "File" };
		BarItemLink link = item.CreateLink(new BarItemLinkReadOnlyCollection(null), null);
		SubMenuBarControlViewInfo sub = new SubMenuBarControlViewInfo(null, new BarDrawParameters(), new SubMenuBarControl(null, link));
		Assert.Equal("File", sub.MenuCaption);
		// A container item's submenu keeps the caption but does not show it.
		Assert.False(sub.ShowMenuCaption);
		// With no menu, the caption is empty rather than null.
		Assert.Equal(string.Empty, new PopupMenuBarControlViewInfo(null, new BarDrawParameters(), new PopupMenuBarControl(null, null)).MenuCaption);
	}

	[Fact]
	public void SelectablePanelTakesFocus() {
		Form form = new Form();
		SelectablePanel panel = new SelectablePanel();
		form.Controls.Add(panel);
		form.Show();
		// The panel can take focus once its form is shown.
		Assert.True(panel.CanSelect);
		Assert.True(panel.Focus());
		form.Close();
	}
}
