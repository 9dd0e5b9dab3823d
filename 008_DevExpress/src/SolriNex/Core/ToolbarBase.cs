/*
 * Builds and maintains a menu toolbar, found or created from the subclass's Name, whose buttons
 * come from registered actions marked for the toolbar. The constructor finds the bar and
 * subscribes to host events, and buttons are added once, when ZenmeRixLoaded first fires, in index
 * order. The bar's visibility is stored in DecoupledStorage under a key built from Name. It is
 * read when the bar is set up and written on unload or after toolbar-related commands. In
 * text-only mode, window activation turns the buttons on and off, and clicks are routed back to
 * actions through a caption-plus-index key.
 */
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Menus;
using System;
using System.Collections.Generic;
using System.ComponentModel;
namespace DevExpress.SolriNex.Core {
    [EditorBrowsable(EditorBrowsableState.Never)]
    public abstract class ToolbarBase {
        const string STR_Category = "Core";
        const string STR_General = "General";
        const string STR_Visible = "Visible";
        MenuBar _Bar;
        bool _OnlyInTextDocuments;
        /// <summary>
        /// Any executed command whose group equals this value makes ehCommandExecuted save the
        /// bar's visibility.
        /// </summary>
        Guid _CmdGuid = new Guid("5DD0BB59-7076-4C59-88D3-DE36931F63F0");
        bool _Enabled = true;
        /// <summary>
        /// Remembered visibility, read from storage with a default of true and applied when the bar
        /// is shown or a button is added.
        /// </summary>
        bool _Visible;
        /// <summary>
        /// Maps caption plus index (caption "Run", index 3 gives "Run3") to the action behind each
        /// button, so clicks and face updates can find it again.
        /// </summary>
        Dictionary<string, Action> _Actions;

        protected abstract string Name { get; }

        public ToolbarBase() : this(false) {
        }
        public ToolbarBase(bool onlyInTextDocuments) : this(true, onlyInTextDocuments) {
        }
        public ToolbarBase(bool enabled, bool onlyInTextDocuments) {
            _Actions = new Dictionary<string, Action>();
            _OnlyInTextDocuments = onlyInTextDocuments;

            // Only text-only toolbars listen for window changes, since only they toggle buttons
            // per window.
            if (onlyInTextDocuments)
                EventNexus.WindowActivated += new WindowActivatedHandler(EventNexus_WindowActivated);

            // A lookup failure is swallowed and leaves _Bar null, so InitBar falls back to
            // CreateBar.
            try {
                _Bar = SolriNex.Menus.GetMenuBar(Name);
            } catch {
                // Menu doesn't exist
            }
            // The Enabled setter already builds or deletes the bar to match the flag.
            Enabled = enabled;
            if (Enabled) {
                InitBar();
            }

            // Unloading saves and clears the bar, Loaded fills it with buttons, and
            // CommandExecuted persists visibility changes.
            EventNexus.ZenmeRixUnloading += new ZenmeRixUnloadingEventHandler(EventNexus_ZenmeRixUnloading);
            EventNexus.ZenmeRixLoaded += new ZenmeRixLoadedEventHandler(EventNexus_ZenmeRixLoaded);
            EventNexus.CommandExecuted += new CommandExecutedEventHandler(ehCommandExecuted);
        }

        private void InitBar() {
            if (_Bar == null) {
                CreateBar();
            }
            if (_Bar == null)
                return;

            // Combo boxes already on a found bar are made visible, enabled and placed in their own
            // group.
            for (int i = 0; i < _Bar.Count; i++) {
                if (Bar[i] is IMenuComboBox) {
                    Bar[i].Visible = true;
                    Bar[i].Enabled = true;
                    Bar[i].BeginGroup = true;
                }
            }
            // Reads the stored visibility only after the bar exists, so the value applies to a
            // real bar.
            LoadPosition();
        }
        private void CreateBar() {
            if (SolriNex.Menus == null)
                return;

            _Bar = SolriNex.Menus.Bars.GetMenuBar(Name);

            if (_Bar == null)
                _Bar = SolriNex.Menus.Bars.Add(Name, false);

            if (Bar == null)
                return;

            // A new bar starts hidden at the bottom, and stale stored settings are wiped, so
            // LoadPosition falls back to visible.
            Bar.Visible = false;
            Bar.Position = BarPosition.NetBottom;
            using (DecoupledStorage storage = GetStorage())
                storage.ClearAll();
        }
        private void ClearBar() {
            if (Bar == null)
                return;

            // Walks backwards so RemoveAt does not shift controls that have not been visited yet;
            // combo boxes are hidden and disabled rather than removed.
            for (int i = Bar.Count - 1; i >= 0; i--) {
                IMenuComboBox toolbarControl = Bar[i] as IMenuComboBox;
                if (toolbarControl != null) {
                    toolbarControl.Visible = false;
                    toolbarControl.Enabled = false;
                } else
                    Bar.RemoveAt(i);
            }
        }

        private void LoadPosition() {
            using (DecoupledStorage storage = GetStorage())
                _Visible = storage.ReadBoolean(STR_General, STR_Visible, true);
        }
        private void SavePosition() {
            if (!_Enabled || Bar == null)
                return;

            // Stored settings are cleared before the current Bar.Visible is written, so only the
            // visibility entry remains.
            using (DecoupledStorage storage = GetStorage()) {
                storage.ClearAll();
                _Visible = Bar.Visible;
                storage.WriteBoolean(STR_General, STR_Visible, _Visible);
            }
        }
        private bool ContainsVisibleControls() {
            if (Bar == null)
                return false;

            foreach (IMenuControl control in Bar) {
                if (control.Visible)
                    return true;
            }
            return false;
        }
        private void UpdateVisibility(bool visible) {
            if (Bar == null)
                return;

            // A bar with no visible controls is never shown, and setting Bar.Visible is skipped
            // when it already matches.
            if (visible && !ContainsVisibleControls())
                return;

            if (Bar.Visible == visible)
                return;

            Bar.Visible = visible;
        }

        private DecoupledStorage GetStorage() {
            return new DecoupledStorage(STR_Category, string.Format("{0}_Toolbar", Name));
        }

        private List<ToolbarAction> GetToolbarActions() {
            List<ToolbarAction> result = new List<ToolbarAction>();
            List<ToolbarAction> undefinedIndexToolbarActions = new List<ToolbarAction>();
            foreach (Action action in SolriNex.Actions) {
                if (action == null)
                    continue;

                ToolbarAction toolbarItem = action.ToolbarItem;
                if (toolbarItem == null || !toolbarItem.PlaceIntoToolbar)
                    continue;
                else {
                    // Actions with a negative index are kept apart and appended after the sorted
                    // ones, in enumeration order.
                    if (toolbarItem.Index < 0)
                        undefinedIndexToolbarActions.Add(toolbarItem);
                    else
                        result.Add(toolbarItem);
                    // Dictionary.Add throws if two actions produce the same caption-plus-index
                    // key.
                    _Actions.Add(toolbarItem.Caption + toolbarItem.Index.ToString(), action);
                }
            }
            result.Sort(new ToolbarActionComparer());
            if (undefinedIndexToolbarActions != null && undefinedIndexToolbarActions.Count > 0) {
                // The first unindexed action starts a new group, which separates it from the
                // sorted buttons.
                undefinedIndexToolbarActions[0].BeginGroup = true;
                result.AddRange(undefinedIndexToolbarActions);
            }
            return result;
        }
        protected void EnableButtons() {
            // In text-only mode nothing is enabled unless a text document is active.
            if (Bar == null || (_OnlyInTextDocuments && !IsTextDocumentActive))
                return;

            foreach (IMenuControl control in Bar) {
                Action action = GetAction(control);
                // Controls whose action targets All are left alone, so they keep their state in
                // every window; a combo box reaches control.Enabled only when SetComboBoxEnable
                // returns true.
                if (action == null || action.ToolbarItem.Target != ToolbalTarget.All) {
                    if (control is IMenuComboBox)
                        if (!SetComboBoxEnable(control as IMenuComboBox, true))
                            continue;
                    control.Enabled = true;
                }
            }
        }
        protected void DisableButtons() {
            // Disabling happens only for text-only toolbars while no text document is active.
            if (!_OnlyInTextDocuments || IsTextDocumentActive || Bar == null)
                return;
            foreach (IMenuControl control in Bar) {
                Action action = GetAction(control);
                if (action == null || action.ToolbarItem.Target != ToolbalTarget.All) {
                    if (control is IMenuComboBox)
                        if (!SetComboBoxEnable(control as IMenuComboBox, false))
                            continue;
                    control.Enabled = false;
                }
            }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        protected bool SetComboBoxEnable(IMenuComboBox comboBox, bool enable) {
            return false;
        }
        protected bool IsTextDocument(EnvDTE.Window window) {
            // A window counts as a text document only if it has an object and a document, and its
            // object's ToString does not end with "Design.DesignerHost".
            if (window == null || window.Object == null || window.Object.ToString().EndsWith("Design.DesignerHost") || window.Document == null)
                return false;
            else
                return true;
        }
        protected void UpdateVisibility() {
            if (!_Enabled)
                return;

            UpdateVisibility(_Visible);
        }
        protected MenuBar Bar {
            get { return _Bar; }
        }
        protected bool IsTextDocumentActive {
            get {
                EnvDTE.Window activeWindow = null;
                try {
                    // If reading the active window throws, the exception is logged and the result
                    // is false.
                    activeWindow = SolriNex.ApplicationObject.ActiveWindow;
                } catch (Exception e) {
                    activeWindow = null;
                    DevExpress.SolriNex.Diagnostics.LogBase<DevExpress.SolriNex.Diagnostics.Core.Log>.SendException(e);
                }
                return IsTextDocument(activeWindow);
            }
        }
        private void AddButton(ToolbarAction toolbarItem) {
            if (Bar == null || toolbarItem == null)
                return;

            // Each added button reapplies the stored visibility to the bar.
            Bar.Visible = _Visible;
            IMenuButton button = Bar.AddButton();
            toolbarItem.SetButton(button);
            if (toolbarItem.TransparentBitmap != null) {
                // Actions with a bitmap get image-only buttons whose face is copied back to the
                // action, and the others show text only.
                button.Style = ButtonStyle.ImageOnly;
                button.SetFace(toolbarItem.TransparentBitmap.Bitmap, toolbarItem.TransparentBitmap.MaskBitmap);
                toolbarItem.Image = button.Face;
            } else {
                button.Style = ButtonStyle.TextOnly;
            }
            button.IsDown = toolbarItem.ButtonIsPressed;
            button.Caption = toolbarItem.Caption;
            button.Visible = true;
            button.Enabled = true;
            // SortedIndex must equal the action's Index, because GetAction rebuilds the lookup key
            // from Caption and SortedIndex.
            button.SortedIndex = toolbarItem.Index;
            button.BeginGroup = toolbarItem.BeginGroup;

            button.Click += new MenuButtonClickEventHandler(Button_Click);
        }
        public void UpdateButtonsFace() {
            if (_Bar == null)
                return;
            foreach (IMenuControl control in Bar) {
                Action action = GetAction(control);
                if (action == null || action.ToolbarItem == null)
                    continue;
                IMenuButton button = control as IMenuButton;
                // Only buttons with a matching action and a bitmap get their face refreshed.
                if (button != null && action.ToolbarItem.TransparentBitmap != null)
                    button.SetFace(action.ToolbarItem.TransparentBitmap.Bitmap, action.ToolbarItem.TransparentBitmap.MaskBitmap);
            }
        }
        private void MoveComboBoxToEnd() {
            if (Bar == null)
                return;

            int newIndex = Bar.Count;
            for (int i = 0; i < Bar.Count; i++) {
                IMenuComboBox comboBox = Bar[i] as IMenuComboBox;
                if (comboBox != null && comboBox.BuiltIn) {
                    // Only the first built-in combo box is moved; it gets the last index and
                    // starts a group.
                    comboBox.SortedIndex = newIndex - 1;
                    comboBox.BeginGroup = true;
                    comboBox.MoveToEnd();
                    return;
                }
            }
        }
        private Action GetAction(IMenuControl button) {
            string actionName = button.Caption + button.SortedIndex;
            if (!_Actions.ContainsKey(actionName))
                return null;
            return _Actions[actionName];
        }

        public bool Enabled {
            get { return _Enabled; }
            set {
                _Enabled = value;

                if (_Enabled) {
                    if (Bar == null) {
                        InitBar();
                    }

                    // Re-enabling rebuilds a bar that was deleted and restores the remembered
                    // visibility.
                    UpdateVisibility(_Visible);
                } else {
                    // Hides the bar before deleting it. The reference is dropped afterwards, so a
                    // later re-enable re-creates it.
                    UpdateVisibility(false);
                    if (Bar != null) {
                        Bar.Delete();
                        _Bar = null;
                    }
                }
            }
        }

        private void EventNexus_ZenmeRixUnloading(ZenmeRixUnloadingEventArgs ea) {
            // Saving must come before the bar is hidden at the end, otherwise false would be
            // stored as the visibility.
            EventNexus.CommandExecuted -= new CommandExecutedEventHandler(ehCommandExecuted);
            SavePosition();
            ClearBar();
            if (Bar != null)
                Bar.Visible = false;
        }
        private void EventNexus_WindowActivated(EnvDTE.Window gotFocusWindow, EnvDTE.Window lostFocusWindow) {
            if (!_OnlyInTextDocuments)
                return;
            if (!IsTextDocument(gotFocusWindow)) {
                DisableButtons();
                return;
            }
            EnableButtons();
        }
        private void EventNexus_ZenmeRixLoaded(ZenmeRixLoadedEventArgs ea) {
            // The handler unsubscribes itself, so buttons and action keys are added only once.
            EventNexus.ZenmeRixLoaded -= new ZenmeRixLoadedEventHandler(EventNexus_ZenmeRixLoaded);

            if (Bar == null)
                return;
            List<ToolbarAction> toolbarActions = GetToolbarActions();
            if (toolbarActions != null && toolbarActions.Count > 0) {
                foreach (ToolbarAction toolbarItem in toolbarActions)
                    AddButton(toolbarItem);
            }
            // After the buttons are added, visibility is applied, buttons are disabled if no text
            // document is active, and the built-in combo box is moved behind them.
            UpdateVisibility();
            DisableButtons();
            MoveComboBoxToEnd();
        }
        private void Button_Click(object sender, MenuButtonClickEventArgs e) {
            if (e.Button == null)
                return;
            Action action = GetAction(e.Button);
            if (action == null)
                return;
            action.DoExecute();
        }

        private void ehCommandExecuted(CommandExecutedEventArgs ea) {
            // Customizing toolbars or running a command in the _CmdGuid group may change the bar,
            // so its visibility is saved again.
            if (ea.CommandName == "Tools.Customize" || ea.CommandGroup == _CmdGuid)
                SavePosition();
        }
    }
}
