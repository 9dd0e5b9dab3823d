/*
 * Wraps a CommandBarPopup whose child controls, and every collection member at the end, are
 * reached through the MenuBar the manager returns for its CommandBar. MoveTo first walks those
 * children, capturing each captioned button's click handlers in ClickWrapper objects and handing
 * each captured button and nested popup to the manager's RemoveTheObject. It then lets the base
 * class move the popup and walks the children again to reattach the handlers. Handlers of nested
 * popups are kept in their parent's popupHandlers under index-prefixed keys, and one Hashtable per
 * walk keeps any control from being visited twice.
 */
using Microsoft.VisualStudio.CommandBars;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Reflection;
using System.Collections;
using DevExpress.SolriNex.VSCore;
using DevExpress.SolriNex.Diagnostics.Core;

namespace DevExpress.SolriNex.Menus {
	/// <summary>
	/// Popup control whose child controls are reached through its CommandBar, wrapped as a MenuBar.
	/// Moving it saves and reapplies button click handlers, which are keyed by index and caption.
	/// </summary>
	public class MenuPopup10 : MenuControl10, IMenuPopup {
		internal MenuPopup10(CommandBarPopup popup)
			: base(popup) {
		}

		internal CommandBarPopup Popup { get { return (CommandBarPopup)Control; } }

		/// <summary>
		/// Null when the popup has no CommandBar; the delegating members below call through it
		/// without a null check.
		/// </summary>
		public MenuBar Bar {
			get {
				CommandBar bar = Popup.CommandBar;
				if (bar == null)
					return null;
				return Manager.Menus.GetBar(bar);
			}
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		public OLEMenuGroup OLEMenuGroup {
			get { return EnumConverter.ToOLEMenuGroup(Popup.OLEMenuGroup); }
			set { Popup.OLEMenuGroup = EnumConverter.ToMsoOLEMenuGroup(value); }
		}

		/// <summary>
		/// Captures two handler sources for one button: CRClick, the MenuButton10 event delegate,
		/// taken only when one is assigned; and DteClick, the value of a private click field on the
		/// COM button's marshaled object, read by reflection.
		/// </summary>
		class ClickWrapper {
			public ClickWrapper(MenuButton10 button) {
				if (button.ClickAssigned)
					this.CRClick = button.GetClick();
				this.DteClick = this.GetDteClickObject(button);
			}

			public object DteClick { get; private set; }
			public MenuButtonClickEventHandler CRClick { get; private set; }

			/// <summary>
			/// Matches names case-sensitively and returns the first public property with that name;
			/// a null or empty name yields null.
			/// </summary>
			private PropertyInfo FindPropertyInfo(Type marshType, string name) {
				if (string.IsNullOrEmpty(name))
					return null;
				foreach (PropertyInfo info in marshType.GetProperties()) {
					if (string.Compare(info.Name, name, false) == 0)
						return info;
				}
				return null;
			}

			/// <summary>
			/// Both outputs start as null and stay so from the step that fails; real can be set
			/// while fieldInfo is still null when neither field name exists.
			/// </summary>
			private void GetFieldInfo(CommandBarButton button, out object real, out FieldInfo fieldInfo) {
				real = null;
				fieldInfo = null;

				Type tbtn = button.GetType();
				PropertyInfo marshProp = this.FindPropertyInfo(tbtn, "MarshaledObject");
				if (marshProp == null)
					return;

				real = marshProp.GetValue(button, null);
				if (real == null)
					return;

				Type tbtnReal = real.GetType();
				// Tries the field name "Click" first and falls back to "_click".
				fieldInfo = tbtnReal.GetField("Click", BindingFlags.NonPublic | BindingFlags.Instance);
				if (fieldInfo == null)
					fieldInfo = tbtnReal.GetField("_click", BindingFlags.NonPublic | BindingFlags.Instance);
			}

			private object GetDteClickObject(MenuButton10 button) {
				if (button == null)
					return null;

				CommandBarButton realButton = button.Control as CommandBarButton;
				if (realButton == null)
					return null;
				object real;
				FieldInfo fieldInfo;

				this.GetFieldInfo(realButton, out real, out fieldInfo);
				if (fieldInfo != null && real != null) {
					return fieldInfo.GetValue(real);
				}

				return null;
			}

			private void SetDteClickObject(MenuButton10 button, object value) {
				if (button == null)
					return;
				CommandBarButton realButton = button.Control as CommandBarButton;
				if (realButton == null)
					return;
				object real;
				FieldInfo fieldInfo;

				this.GetFieldInfo(realButton, out real, out fieldInfo);
				if (fieldInfo != null && real != null) {
					fieldInfo.SetValue(real, value);
				}
			}

			/// <summary>
			/// Marks the button as hooked before writing DteClick back into the reflected field,
			/// then subscribes CRClick to the button's Click event.
			/// </summary>
			public void RestoreButton(MenuButton10 button) {
				if (button == null)
					return;

				if (this.DteClick != null) {
					button.SetClickHooked();
					this.SetDteClickObject(button, this.DteClick);
				}
				if (this.CRClick != null)
					button.Click += CRClick;
			}
		}

		/// <summary>
		/// Handlers captured from nested popups, keyed by nested index plus the inner key; reset to
		/// null at the start of every save and read again during restore.
		/// </summary>
		private Dictionary<string, ClickWrapper> popupHandlers;

		/// <summary>
		/// Joins with a newline, so index 2 and caption "Open" give "2\nOpen".
		/// </summary>
		private static string HandlerKey(int index, string caption) {
			return index + "\n" + caption;
		}

		/// <summary>
		/// Puts the popup index in front of every key, so key "1\nCut" under index 3 becomes
		/// "3\n1\nCut".
		/// </summary>
		private static Dictionary<string, ClickWrapper> PrefixKeys(Dictionary<string, ClickWrapper> handlers, int index) {
			Dictionary<string, ClickWrapper> result = new Dictionary<string, ClickWrapper>();
			foreach (KeyValuePair<string, ClickWrapper> pair in handlers)
				result.Add(HandlerKey(index, pair.Key), pair.Value);
			return result;
		}

		/// <summary>
		/// Reverses PrefixKeys for one index: with index 3 the prefix is "3\n", so "3\n1\nCut"
		/// yields "1\nCut", while a key starting "31\n" does not match because the newline ends the
		/// index.
		/// </summary>
		private static Dictionary<string, ClickWrapper> SelectHandlers(Dictionary<string, ClickWrapper> handlers, int index) {
			string prefix = HandlerKey(index, string.Empty);
			Dictionary<string, ClickWrapper> result = new Dictionary<string, ClickWrapper>();
			foreach (KeyValuePair<string, ClickWrapper> pair in handlers)
				if (pair.Key.StartsWith(prefix, StringComparison.Ordinal))
					result.Add(pair.Key.Substring(prefix.Length), pair.Value);
			return result;
		}

		private Dictionary<string, ClickWrapper> SaveControlsState() {
			Hashtable controlsState = new Hashtable();
			return SaveControlsState(controlsState);
		}

		/// <summary>
		/// Only nested popups and buttons with a caption are recorded; other controls are marked
		/// visited and skipped.
		/// </summary>
		private Dictionary<string, ClickWrapper> SaveControlsState(Hashtable controls) {
			Dictionary<string, ClickWrapper> handlers = new Dictionary<string, ClickWrapper>();
			this.popupHandlers = null;
			for (int i = 0; i < Bar.Count; i++) {
				IMenuControl control = this.Bar[i];
				if (control != null && !controls.ContainsKey(control)) {
					controls.Add(control, control);
					MenuPopup10 popup = control as MenuPopup10;
					if (popup != null) {
						// Nested results are merged into this.popupHandlers, not returned, keyed by
						// the nested popup's index and the caption.
						Dictionary<string, ClickWrapper> popupHandlers = PrefixKeys(popup.SaveControlsState(controls), i);
						if (this.popupHandlers == null)
							this.popupHandlers = popupHandlers;
						else {
							// When two nested popups produce the same key, the first one stored is
							// kept.
							foreach (string key in popupHandlers.Keys) {
								ClickWrapper wrapper = popupHandlers[key];
								if (!this.popupHandlers.ContainsKey(key)) {
									this.popupHandlers.Add(key, wrapper);
								}
							}
						}
						((MenuManager10)Manager.Menus).RemoveTheObject(popup);
						continue;
					}
					MenuButton10 button = control as MenuButton10;
					// Buttons with an empty caption get no wrapper, so their handlers are not
					// reattached after a move.
					if (button != null && !string.IsNullOrEmpty(button.Caption)) {
						ClickWrapper wrapper = new ClickWrapper(button);
						// Keyed by the button's index and caption, so buttons with the same
						// caption keep their own handlers.
						handlers.Add(HandlerKey(i, button.Caption), wrapper);
						((MenuManager10)Manager.Menus).RemoveTheObject(button);
						continue;
					}
				}
			}
			return handlers;
		}

		private void RestoreControlsState(Dictionary<string, ClickWrapper> storedHandlers) {
			Hashtable controlsState = new Hashtable();
			this.RestoreControlsState(storedHandlers, controlsState);
		}

		/// <summary>
		/// Walks the children after the move, giving each nested popup only its own subset of
		/// popupHandlers and matching buttons by the same index and caption used when saving.
		/// </summary>
		private void RestoreControlsState(Dictionary<string, ClickWrapper> storedHandlers, Hashtable processedControls) {
			for (int i = 0; i < Bar.Count; i++) {
				IMenuControl control = this.Bar[i];
				if (control != null && !processedControls.ContainsKey(control)) {
					processedControls.Add(control, control);
					MenuPopup10 popup = control as MenuPopup10;
					// When nothing was saved from nested popups, a popup falls through to the
					// button check, fails that cast, and its children are not visited.
					if (popup != null && this.popupHandlers != null) {
						popup.RestoreControlsState(SelectHandlers(this.popupHandlers, i), processedControls);
						// Re-enables the underlying popup when the wrapper reports it disabled.
						if (!popup.Enabled)
							popup.Popup.Enabled = true;
						continue;
					}
					MenuButton10 button = control as MenuButton10;
					if (button != null && !string.IsNullOrEmpty(button.Caption) && storedHandlers.ContainsKey(HandlerKey(i, button.Caption))) {
						ClickWrapper wrapper = storedHandlers[HandlerKey(i, button.Caption)];
						if (wrapper != null)
							wrapper.RestoreButton(button);
						continue;
					}
				}
			}
		}

		/// <summary>
		/// Handlers must be captured before the base move and reattached after it. Restore matches
		/// buttons by index and caption, so a renamed button loses its handlers.
		/// </summary>
		public override void MoveTo(MenuBar bar, int index) {
			Dictionary<string, ClickWrapper> handlers = this.SaveControlsState();
			base.MoveTo(bar, index);
			this.RestoreControlsState(handlers);
		}

		#region IMenuControl Members - delegate to Bar
		#region IEnumerable Members
		IEnumerator IEnumerable.GetEnumerator() {
			return this.GetEnumerator();
		}
		#endregion

		#region IEnumerable<IMenuControl> Members
		/// <summary>
		/// Enumeration, like every member below, forwards to Bar and so resolves it again on each
		/// call.
		/// </summary>
		public IEnumerator<IMenuControl> GetEnumerator() {
			return this.Bar.GetEnumerator();
		}
		#endregion

		public IMenuControl Add(ControlType type) { return this.Bar.Add(type); }
		public IMenuButton AddButton() { return this.Bar.AddButton(); }
		public IMenuComboBox AddComboBox() { return this.Bar.AddComboBox(); }
		public IMenuControl AddDropdown() { return this.Bar.AddDropdown(); }
		public IMenuControl AddEdit() { return this.Bar.AddEdit(); }
		public IMenuPopup AddPopup() { return this.Bar.AddPopup(); }
		public IMenuControl Find(ControlType type, string tag, bool recursive) { return this.Bar.Find(type, tag, recursive); }
		public IMenuControl Find(ControlType type, string tag) { return this.Bar.Find(type, tag); }
		public IMenuControl Find(ControlType type, bool recursive) { return this.Bar.Find(type, recursive); }
		public IMenuControl Find(ControlType type) { return this.Bar.Find(type); }
		public IMenuControl Find(string tag, bool recursive) { return this.Bar.Find(tag, recursive); }
		public IMenuControl Find(string tag) { return this.Bar.Find(tag); }
		public IMenuControl FindByCaption(ControlType type, string caption, bool recursive) { return this.Bar.FindByCaption(type, caption, recursive); }
		public IMenuControl FindByCaption(ControlType type, string caption) { return this.Bar.FindByCaption(type, caption); }
		public IMenuControl FindByCaption(string caption, bool recursive) { return this.Bar.FindByCaption(caption, recursive); }
		public IMenuControl FindByCaption(string caption) { return this.Bar.FindByCaption(caption); }
		public IMenuControl Insert(int index, ControlType type) { return this.Bar.Insert(index, type); }
		public void Remove(IMenuControl control) { this.Bar.Remove(control); }
		public void RemoveAt(int index) { this.Bar.RemoveAt(index); }
		public int Count { get { return this.Bar.Count; } }
		public bool IsEmpty { get { return this.Bar.IsEmpty; } }
		public IMenuControl this[int index] { get { return this.Bar[index]; } }
		#endregion
	}
}
