/*
 * Shared enums and event delegate types of the bar system. The enums cover animation, button and
 * border styles, docking permissions and positions, caption alignment, event timing, link
 * alignment, paint styles, visibility, link actions and properties, MDI list and merge settings,
 * bar state, static item sizing and menu drawing. Each delegate pairs a sender with a specific
 * event-args type for custom drawing, merging, customization forms, toolbar creation, link and
 * item events, popup menu queries, shortcuts and toolbar context menus.
 */
using System;
using System.Drawing.Design;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraBars.Docking;
using DevExpress.ZenmeRix.Controls.XtraBars.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraBars.Alignment;
using DevExpress.ZenmeRix.Controls.XtraEditors.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraBars.Controls;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Handler;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Design;
using DevExpress.ZenmeRix.Controls.XtraBars.Design;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Drawing;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
using DevExpress.ZenmeRix.Controls.XtraBars.Docking.Helpers;
using DevExpress.ZenmeRix.Controls.XtraBars.Helpers;
using DevExpress.ZenmeRix.Controls.XtraBars.Localization;
using DevExpress.ZenmeRix.Controls.XtraBars.Hint;
using DevExpress.ZenmeRix.Controls.XtraBars.Win32;
using DevExpress.ZenmeRix.Controls.XtraEditors.Popup;
using DevExpress.ZenmeRix.Controls.XtraBars.Docking.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraTab;
using DevExpress.ZenmeRix.Controls.XtraTab.ViewInfo;
namespace DevExpress.ZenmeRix.Controls.XtraBars {
    public enum AnimationType { System, None, Slide, Fade, Unfold, Random }
    public enum BarButtonStyle { Default, DropDown, Check }
    /// <summary>
    /// Each docking place has its own bit, so several can be allowed at once. All is 63, the sum
    /// 1+2+4+8+16+32 of every single flag.
    /// </summary>
    [Flags]
    public enum BarCanDockStyle {
        Floating = 1,
        Left = 2,
        Top = 4,
        Right = 8,
        Bottom = 16,
        Standalone = 32,
        All = 63
    }
    /// <summary>
    /// Unlike BarCanDockStyle, this is a plain sequence starting at 0, so the same names carry
    /// different numbers: Left is 1 here but 2 there, and Top is 2 here but 4 there, so a value of
    /// one enum cannot be cast into the other.
    /// </summary>
    public enum BarDockStyle { None, Left, Top, Right, Bottom, Standalone }
    public enum BarItemBorderStyle { None, Single, Lowered, Raised }
    public enum BarItemCaptionAlignment { Left, Top, Right, Bottom }
    public enum BarItemEventFireMode { Default, Immediate, Postponed }
    public enum BarItemLinkAlignment { Default, Left, Right }
    public enum BarItemPaintStyle { Standard, Caption, CaptionInMenu, CaptionGlyph }
    public enum BarItemVisibility { Always, Never, OnlyInCustomizing, OnlyInRuntime }
    /// <summary>
    /// Kinds of link interaction, ranging from customizing selection through key and mouse clicks,
    /// dragging and highlighting to pressing and mouse movement.
    /// </summary>
    public enum BarLinkAction {
        CustomizeSelect,
        KeyClick,
        MouseClick,
        MouseDoubleClick,
        StartDrag,
        DropSelect,
        KeyboardHighlight,
        Highlight,
        UnHighlight,
        Press,
        PressArrow,
        MouseMove
    }
    public enum BarLinkProperty { Caption, ImageIndex, Visibility, Width, Enabled }
    public enum BarMdiChildrenListShowCheckMode { Check, Glyph }
    /// <summary>
    /// MDI menu merge timing, ordered from always merging to never merging.
    /// </summary>
    public enum BarMdiMenuMergeStyle { Always, WhenChildActivated, OnlyWhenChildMaximized, Never }
    public enum BarMenuMerge { Add, Replace, MergeItems, Remove }
    public enum BarState { Collapsed, Expanded }
    public enum BarStaticItemSize { None, Content, Spring }
    public enum MenuDrawMode { Default, SmallImagesText, LargeImagesText, LargeImagesTextDescription }

    /// <summary>
    /// Each handler type below takes the sender plus its own event-args class, so subscribers
    /// receive the typed data directly.
    /// </summary>
    public delegate void BarCustomDrawEventHandler(object sender, BarCustomDrawEventArgs e);
    public delegate void BarManagerMergeEventHandler(object sender, BarManagerMergeEventArgs e);
    public delegate void CreateCustomizationFormEventHandler(object sender, CreateCustomizationFormEventArgs e);
    public delegate void CreateToolbarEventHandler(object sender, CreateToolbarEventArgs e);
    public delegate void HighlightedLinkChangedEventHandler(object sender, HighlightedLinkChangedEventArgs e);
    public delegate void ItemCancelEventHandler(object sender, ItemCancelEventArgs e);
    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);
    public delegate void LinkEventHandler(object sender, LinkEventArgs e);
    public delegate void ListItemClickEventHandler(object sender, ListItemClickEventArgs e);
    public delegate void QueryShowPopupMenuEventHandler(object sender, QueryShowPopupMenuEventArgs e);
    public delegate void ShortcutItemClickEventHandler(object sender, ShortcutItemClickEventArgs e);
    public delegate void ShowToolbarsContextMenuEventHandler(object sender, ShowToolbarsContextMenuEventArgs e);
}
