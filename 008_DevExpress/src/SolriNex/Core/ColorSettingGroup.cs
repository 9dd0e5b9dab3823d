/*
 * Groups named color settings as a plug-in extension in the "Color" category and batches change
 * notifications for them. ItemChanged adds changed settings to a pending list. Changed and the
 * global EventNexus notification are raised once per flush, either immediately or when the
 * outermost EndChange runs. RestoreDefaults, CancelChanges and the other bulk operations forward
 * to every setting, and CommitChanges clears caches before passing the group to SolriNex.Color for
 * saving.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using DevExpress.SolriNex.Diagnostics.Core;

namespace DevExpress.SolriNex.Core {
    [
    ToolboxItem(false),
    ]
    public class ColorSettingGroup : PlugInExtension, IEnumerable<ColorSetting> {
        /// <summary>
        /// Nesting depth of BeginChange calls; notifications are held while it is above zero.
        /// </summary>
        private int _Count;
        private ColorSettingCollection _Items = null;
        /// <summary>
        /// Settings changed since the last notification, with no duplicates; null means nothing is
        /// pending, and OnChanged resets it to null after notifying.
        /// </summary>
        private List<ColorSetting> _ChangedItems = null;
        /// <summary>
        /// While true, OnChanged does nothing but keeps the pending list, so those changes are
        /// reported by the next notification after this flag is cleared.
        /// </summary>
        private bool _Initializing;

        public ColorSettingGroup() {
        }
        public ColorSettingGroup(IContainer container)
            : base(container) {
        }
        public ColorSettingGroup(string name) {
            _Name = name;
        }
        protected virtual void OnChanged() {
            if (_ChangedItems == null) return;
            if (_Initializing) return;
            ColorSettingsChangedEventArgs ea = new ColorSettingsChangedEventArgs(this);
            // Handler exceptions are logged rather than rethrown, so the EventNexus notification
            // and the reset of the pending list still happen.
            if (Changed != null)
                try {
                    Changed(this, ea);
                } catch (Exception ex) { Log.SendException(ex); }
            EventNexus.OnColorSettingsChanged(ea);
            _ChangedItems = null;
        }
        protected virtual void OnCollectDefaultSettings(CollectDefaultColorSettingsEventArgs ea) {
            if (CollectDefaults == null) return;
            try {
                CollectDefaults(this, ea);
            } catch (Exception ex) { Log.SendException(ex); }
        }
        protected ColorSetting AddSetting(string name, string displayName, Color defaultColor) {
            ColorSetting setting = new ColorSetting();
            setting.Name = name;
            setting.DisplayName = displayName;
            setting.DefaultColor = defaultColor;
            this.Items.Add(setting);
            return setting;
        }
        private const string STR_Color = "Color";
        protected internal override string ExtensionCategory {
            get { return STR_Color; }
        }
        public IEnumerable<ColorSetting> ChangedItems { get { return _ChangedItems; } }
        public event EventHandler<ColorSettingsChangedEventArgs> Changed;
        public event EventHandler<CollectDefaultColorSettingsEventArgs> CollectDefaults;
        public event EventHandler<PrepareColorSettingPreviewProviderEventArgs> PreparePreviewProvider;
        /// <summary>
        /// Returns null without subscribers; with several subscribers, the result is whatever
        /// Provider the shared event arguments hold after the last handler.
        /// </summary>
        protected internal virtual IColorSamplePreviewProvider GetPreviewProvider(ColorSetting setting) {
            if (PreparePreviewProvider == null)
                return null;
            PrepareColorSettingPreviewProviderEventArgs ea = new PrepareColorSettingPreviewProviderEventArgs(setting);
            PreparePreviewProvider(this, ea);
            return ea.Provider;
        }
        /// <summary>
        /// Example: with one BeginChange open, changing setting a, then b, then a again leaves [a,
        /// b] pending and raises nothing until EndChange.
        /// </summary>
        internal void ItemChanged(ColorSetting setting) {
            if (setting == null) return;
            if (_ChangedItems == null)
                _ChangedItems = new List<ColorSetting>();
            if (!_ChangedItems.Contains(setting))
                _ChangedItems.Add(setting);
            if (!IsInChange)
                OnChanged();
        }
        internal void SetName(string name) {
            _Name = name;
        }
        public bool IsInChange { get { return _Count > 0; } }
        public void BeginChange() {
            _Count++;
        }
        /// <summary>
        /// An EndChange with no matching BeginChange is ignored, and only the call that brings the
        /// depth back to zero flushes pending changes.
        /// </summary>
        public void EndChange() {
            if (_Count == 0) return;
            _Count--;
            if (_Count == 0)
                OnChanged();
        }
        public virtual void OnPrepareOptionsPage() {
            foreach (ColorSetting setting in this)
                setting.OnPrepareOptionsPage();
        }
        public virtual void CancelChanges() {
            foreach (ColorSetting setting in this)
                setting.CancelChanges();
        }
        public void ClearCachedValues() {
            foreach (ColorSetting setting in this)
                setting.ClearCache();
        }
        public virtual void RestoreDefaults() {
            foreach (ColorSetting setting in this)
                setting.RestoreDefaults();
        }
        public virtual void CommitChanges() {
            // Caches are cleared before saving; saving is skipped when no SolriNex.Color service
            // exists.
            ClearCachedValues();
            if (SolriNex.Color != null)
                SolriNex.Color.Save(this);
        }
        public void CollectDefaultSettings(CollectDefaultColorSettingsEventArgs ea) {
            OnCollectDefaultSettings(ea);
        }
        public ColorSettingCollection Items {
            get {
                if (_Items == null) {
                    _Items = new ColorSettingCollection();
                    // Setting Owner makes the collection assign this group as ParentGroup to each
                    // setting it adds.
                    _Items.Owner = this;
                }
                return _Items;
            }
        }
        public ColorSetting this[string name] {
            get {
                if (string.IsNullOrEmpty(name)) return null;
                // This lookup ignores case and returns the first match, unlike the collection's
                // own string indexer, which compares exactly; null or empty names give null.
                foreach (ColorSetting setting in this.Items)
                    if (string.Compare(setting.Name, name, true) == 0)
                        return setting;
                return null;
            }
        }
        #region IEnumerable<ColorSetting> Members
        public IEnumerator<ColorSetting> GetEnumerator() {
            foreach (ColorSetting item in Items)
                yield return item;
        }
        #endregion
        #region IEnumerable Members
        IEnumerator IEnumerable.GetEnumerator() {
            return Items.GetEnumerator();
        }
        #endregion

        public void RegisterExtension() {
            // Registration is skipped when no extension registry exists.
            if (SolriNex.PlugInExtensions != null)
                SolriNex.PlugInExtensions.Register(this);
        }
        [Browsable(false)]
        public bool Initializing { get { return _Initializing; } set { _Initializing = value; } }
    }
}
