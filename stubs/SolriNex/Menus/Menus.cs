// Stand-in of the add-in's menu contracts (the VSCore menus): the controls, buttons, popups and bars a host
// version's menu manager wraps around the host's command bars, as the core's commands and menus use them.
using System;
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.SolriNex.Menus {
	public enum ControlType { All, Button, Edit, ComboBox, Popup }
	public enum ButtonStyle { Automatic, TextOnly, ImageOnly, ImageAndText }
	public enum ButtonState { Normal, Down }

	public class MenuButtonClickEventArgs : EventArgs {
		public MenuButtonClickEventArgs(IMenuButton button) {
			Button = button;
		}
		public IMenuButton Button { get; private set; }
		/// <summary>Set by a handler that did the button's work, so the host does not run its command too.</summary>
		public bool CancelDefault { get; set; }
	}
	public delegate void MenuButtonClickEventHandler(object sender, MenuButtonClickEventArgs e);

	/// <summary>A control of a bar: its caption, tag, place and state.</summary>
	public interface IMenuControl {
		string Caption { get; set; }
		string Tag { get; set; }
		/// <summary>The host command the control runs (its macro name).</summary>
		string OnAction { get; set; }
		int Index { get; }
		bool Visible { get; set; }
		bool Enabled { get; set; }
		bool BeginGroup { get; set; }
		ControlType Type { get; }
		void MoveTo(int index);
		void Delete();
	}
	public interface IMenuButton : IMenuControl {
		string ShortcutText { get; set; }
		ButtonStyle Style { get; set; }
		bool IsDown { get; set; }
		void SetFace(Bitmap bitmap);
		void SetFace(Bitmap bitmap, Bitmap mask);
		event MenuButtonClickEventHandler Click;
	}
	public interface IMenuComboBox : IMenuControl {
		string Text { get; set; }
	}
	/// <summary>What controls can be added to: a bar or a popup.</summary>
	public interface IMenuContainer {
		IMenuButton AddButton();
		IMenuPopup AddPopup();
		int Count { get; }
		IMenuControl this[int index] { get; }
	}
	public interface IMenuPopup : IMenuButton, IMenuContainer {
		MenuBar Bar { get; }
	}

	/// <summary>A bar of the host (menu bar, toolbar or a popup's bar) and its controls.</summary>
	public abstract class MenuBar : IMenuContainer {
		public abstract string Name { get; }
		public abstract IMenuControl Add(ControlType type);
		public abstract int Count { get; }
		public abstract IMenuControl this[int index] { get; }
		public virtual IMenuButton AddButton() {
			return (IMenuButton)Add(ControlType.Button);
		}
		public virtual IMenuPopup AddPopup() {
			return (IMenuPopup)Add(ControlType.Popup);
		}
		/// <summary>The first control of the type (any type for All) whose caption is the text.</summary>
		public virtual IMenuControl FindByCaption(ControlType type, string caption, bool recursive) {
			for (int i = 0; i < Count; i++) {
				IMenuControl control = this[i];
				if ((type == ControlType.All || control.Type == type) && string.Equals(control.Caption, caption, StringComparison.Ordinal))
					return control;
				IMenuPopup popup = control as IMenuPopup;
				if (recursive && popup != null && popup.Bar != null) {
					IMenuControl found = popup.Bar.FindByCaption(type, caption, true);
					if (found != null)
						return found;
				}
			}
			return null;
		}
	}
}
