/*
 * Event delegate types and enums of the docking manager. Each delegate pairs a sender with a
 * dedicated event-args type for panel activation, auto-hide containers, cancelable panel events,
 * docking and sizing phases, popup menus, tab position and visibility changes. The enums name
 * caption display modes, localizable command strings, panel states, visibility, docking sides,
 * hit-test zones and sizing sides.
 */
namespace DevExpress.ZenmeRix.Controls.XtraBars.Docking {
	public delegate void ActivePanelChangedEventHandler(object sender, ActivePanelChangedEventArgs e);
	public delegate void AutoHideContainerEventHandler(object sender, AutoHideContainerEventArgs e);
	public delegate void DockPanelCancelEventHandler(object sender, DockPanelCancelEventArgs e);
    public delegate void DockPanelEventHandler(object sender, DockPanelEventArgs e);	
	public delegate void DockingEventHandler(object sender, DockingEventArgs e);
	public delegate void EndDockingEventHandler(object sender, EndDockingEventArgs e);
	public delegate void EndSizingEventHandler(object sender, EndSizingEventArgs e);
	public delegate void PopupMenuShowingEventHandler(object sender, PopupMenuShowingEventArgs e);
	public delegate void SizingEventHandler(object sender, SizingEventArgs e);
	public delegate void StartSizingEventHandler(object sender, StartSizingEventArgs e);
	public delegate void TabsPositionChangedEventHandler(object sender, TabsPositionChangedEventArgs e);
	public delegate void VisibilityChangedEventHandler(object sender, VisibilityChangedEventArgs e);

	public enum AutoHiddenPanelCaptionShowMode { ShowForAllPanels, ShowForActivePanel }
	/// <summary>
	/// These ids carry no explicit values, so reordering them changes the integer each name maps
	/// to.
	/// </summary>
	public enum DockManagerStringId {
		CommandActivate,
		CommandClose,
		CommandFloat,
		CommandDock,
		CommandDockAsTabbedDocument,
		CommandAutoHide,
		CommandMaximize,
		CommandRestore,
		MessageFormPropertyChangedCaption,
		MessageFormPropertyChangedText
	}
	public enum DockPanelState { Regular, Sizing, Docking }
	public enum DockVisibility { Visible, Hidden, AutoHide }
	/// <summary>
	/// Float is the first member, so a default DockingStyle value is Float.
	/// </summary>
	public enum DockingStyle { Float, Top, Bottom, Left, Right, Fill }
	public enum HitTest {
		None,
		Border,
		Client,
		Caption,
		TabPanel,
		Tab,
		PrevTabButton,
		NextTabButton,
		AutoHidePanel,
		EmbeddedButtonPanel
	}
	/// <summary>
	/// Numbering starts at 1, so Bottom, Left and Right are 2, 3 and 4, and a zero value matches no
	/// named side.
	/// </summary>
	public enum SizingSide { Top = 1, Bottom, Left, Right }
}
