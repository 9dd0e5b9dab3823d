// Missing own logic of the bars library: the bar manager, items and links, bars with the status bar's spring layout,
// container items, popup menus and the sub-menu view-info base, as far as this part's items, links and view infos call them.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.LookAndFeel;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.XtraBars.Controls;
using DevExpress.ZenmeRix.Controls.XtraBars.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
namespace DevExpress.ZenmeRix.Controls.XtraBars {
	/// <summary>
	/// Models bar items, the links that place an item on a bar or popup menu, and the containers
	/// that own those links. An item builds each link through CreateLink, which chooses the link
	/// class by name via reflection and records the link in the item's Links; Bar.AddItem also
	/// appends it to the bar's ItemLinks. A caption change on an item, or a paint style change on a
	/// link, bumps the link's LayoutVersion. A status bar splits the width left over by ordinary
	/// links among its spring links, and popup menus, container items and sub-menu view infos
	/// expose caption, draw mode and MenuAppearance.
	/// </summary>
	public interface ISpringLink {
		bool SpringAllow { get; }
		int SpringWidth { get; set; }
		int SpringMinWidth { get; }
		/// <summary>
		/// Holds the share before the minimum-width clamp; SpringWidth holds the clamped width.
		/// </summary>
		int SpringTempWidth { get; set; }
	}
	public class BarAndDockingController : Component {
		readonly UserLookAndFeel lookAndFeel = new UserLookAndFeel(null);
		public UserLookAndFeel LookAndFeel { get { return lookAndFeel; } }
		public string PaintStyleName { get; set; }
	}
	public class DefaultBarAndDockingController : Component {
		readonly BarAndDockingController controller = new BarAndDockingController();
		public BarAndDockingController Controller { get { return controller; } }
	}
	public class BarManager : Component {
		readonly List<BarItem> items = new List<BarItem>();
		public List<BarItem> Items { get { return items; } }
	}
	public class MenuAppearance {
		public readonly AppearanceObject Menu = new AppearanceObject("Menu");
		public readonly AppearanceObject MenuCaption = new AppearanceObject("MenuCaption");
	}
	public class BarItem : Component {
		string caption = string.Empty;
		int largeWidth, smallWithoutTextWidth, smallWithTextWidth;
		BarItemPaintStyle paintStyle;
		readonly List<BarItemLink> links = new List<BarItemLink>();
		public BarManager Manager { get; set; }
		public Ribbon.RibbonControl Ribbon { get; set; }
		public List<BarItemLink> Links { get { return links; } }
		public event EventHandler ItemChanged;
		/// <summary>
		/// A null caption becomes empty, and every link's layout is marked changed before
		/// ItemChanged is raised.
		/// </summary>
		public virtual string Caption { get { return caption; } set { caption = value ?? string.Empty; UpdateLinkProperty(BarLinkProperty.Caption); OnItemChanged(); } }
		/// <summary>
		/// The base item reads 0 and ignores writes, so its links count as zero width in
		/// CalcSpringWidths.
		/// </summary>
		public virtual int Width { get { return 0; } set { } }
		public virtual int LargeWidth { get { return largeWidth; } set { largeWidth = value; OnItemChanged(); } }
		public virtual int SmallWithoutTextWidth { get { return smallWithoutTextWidth; } set { smallWithoutTextWidth = value; OnItemChanged(); } }
		public virtual int SmallWithTextWidth { get { return smallWithTextWidth; } set { smallWithTextWidth = value; OnItemChanged(); } }
		public BarItemPaintStyle PaintStyle { get { return paintStyle; } set { paintStyle = value; OnItemChanged(); } }
		/// <summary>
		/// Read-only and taken from DefaultBorder; the base item has no border.
		/// </summary>
		public BorderStyles Border { get { return DefaultBorder; } }
		protected virtual BorderStyles DefaultBorder { get { return BorderStyles.NoBorder; } }
		protected internal virtual bool IsPrivateItem { get { return false; } }
		public BarItemPaintStyle RealPaintStyle(BarItemLink link) { return CalcRealPaintStyle(link); }
		/// <summary>
		/// A link's own paint style takes priority; with no link, the item's style is used.
		/// </summary>
		protected internal virtual BarItemPaintStyle CalcRealPaintStyle(BarItemLink link) { return link == null ? PaintStyle : link.PaintStyle; }
		/// <summary>
		/// Every link's layout is marked changed, whatever property is named.
		/// </summary>
		protected void UpdateLinkProperty(BarLinkProperty property) { foreach(BarItemLink link in links) link.LayoutChanged(); }
		protected virtual void OnItemChanged() { if(ItemChanged != null) ItemChanged(this, EventArgs.Empty); }
		// The link class of an item is the item's class name with "Link" after it.
		protected internal virtual BarItemLink CreateLink(BarItemLinkReadOnlyCollection links, object linkedObject) {
			// Walks from the runtime type up to object, checking each type's own assembly. An item
			// deriving from BarCustomContainerItem without its own link class therefore gets a
			// BarCustomContainerItemLink. NonPublic binding is needed because the link
			// constructors are protected internal, and a link type lacking a (links, item,
			// linkedObject) constructor makes CreateInstance throw.
			for(Type type = GetType(); type != typeof(object); type = type.BaseType) {
				Type linkType = type.Assembly.GetType(type.FullName + "Link");
				if(linkType == null) continue;
				BarItemLink link = (BarItemLink)Activator.CreateInstance(linkType, BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic, null, new object[] { links, this, linkedObject }, null);
				this.links.Add(link);
				return link;
			}
			// No type in the chain has a link class, so a plain BarItemLink is used.
			BarItemLink plain = new BarItemLink(links, this, linkedObject);
			this.links.Add(plain);
			return plain;
		}
	}
	public class BarItemLink {
		BarItemPaintStyle paintStyle;
		protected internal BarItemLink(BarItemLinkReadOnlyCollection links, BarItem item, object linkedObject) {
			Holder = links;
			Item = item;
			LinkedObject = linkedObject;
		}
		public BarItem Item { get; private set; }
		public object LinkedObject { get; private set; }
		public BarItemLinkReadOnlyCollection Holder { get; private set; }
		/// <summary>
		/// Null when there is no holder or the owner is not a Bar, for example a PopupMenu.
		/// </summary>
		public Bar Bar { get { return Holder == null ? null : Holder.Owner as Bar; } }
		public Ribbon.RibbonControl Ribbon { get { return Item.Ribbon; } }
		/// <summary>
		/// Caption and Width belong to the item, so setting them through one link changes them for
		/// every link of that item.
		/// </summary>
		public virtual string Caption { get { return Item.Caption; } set { Item.Caption = value; } }
		public virtual int Width { get { return Item.Width; } set { Item.Width = value; } }
		public BarItemPaintStyle PaintStyle { get { return paintStyle; } set { paintStyle = value; LayoutChanged(); } }
		public bool IsLinkInMenu { get { return Holder != null && Holder.Owner is PopupMenu; } }
		public Rectangle Bounds { get; set; }
		public Rectangle GlyphBounds { get; set; }
		/// <summary>
		/// Only grows, so a layout computed earlier can be checked against the current count.
		/// </summary>
		public int LayoutVersion { get; private set; }
		public virtual void LayoutChanged() { LayoutVersion++; }
		protected virtual Rectangle KeyTipItemBounds { get { return Bounds; } }
		/// <summary>
		/// Builds a new accessible object on every read.
		/// </summary>
		public Accessibility.BaseAccessible Accessible { get { return CreateAccessibleInstance(); } }
		protected virtual Accessibility.BaseAccessible CreateAccessibleInstance() { return new Accessibility.BaseAccessible(); }
	}
	public class BarItemLinkReadOnlyCollection : List<BarItemLink> {
		public BarItemLinkReadOnlyCollection(object owner) { Owner = owner; }
		public object Owner { get; private set; }
	}
	// A toolbar; as a status bar its spring links share the width the other links leave.
	public class Bar {
		public Bar() { ItemLinks = new BarItemLinkReadOnlyCollection(this); }
		public bool IsStatusBar { get; set; }
		public BarItemLinkReadOnlyCollection ItemLinks { get; private set; }
		public BarItemLink AddItem(BarItem item) {
			// The bar is passed both as holder owner and as linked object, and the link is
			// appended only after CreateLink returns.
			BarItemLink link = item.CreateLink(ItemLinks, this);
			ItemLinks.Add(link);
			return link;
		}
		/// <summary>
		/// Splits the width left over by non-spring links evenly: each spring takes what is left
		/// divided by the springs still to place, so rounding remainders go to later springs.
		/// Example: a total of 300 with 100 fixed gives 200/3 = 66, then 134/2 = 67, then 67/1 =
		/// 67. The minimum clamp can make the springs' sum exceed the space left.
		/// </summary>
		public void CalcSpringWidths(int totalWidth) {
			List<ISpringLink> springs = new List<ISpringLink>();
			int used = 0;
			foreach(BarItemLink link in ItemLinks) {
				ISpringLink spring = link as ISpringLink;
				if(spring != null && spring.SpringAllow) springs.Add(spring);
				else used += link.Width;
			}
			int left = totalWidth - used;
			for(int i = 0; i < springs.Count; i++) {
				int width = left / (springs.Count - i);
				springs[i].SpringTempWidth = width;
				springs[i].SpringWidth = Math.Max(springs[i].SpringMinWidth, width);
				left -= width;
			}
		}
	}
	public class BarCustomContainerItem : BarItem {
		public BarCustomContainerItem() { MenuAppearance = new MenuAppearance(); MenuCaption = string.Empty; }
		public MenuAppearance MenuAppearance { get; private set; }
		public string MenuCaption { get; set; }
		public MenuDrawMode MenuDrawMode { get; set; }
		public bool ShowMenuCaption { get; set; }
	}
	public class BarCustomContainerItemLink : BarItemLink {
		protected internal BarCustomContainerItemLink(BarItemLinkReadOnlyCollection links, BarItem item, object linkedObject) : base(links, item, linkedObject) { }
		/// <summary>
		/// The cast throws if the link was created for an item of another type.
		/// </summary>
		public new BarCustomContainerItem Item { get { return (BarCustomContainerItem)base.Item; } }
	}
	public class PopupMenu : Component {
		/// <summary>
		/// The menu owns its link collection, which is what IsLinkInMenu checks for.
		/// </summary>
		public PopupMenu() { MenuAppearance = new MenuAppearance(); MenuCaption = string.Empty; ItemLinks = new BarItemLinkReadOnlyCollection(this); }
		public BarManager Manager { get; set; }
		public MenuAppearance MenuAppearance { get; private set; }
		public string MenuCaption { get; set; }
		public MenuDrawMode MenuDrawMode { get; set; }
		public bool ShowCaption { get; set; }
		public BarItemLinkReadOnlyCollection ItemLinks { get; private set; }
	}
	public class SubMenuBarControl : CustomControl {
		public SubMenuBarControl(BarManager manager, BarItemLink ownerLink) : base(manager) { OwnerLink = ownerLink; }
		public BarItemLink OwnerLink { get; private set; }
	}
	public class PopupMenuBarControl : SubMenuBarControl {
		/// <summary>
		/// A popup menu's control has no owner link; the menu stands in its place.
		/// </summary>
		public PopupMenuBarControl(BarManager manager, PopupMenu menu) : base(manager, null) { Menu = menu; }
		public PopupMenu Menu { get; private set; }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraBars.Controls {
	public class CustomControl : Control {
		public CustomControl(BarManager manager) { Manager = manager; }
		public BarManager Manager { get; private set; }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraBars.ViewInfo {
	public class BarDrawParameters {
		public BarDrawParameters() { Menu = new MenuAppearance(); }
		public MenuAppearance Menu { get; private set; }
	}
	public class MouseInfoArgs {
		/// <summary>
		/// Only the location and button are copied from the mouse event.
		/// </summary>
		public MouseInfoArgs(MouseEventArgs e) { Location = e.Location; Button = e.Button; }
		public Point Location { get; private set; }
		public MouseButtons Button { get; private set; }
	}
	public class LocationInfo {
		public LocationInfo(Point showPoint) { ShowPoint = showPoint; }
		public Point ShowPoint { get; private set; }
	}
	// The menu's caption, draw mode and appearance as the menu or its container item says.
	public class CustomSubMenuBarControlViewInfo {
		public CustomSubMenuBarControlViewInfo(BarManager manager, BarDrawParameters parameters, CustomControl bar) { Manager = manager; DrawParameters = parameters; BarControl = bar; }
		public BarManager Manager { get; private set; }
		public BarDrawParameters DrawParameters { get; private set; }
		public CustomControl BarControl { get; private set; }
		protected virtual MenuAppearance PopupAppearance { get { return DrawParameters.Menu; } }
		/// <summary>
		/// Base values: an empty caption, Default draw mode and a hidden caption; derived view
		/// infos override them.
		/// </summary>
		public virtual string MenuCaption { get { return string.Empty; } }
		protected virtual MenuDrawMode DrawMode { get { return MenuDrawMode.Default; } }
		protected internal virtual bool ShowMenuCaption { get { return false; } }
		/// <summary>
		/// These public read-only properties read the protected virtuals, so overrides change what
		/// callers receive.
		/// </summary>
		public MenuAppearance Appearance { get { return PopupAppearance; } }
		public MenuDrawMode ActualDrawMode { get { return DrawMode; } }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraBars.Ribbon {
	public class RibbonControl : Control { }
	public class RibbonMiniToolbar : Component { }
	public class RibbonPageGroup : Component { }
	public class RibbonStatusBarItemLinkCollection : BarItemLinkReadOnlyCollection {
		public RibbonStatusBarItemLinkCollection(object owner) : base(owner) { }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraBars.Accessible {
	public class StaticLinkAccessible : Accessibility.BaseAccessible {
		public StaticLinkAccessible(BarItemLink link) { Link = link; }
		public BarItemLink Link { get; private set; }
		/// <summary>
		/// Reported to accessibility clients as static text.
		/// </summary>
		public override AccessibleRole Role { get { return AccessibleRole.StaticText; } }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraBars.Docking.Helpers {
	public class LayoutInfo { }
}
namespace DevExpress.ZenmeRix.Controls.XtraBars.Alignment { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Handler { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Design { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraBars.Design { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraBars.Helpers { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraBars.Localization { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraBars.Hint { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraBars.Win32 { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraBars.Docking.ViewInfo { class NamespacePlaceholder { } }
