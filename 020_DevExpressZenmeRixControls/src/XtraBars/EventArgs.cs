// Missing own logic of the bars, docking and alert libraries: the event argument classes their delegates name.
using System;
namespace DevExpress.ZenmeRix.Controls.XtraBars {
	/// <summary>
	/// None of these classes adds data. Each is an empty EventArgs subtype that only gives a bars
	/// delegate its own argument type, so a handler receives nothing beyond the sender and an
	/// instance.
	/// </summary>
	public class BarCustomDrawEventArgs : EventArgs { }
	public class BarManagerMergeEventArgs : EventArgs { }
	public class CreateCustomizationFormEventArgs : EventArgs { }
	public class CreateToolbarEventArgs : EventArgs { }
	public class HighlightedLinkChangedEventArgs : EventArgs { }
	public class ItemCancelEventArgs : EventArgs { }
	public class ItemClickEventArgs : EventArgs { }
	public class LinkEventArgs : EventArgs { }
	public class ListItemClickEventArgs : EventArgs { }
	public class QueryShowPopupMenuEventArgs : EventArgs { }
	public class ShortcutItemClickEventArgs : EventArgs { }
	public class ShowToolbarsContextMenuEventArgs : EventArgs { }
}
namespace DevExpress.ZenmeRix.Controls.XtraBars.Docking {
	/// <summary>
	/// The docking arguments are likewise empty; a handler can tell which event fired only by the
	/// delegate it was attached to, not by any property.
	/// </summary>
	public class ActivePanelChangedEventArgs : EventArgs { }
	public class AutoHideContainerEventArgs : EventArgs { }
	public class DockPanelCancelEventArgs : EventArgs { }
	public class DockPanelEventArgs : EventArgs { }
	public class DockingEventArgs : EventArgs { }
	public class EndDockingEventArgs : EventArgs { }
	public class EndSizingEventArgs : EventArgs { }
	public class PopupMenuShowingEventArgs : EventArgs { }
	public class SizingEventArgs : EventArgs { }
	public class StartSizingEventArgs : EventArgs { }
	public class TabsPositionChangedEventArgs : EventArgs { }
	public class VisibilityChangedEventArgs : EventArgs { }
}
namespace DevExpress.ZenmeRix.Controls.XtraBars.Alerter {
	/// <summary>
	/// The alert window arguments follow the same pattern: empty EventArgs subtypes that carry no
	/// form, button or cancel value for a handler to read.
	/// </summary>
	public class AlertButtonClickEventArgs : EventArgs { }
	public class AlertButtonDownChangedEventArgs : EventArgs { }
	public class AlertClickEventArgs : EventArgs { }
	public class AlertEventArgs : EventArgs { }
	public class AlertFormClosingEventArgs : EventArgs { }
	public class AlertFormEventArgs : EventArgs { }
	public class AlertFormLoadEventArgs : EventArgs { }
	public class AlertFormWidthEventArgs : EventArgs { }
}
