/*
 * Supplies the menu appearance, caption and draw mode for drop-down submenus and for popup menus.
 * Each view info narrows the base bar control to its own control type. It then reads settings from
 * the container item link that owns the submenu, or from the popup's menu. When the control or
 * that source is missing, it falls back to the base appearance, an empty caption and the default
 * draw mode.
 */
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraBars.Controls;
namespace DevExpress.ZenmeRix.Controls.XtraBars.ViewInfo {
	public class SubMenuBarControlViewInfo : CustomSubMenuBarControlViewInfo {
		public SubMenuBarControlViewInfo(BarManager manager, BarDrawParameters parameters, Controls.CustomControl bar) : base(manager, parameters, bar) { }
		/// <summary>
		/// Uses "as", so a control of another type yields null, and every getter below then treats
		/// the source as absent.
		/// </summary>
		public virtual SubMenuBarControl BarControl {
			get {
				return base.BarControl as SubMenuBarControl;
			}
		}
		protected override MenuAppearance PopupAppearance {
			get {
				// Only an owner linked through a container item link carries a menu appearance;
				// any other owner link uses the base appearance.
				if(BarControl != null && BarControl.OwnerLink is BarCustomContainerItemLink) {
					BarCustomContainerItemLink link = BarControl.OwnerLink as BarCustomContainerItemLink;
					return link.Item.MenuAppearance;
				}
				return base.PopupAppearance;
			}
		}
		public BarCustomContainerItem Item {
			get {
				if(ItemLink != null) return ItemLink.Item;
				return null;
			}
		}
		public BarCustomContainerItemLink ItemLink {
			get {
				if(BarControl != null) return BarControl.OwnerLink as BarCustomContainerItemLink;
				return null;
			}
		}
		public override string MenuCaption {
			get {
				if(Item == null) return string.Empty;
				return Item.MenuCaption;
			}
		}
		protected override MenuDrawMode DrawMode {
			get {
				if(Item != null) return Item.MenuDrawMode;
				return MenuDrawMode.Default;
			}
		}
		protected internal override bool ShowMenuCaption {
			get {
				// The caption shows only when the item exists, its caption text is non-empty and
				// the item's own flag allows it.
				return Item != null && MenuCaption.Length > 0 && Item.ShowMenuCaption;
			}
		}
	}
	public class PopupMenuBarControlViewInfo : CustomSubMenuBarControlViewInfo {
		public PopupMenuBarControlViewInfo(BarManager manager, BarDrawParameters parameters, Controls.CustomControl bar) : base(manager, parameters, bar) {}
		/// <summary>
		/// Narrowed the same way; a null here makes Menu null, so the caption is empty and hidden.
		/// </summary>
		public virtual PopupMenuBarControl BarControl {
			get {
				return base.BarControl as PopupMenuBarControl;
			}
		}
		protected override MenuAppearance PopupAppearance {
			get {
				if(BarControl != null && BarControl.Menu != null)
					return BarControl.Menu.MenuAppearance;
				return base.PopupAppearance;
			}
		}
		public PopupMenu Menu {
			get {
				if(BarControl != null) return BarControl.Menu;
				return null;
			}
		}
		public override string MenuCaption {
			get {
				if(Menu == null) return string.Empty;
				return Menu.MenuCaption;
			}
		}
		protected override MenuDrawMode DrawMode {
			get {
				if(Menu != null) return Menu.MenuDrawMode;
				return MenuDrawMode.Default;
			}
		}
		protected internal override bool ShowMenuCaption {
			get {
				return Menu != null && MenuCaption.Length > 0 && Menu.ShowCaption;
			}
		}
	}
}
