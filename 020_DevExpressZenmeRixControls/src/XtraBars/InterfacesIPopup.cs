/*
 * Contracts for bar popups and the controls that host them. IPopup keeps a parent popup, and
 * OpenPopup takes both a location and a parent, so child popups form a chain. It also reports
 * bounds, the owning link, highlight rules and whether a timer may close it. PopupControl wraps a
 * showable control with CloseUp and Popup events and exposes its IPopup. The last two interfaces
 * receive window activation, controller changes and controller disposal.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraBars.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraBars.Controls;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon;

namespace DevExpress.ZenmeRix.Controls.XtraBars {
    public interface IPopup {
        IPopup ParentPopup { get; set; }
        void ClosePopup();
        void OpenPopup(LocationInfo locInfo, IPopup parentPopup);
        bool IsPopupOpened { get; }
        bool CanShowPopup { get; }
        Rectangle Bounds { get; }
        Rectangle PopupOwnerRectangle { get; }
        Rectangle PopupChildForceBounds { get; }
        object PopupCreator { get; }
        BarItemLink OwnerLink { get; }
        CustomControl CustomControl { get; }
        /// <summary>
        /// Asks this popup whether the given popup may open as its child.
        /// </summary>
        bool CanOpenAsChild(IPopup popup);
        bool ContainsLink(BarItemLink link);
        bool LockHighlight(BarItemLink newLink);
        bool CanHighlight(BarItemLink link);
        bool CanCloseByTimer { get;}
        Form PopupForm { get; }
        void OnMouseWheel(MouseEventArgs e);
        RibbonMiniToolbar RibbonToolbar { get; }
    }

    public interface PopupControl {
        object Activator { get; set; }
        event EventHandler CloseUp;
        event EventHandler Popup;
        void ShowPopup(BarManager manager, Point p);
        void HidePopup();
        bool CanShowPopup { get; }
        bool Visible { get; }
        Rectangle Bounds { get; }
        IPopup IPopup { get; }
    }

	public interface ISupportWindowActivate {
		void Activate();
		void Deactivate();
	}
    public interface IBarAndDockingControllerClient {
        /// <summary>
        /// Clients are told both when the controller changes and when it is disposed.
        /// </summary>
        void OnControllerChanged(BarAndDockingController controller);
        void OnDisposed(BarAndDockingController controller);
    }
}
