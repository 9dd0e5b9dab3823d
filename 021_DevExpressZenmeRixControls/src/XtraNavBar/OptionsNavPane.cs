/*
 * Holds the navigation-pane options of a NavBarControl: whether the expand button, overflow panel,
 * overflow button and splitter are shown, plus the expanded width, the requested pane state, the
 * animation frame count and the popup form size. Setters return early when the value is unchanged.
 * ExpandButtonMode, ExpandedWidth, NavPaneState and AnimationFramesCount raise OnChanged with the
 * previous and new values. ShowOverflowPanel, ShowOverflowButton and ShowSplitter only call
 * NavBar.LayoutChanged, and ShowExpandButton does both. The requested NavPaneState is kept apart
 * from the internally held actual state, and the gap between the two is reported as an animation
 * in progress.
 */
using System.ComponentModel;
using DevExpress.ZenmeRix.Controls.Utils;
using System.Xml.Serialization;
using DevExpress.ZenmeRix.Controls.Utils.Controls;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Utils.Accessibility;
namespace DevExpress.ZenmeRix.Controls.XtraNavBar {
    public class OptionsNavPane : DevExpress.ZenmeRix.Controls.Utils.Controls.BaseOptions {
		/// <summary>
		/// Control whose layout the ShowExpandButton, ShowOverflowPanel, ShowOverflowButton and
		/// ShowSplitter setters refresh; only the NavBarControl constructor assigns it.
		/// </summary>
		NavBarControl navBar;
		bool showExpandButton, showOverflowPanel, showOverflowButton, showSplitter;
		ExpandButtonMode expandButtonMode;
		int expandedWidth, animationFramesCount;
		NavPaneState navPaneState;
		/// <summary>
		/// Pane state currently shown, as opposed to the requested NavPaneState; it has no public
		/// setter, and IsAnimationInProgress compares the two.
		/// </summary>
		internal NavPaneState actualNavPaneState;
		Size popupFormSize;
		internal bool allowAnimation;
        /// <summary>
        /// Copies the option values, including actualNavPaneState and the popup size, but not
        /// navBar or allowAnimation, so the copy has no control to relayout.
        /// </summary>
        public OptionsNavPane(OptionsNavPane source) {
			this.showExpandButton = source.ShowExpandButton;
			this.expandButtonMode = source.ExpandButtonMode;
			this.expandedWidth = source.ExpandedWidth;
			this.navPaneState = source.NavPaneState;
			this.animationFramesCount = source.AnimationFramesCount;
			this.actualNavPaneState = source.actualNavPaneState;
			this.popupFormSize = source.popupFormSize;
			this.showOverflowPanel = source.showOverflowPanel;
			this.showOverflowButton = source.showOverflowButton;
			this.showSplitter = source.showSplitter;
		}
        /// <summary>
        /// These defaults match the DefaultValue attributes on the properties; ExpandedWidth starts
        /// at -1 and PopupFormSize stays Size.Empty, so it is not serialized.
        /// </summary>
        public OptionsNavPane(NavBarControl navBar) {
			this.navBar = navBar;
			this.showOverflowButton = true;
			this.showExpandButton = true;
			this.showOverflowPanel = true;
			this.showSplitter = true;
			this.expandButtonMode = ExpandButtonMode.Normal;
			this.expandedWidth = -1;
			this.navPaneState = NavPaneState.Expanded;
			this.animationFramesCount = 100;
		}
		/// <summary>
		/// Follows the designer ShouldSerialize naming pattern: PopupFormSize is written only when
		/// it differs from Size.Empty, which is 0 by 0.
		/// </summary>
		protected virtual bool ShouldSerializePopupFormSize() {
			return PopupFormSize != Size.Empty;
		}
		[Browsable(false)]
		public NavBarControl NavBar { get { return navBar; } }
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraNavBar.OptionsNavPane,PopupFormSize")]
		public Size PopupFormSize {
			get { return popupFormSize; }
			// Stores the size without raising a change notification or asking for a relayout.
			set {
				popupFormSize = value;
			}
		}
		[DefaultValue(100), DXDescription("DevExpress.ZenmeRix.Controls.XtraNavBar.OptionsNavPane,AnimationFramesCount")]
		public virtual int AnimationFramesCount {
			get { return animationFramesCount; }
			set {
				if(AnimationFramesCount == value) return;
				// Values below one are clamped, so 0 or -5 is stored as 1, and 1 is what the
				// change notification reports as the new value.
				if(value < 1) value = 1;
				int prev = AnimationFramesCount;
				animationFramesCount = value;
				OnChanged(new BaseOptionChangedEventArgs("AnimationFramesCount", prev, AnimationFramesCount));
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraNavBar.OptionsNavPane,ShowExpandButton"), DefaultValue(true)]
		public virtual bool ShowExpandButton {
			get { return showExpandButton; }
			set {
				if(ShowExpandButton == value) return;
				bool prev = ShowExpandButton;
				showExpandButton = value;
				OnChanged(new BaseOptionChangedEventArgs("ShowExpandButton", prev, ShowExpandButton));
				// The change notification is raised first; the control is then asked to recompute
				// its layout.
				NavBar.LayoutChanged();
			}
		}
		[DefaultValue(true), DXDescription("DevExpress.ZenmeRix.Controls.XtraNavBar.OptionsNavPane,ShowOverflowPanel")]
		public virtual bool ShowOverflowPanel {
			get { return showOverflowPanel; }
			set {
				if(ShowOverflowPanel == value) return;
				// Unlike ShowExpandButton, this raises no change notification and only triggers a
				// relayout.
				showOverflowPanel = value;
				NavBar.LayoutChanged();
			}
		}
		[DefaultValue(true), DXDescription("DevExpress.ZenmeRix.Controls.XtraNavBar.OptionsNavPane,ShowOverflowButton")]
		public virtual bool ShowOverflowButton {
			get { return showOverflowButton; }
			set {
				if(ShowOverflowButton == value) return;
				showOverflowButton = value;
				NavBar.LayoutChanged();
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraNavBar.OptionsNavPane,ShowSplitter"), DefaultValue(true)]
		public virtual bool ShowSplitter {
			get { return showSplitter; }
			set {
				if(ShowSplitter == value) return;
				showSplitter = value;
				NavBar.LayoutChanged();
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraNavBar.OptionsNavPane,ExpandButtonMode"), DefaultValue(ExpandButtonMode.Normal)]
		public virtual ExpandButtonMode ExpandButtonMode {
			get { return expandButtonMode; }
			set {
				if(ExpandButtonMode == value) return;
				ExpandButtonMode prev = ExpandButtonMode;
				expandButtonMode = value;
				OnChanged(new BaseOptionChangedEventArgs("ExpandButtonMode", prev, ExpandButtonMode));
			}
		}
		[LocalizableAttribute(true), DefaultValue(-1), DXDescription("DevExpress.ZenmeRix.Controls.XtraNavBar.OptionsNavPane,ExpandedWidth")]
		public virtual int ExpandedWidth {
			get { return expandedWidth; }
			set {
				if(ExpandedWidth == value) return;
				int prev = ExpandedWidth;
				// No range check is done, so the default -1 and any other value are stored as
				// given.
				expandedWidth = value;
				OnChanged(new BaseOptionChangedEventArgs("ExpandedWidth", prev, ExpandedWidth));
			}
		}
		[DXDescription("DevExpress.ZenmeRix.Controls.XtraNavBar.OptionsNavPane,NavPaneState"), DefaultValue(NavPaneState.Expanded)]
		public virtual NavPaneState NavPaneState {
			get { return navPaneState; }
			set {
				if(this.NavPaneState == value) return;
				NavPaneState prev = this.NavPaneState;
				// Only the requested state changes here; actualNavPaneState keeps its value, so if
				// the two were equal before, IsAnimationInProgress becomes true until the actual
				// state is updated to match.
				navPaneState = value;
				OnChanged(new BaseOptionChangedEventArgs("NavPaneState", prev, this.NavPaneState));
			}
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual NavPaneState ActualNavPaneState {
			get { return actualNavPaneState; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public bool IsAnimationInProgress { get { return NavPaneState != ActualNavPaneState; } }
		/// <summary>
		/// Exposes the inherited ChangedCore event to code in this assembly only; add and remove
		/// forward directly to it.
		/// </summary>
		internal event DevExpress.ZenmeRix.Controls.Utils.Controls.BaseOptionChangedEventHandler Changed {
			add { ChangedCore += value; }
			remove { ChangedCore -= value; }
		}
	}
}
