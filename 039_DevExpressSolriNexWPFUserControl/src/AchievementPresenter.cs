/*
 * Displays one achievement and shows its hint popup when the pointer rests on it. OnApplyTemplate
 * finds the root, popup and sharing-icon parts and hooks mouse events on the root. Entering the
 * root starts a short timer when ShowFileLocation is set. When the timer fires, control returns to
 * the UI thread, which asks EditorHintManager to show the hint unless the popup is already open.
 * The IEditorHintContainer members give that manager the popup's open state, screen bounds and
 * opacity. Setting FileLocation splits the path into the internal FileDirectory and FileName
 * properties.
 */
using System;
using System.IO;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Input;
using System.Timers;
using System.Windows.Media;
using DevExpress.SolriNex.Core;
using Graph = System.Windows.Media;
using Action = System.Action;
using Graph3d = System.Windows.Media.Media3D;

namespace DevExpress.SolriNex.WPFUserControls {
    public class AchievementPresenter : ImageTextItem, IEditorHintContainer {
        public static readonly DependencyProperty IsAchievedProperty;
        public static readonly DependencyProperty CategoryNameProperty;
        public static readonly DependencyProperty HintProperty;
        public static readonly DependencyProperty FileLocationProperty;
        public static readonly DependencyProperty ShowFileLocationProperty;
        public static readonly DependencyProperty FileDirectoryProperty;
        public static readonly DependencyProperty FileNameProperty;
        public static readonly DependencyProperty ShowSharingProperty;
        /// <summary>
        /// Names of parts looked up in the control template; a part that is missing leaves its
        /// field null, and every member that uses it checks for that.
        /// </summary>
        const string STR_RootName = "root";
        const string STR_PopupName = "popup";
        const string STR_PopupRootName = "popupRoot";
        const string STR_SharingIconsName = "uxSharingIcons";
        /// <summary>
        /// Delay in seconds that the pointer must stay over the root before the hint opens.
        /// </summary>
        const double ShowHintIntervalSeconds = 0.2;

        public AchievementPresenter() {
            DefaultStyleKey = typeof(AchievementPresenter);
            // For 0.2 s the Milliseconds component is 200, so the timer interval is 200 ms. Timer
            // is System.Timers.Timer, whose Elapsed event is raised off the UI thread.
            _HintTimer = new Timer(TimeSpan.FromSeconds(ShowHintIntervalSeconds).Milliseconds);
            _HintTimer.Elapsed += _HintTimer_Elapsed;
        }
        /// <summary>
        /// Template parts cached by OnApplyTemplate; each is null until a template is applied or
        /// when the template lacks that part.
        /// </summary>
        FrameworkElement _Root;
        FrameworkElement _PopupRoot;
        ShareIconsContainer _SharingIcons;
        Popup _Popup;
        Timer _HintTimer;
        static void OnFileLocationChanged(DependencyObject obj, DependencyPropertyChangedEventArgs args) {
            ((AchievementPresenter)obj).OnFileLocationChanged((string)args.OldValue, (string)args.NewValue);
        }
        void BindPopup(Popup popup) {
            if(popup == null)
                return;
            // When the popup uses custom placement, it goes at the target's left edge and 10 px
            // above its bottom. For a 40 px tall target the point is (0, 30), so the popup
            // overlaps the target's last 10 px.
            popup.CustomPopupPlacementCallback +=
                (popupSize, targetSize, offset) => new[] { new CustomPopupPlacement() { Point = new Point(0, targetSize.Height - 10) } };
        }
        void HookEvents(FrameworkElement element) {
            if(element == null)
                return;
            element.MouseEnter += _Root_MouseEnter;
            element.MouseLeave += _Root_MouseLeave;
        }

        void UnhookEvents(FrameworkElement element) {
            if(element == null)
                return;
            element.MouseEnter -= _Root_MouseEnter;
            element.MouseLeave -= _Root_MouseLeave;
        }
        void StartHintTimer() { _HintTimer.Start(); }

        void StopHintTimer() { _HintTimer.Stop(); }

        /// <summary>
        /// The check stops the hint from being shown again while the popup is already open.
        /// </summary>
        void ShowHintIfInactive() {
            if(!HintIsActive)
                ShowHint();
        }

        void _Root_MouseLeave(object sender, MouseEventArgs e) {
            // Stopping the timer here means the hint opens only if the pointer stays for the full
            // 200 ms; leaving does not close a hint that is already open.
            StopHintTimer();

            if (_SharingIcons != null)
                _SharingIcons.Visibility = Visibility.Collapsed;
        }

        void _Root_MouseEnter(object sender, MouseEventArgs e) {
            if(ShowFileLocation)
                StartHintTimer();            
            
            // ShowSharing defaults to true, so the icons appear on hover unless it is turned off.
            if (_SharingIcons != null && ShowSharing)
                _SharingIcons.Visibility = Visibility.Visible;
        }        
        #region IEditorHintContainer Members

        /// <summary>
        /// Returns false when the template has no popup, which reports that nothing could be shown.
        /// </summary>
        bool IEditorHintContainer.ShowHint() {
            if(_Popup == null)
                return false;
            _Popup.IsOpen = true;
            return true;
        }

        void IEditorHintContainer.CloseHint() {
            if(_Popup == null)
                return;
            _Popup.IsOpen = false;
        }

        /// <summary>
        /// Screen rectangle of the popup content. PointToScreen gives device coordinates, and
        /// position and size are truncated to whole numbers. Empty when the popup has no
        /// FrameworkElement child.
        /// </summary>
        System.Drawing.Rectangle IEditorHintContainer.HintBounds {
            get {
                if(_PopupRoot == null)
                    return System.Drawing.Rectangle.Empty;
                var origin = _PopupRoot.PointToScreen(new Point(0, 0));
                return new System.Drawing.Rectangle(new System.Drawing.Point((int)origin.X, (int)origin.Y),
                    new System.Drawing.Size((int)_PopupRoot.ActualWidth, (int)_PopupRoot.ActualHeight));
            }
        }


        bool IEditorHintContainer.CursorTrackingEnabled {
            get { return true; }
        }

        public bool HintIsActive {
            get { return _Popup != null && _Popup.IsOpen; }
        }

        /// <summary>
        /// Opacity is applied to the popup's content, not to the Popup itself; reads give 0.0 and
        /// writes are ignored when there is no content.
        /// </summary>
        double IEditorHintContainer.HintOpacity {
            get {
                return _PopupRoot == null ? 0.0 : _PopupRoot.Opacity;
            }
            set {
                if(_PopupRoot == null)
                    return;
                _PopupRoot.Opacity = value;
            }
        }

        object IEditorHintContainer.HintTarget {
            get { return _Root; }
        }

        /// <summary>
        /// Same calculation as HintBounds, applied to the root part; Empty before a template with a
        /// root is applied.
        /// </summary>
        System.Drawing.Rectangle IEditorHintContainer.HintTargetBounds {
            get {
                if(_Root == null)
                    return System.Drawing.Rectangle.Empty;
                var origin = _Root.PointToScreen(new Point(0, 0));
                return new System.Drawing.Rectangle(new System.Drawing.Point((int)origin.X, (int)origin.Y),
                    new System.Drawing.Size((int)_Root.ActualWidth, (int)_Root.ActualHeight));
            }
        }

        bool IEditorHintContainer.ExtendAvailabilityBoundsToTarget {
            get { return true; }
        }

        /// <summary>
        /// A fixed value of 1000, returned to callers through the interface.
        /// </summary>
        public int DelayIntervalBeforeClose {
            get { return 1000; }
        }

        public bool ExtendAvailabilityBoundsToCursor {
            get { return true; }
        }

        public bool HasDelayIntervalBeforeClose {
            get { return true; }
        }

        /// <summary>
        /// Handlers added to this event are discarded and it is never raised, so subscribers are
        /// never notified.
        /// </summary>
        event EventHandler IEditorHintContainer.HintLocationChanged {
            add { }
            remove { }
        }

        #endregion

        void _HintTimer_Elapsed(object sender, ElapsedEventArgs e) {
            // Stopping first keeps the auto-resetting timer from firing again every 200 ms.
            // BeginInvoke moves the show call onto the dispatcher thread, because popup state can
            // only be changed there.
            StopHintTimer();
            Dispatcher.BeginInvoke((Action)ShowHintIfInactive);
        }
        protected virtual void OnFileLocationChanged(string oldValue, string newValue) {
            string value = newValue;
            // A null or empty path keeps the previous FileDirectory and FileName. Otherwise
            // "C:\docs\a.txt" gives "C:\docs" and "a.txt".
            if(String.IsNullOrEmpty(value))
                return;

            FileDirectory = Path.GetDirectoryName(value);
            FileName = Path.GetFileName(value);
        }

        public override void OnApplyTemplate() {
            base.OnApplyTemplate();
            // Handlers are removed from the previous root first, so a re-applied template does not
            // leave them on a discarded element.
            UnhookEvents(_Root);
            _Root = GetTemplateChild(STR_RootName) as FrameworkElement;
            _Popup = GetTemplateChild(STR_PopupName) as Popup;

            if (_Popup != null)
                _PopupRoot = _Popup.Child as FrameworkElement;

            _SharingIcons = GetTemplateChild(STR_SharingIconsName) as ShareIconsContainer;

            BindPopup(_Popup);
            HookEvents(_Root);
        }

        public void ShowHint() {
            // Goes through the shared EditorHintManager instead of opening the popup directly.
            EditorHintManager.Instance.ShowHint(this, EditorHintShowOptions.Always);
        }

        public void CloseHint() {
            EditorHintManager.Instance.CloseHint();
        }
        #region Achievements
        internal string FileDirectory {
            get { return (string)GetValue(FileDirectoryProperty); }
            set { SetValue(FileDirectoryProperty, value); }
        }

        internal string FileName {
            get { return (string)GetValue(FileNameProperty); }
            set { SetValue(FileNameProperty, value); }
        }
        /// <summary>
        /// Set by AchievementPresenterGroup when this presenter is registered, and cleared when it
        /// is unregistered.
        /// </summary>
        public AchievementPresenterGroup Group { get; internal set; }

        public bool IsAchieved {
            get { return (bool)GetValue(IsAchievedProperty); }
            set { SetValue(IsAchievedProperty, value); }
        }
        public string CategoryName {
            get { return (string)GetValue(CategoryNameProperty); }
            set { SetValue(CategoryNameProperty, value); }
        }

        public string Hint {
            get { return (string)GetValue(HintProperty); }
            set { SetValue(HintProperty, value); }
        }

        public string FileLocation {
            get { return (string)GetValue(FileLocationProperty); }
            set { SetValue(FileLocationProperty, value); }
        }
        public bool ShowFileLocation {
            get { return (bool)GetValue(ShowFileLocationProperty); }
            set { SetValue(ShowFileLocationProperty, value); }
        }

        public bool ShowSharing {
            get { return (bool)GetValue(ShowSharingProperty); }
            set { SetValue(ShowSharingProperty, value); }
        }


        #endregion
        /// <summary>
        /// Null metadata gives the defaults false for bool and null for string. ShowSharing
        /// defaults to true, and only FileLocation has a change callback.
        /// </summary>
        static AchievementPresenter() {
            IsAchievedProperty = DependencyProperty.Register("IsAchieved", typeof(bool), typeof(AchievementPresenter), null);
            CategoryNameProperty = DependencyProperty.Register("CategoryName", typeof(string), typeof(AchievementPresenter), null);
            HintProperty = DependencyProperty.Register("Hint", typeof(string), typeof(AchievementPresenter), null);

            FileLocationProperty = DependencyProperty.Register("FileLocation", typeof(string), typeof(AchievementPresenter),
                new PropertyMetadata(OnFileLocationChanged));

            ShowFileLocationProperty = DependencyProperty.Register("ShowFileLocation", typeof(bool), typeof(AchievementPresenter), null);

            FileDirectoryProperty = DependencyProperty.Register("FileDirectory", typeof(string), typeof(AchievementPresenter), null);
            FileNameProperty = DependencyProperty.Register("FileName", typeof(string), typeof(AchievementPresenter), null);
            ShowSharingProperty = DependencyProperty.Register("ShowSharing", typeof(bool), typeof(AchievementPresenter), new PropertyMetadata(true));
        }        
    }
}
