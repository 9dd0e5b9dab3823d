/*
 * Ties a ColorSwatch to a named ColorSetting from SolriNex.Color and to the OptionsPage that hosts
 * it. EndInit subscribes to the swatch's own ColorChange and, if no page was assigned, walks up
 * the parent chain to find one and hooks its prepare, commit, cancel and restore-defaults events.
 * Edits flow both ways: a swatch change writes into the setting, and a setting change updates the
 * swatch, with _Updating stopping the echo. The setting is resolved lazily through Binding from
 * BindingGroup and BindingSetting, so every handler does nothing until both names are set.
 */
namespace DevExpress.SolriNex.UserControls {
	using System;
	using System.Drawing;
	using System.ComponentModel;
	using DevExpress.SolriNex.Core;

	public class ColorSettingSwatch : ColorSwatch, ISupportInitialize {
		private string _BindingGroup;
		private string _BindingSetting;
		private ColorSetting _Binding;
		/// <summary>
		/// Set while ehColorChange writes to the setting, so the Changed event this raises does not
		/// write back into the swatch.
		/// </summary>
		private bool _Updating;
		private OptionsPage _OptionsPage;

		private void HandleEvents(OptionsPage optionsPage) {
			if (optionsPage == null)
				return;
			optionsPage.CommitChanges += new OptionsPage.CommitChangesEventHandler(ehCommitChanges);
			optionsPage.PreparePage += new OptionsPage.PreparePageEventHandler(ehPreparePage);
			optionsPage.RestoreDefaults += new OptionsPage.RestoreDefaultsEventHandler(ehRestoreDefaults);
			optionsPage.CancelChanges += new OptionsPage.CancelChangesEventHandler(ehCancelChanges);
		}
		private void UnHandleEvents(OptionsPage optionsPage) {
			if (optionsPage == null)
				return;
			optionsPage.CommitChanges -= new OptionsPage.CommitChangesEventHandler(ehCommitChanges);
			optionsPage.PreparePage -= new OptionsPage.PreparePageEventHandler(ehPreparePage);
			optionsPage.RestoreDefaults -= new OptionsPage.RestoreDefaultsEventHandler(ehRestoreDefaults);
			optionsPage.CancelChanges -= new OptionsPage.CancelChangesEventHandler(ehCancelChanges);
		}
		/// <summary>
		/// Follows Parent links upward from the given control and returns the nearest OptionsPage
		/// ancestor, or null at the top.
		/// </summary>
		private OptionsPage GetParentOptionsPage(System.Windows.Forms.Control parent) {
			while (parent != null) {
				if (parent is OptionsPage)
					return (OptionsPage) parent;
				parent = parent.Parent;
			}
			return null;
		}
		/// <summary>
		/// Resolved on first use and cached from then on. It stays null while either name is empty
		/// or SolriNex.Color is null, so every handler checks it. Changed is subscribed only at the
		/// moment of resolution.
		/// </summary>
		private ColorSetting Binding {
			get {
				if (_Binding != null)
					return _Binding;
				if (String.IsNullOrEmpty(_BindingGroup) || String.IsNullOrEmpty(_BindingSetting))
					return null;
				if(SolriNex.Color != null) {
					_Binding = SolriNex.Color.GetColorSetting(_BindingGroup, _BindingSetting);
					if(_Binding != null)
						_Binding.Changed += new EventHandler(ehBinding_Changed);
				}
				return _Binding; 
			}
		}
		
		protected override void Dispose(bool disposing) {
			// Removes the Changed handler that Binding added when it resolved the setting.
			if(_Binding != null) {
				_Binding.Changed -= new EventHandler(ehBinding_Changed);
				_Binding = null;
			}
			base.Dispose(disposing);
		}
		
		public string BindingGroup {
			get { return _BindingGroup; }
			set { _BindingGroup = value; }
		}
		public string BindingSetting {
			get { return _BindingSetting; }
			set { _BindingSetting = value; }
		}
		
		#region ISupportInitialize Members
		public void BeginInit() { }
		public void EndInit() {
			// Because this is subscribed only here, color assignments made before EndInit do not
			// reach the setting.
			ColorChange += new EventHandler(ehColorChange);
			// A page assigned through the OptionsPage property already has its events hooked, so
			// the parent search is skipped.
			if (_OptionsPage != null)
				return;
			_OptionsPage = GetParentOptionsPage(Parent);
			if (_OptionsPage != null)
				HandleEvents(_OptionsPage);
		}
		#endregion

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public OptionsPage OptionsPage {
			get { return _OptionsPage; }
			set {
				// Unhooks the old page before hooking the new one, so a replaced page no longer
				// drives this control; the helpers ignore null on either side.
				if (_OptionsPage == value)
					return;
				UnHandleEvents(_OptionsPage);
				_OptionsPage = value;
				HandleEvents(_OptionsPage);
			}
		}
		private void ehRestoreDefaults(object sender, OptionsPageEventArgs ea) {
			if (Binding == null)
				return;
			// Resets both the stored setting and the displayed color to the default.
			Binding.Color = Binding.DefaultColor;
			Color = Binding.DefaultColor;
		}
		private void ehPreparePage(object sender, OptionsPageStorageEventArgs ea) {
			if (Binding == null)
				return;
			// The setting prepares its page state first, then the swatch shows its current color.
			Binding.OnPrepareOptionsPage();
			Color = Binding.Color;
		}
		private void ehCommitChanges(object sender, CommitChangesEventArgs ea) {
			if (Binding == null || SolriNex.Color == null)
				return;
			// Clears the setting's cache before saving it through SolriNex.Color; nothing happens
			// if either is unavailable.
			Binding.ClearCache();
			SolriNex.Color.Save(Binding);
		}
		private void ehCancelChanges(object sender, OptionsPageStorageEventArgs ea) {
			if (Binding == null)
				return;
			Binding.CancelChanges();
		}
		private void ehBinding_Changed(object sender, EventArgs e) {
			if (Binding == null || _Updating)
				return;
			// Skips the assignment when the colors already match.
			if (Color == Binding.Color)
				return;
			Color = Binding.Color;
		}
		private void ehColorChange(object sender, EventArgs e) {
			if (_Updating || Binding == null)
				return;
			try {
				_Updating = true;
				Binding.Color = Color;
			}
			finally { _Updating = false; }
		}
	}
}
