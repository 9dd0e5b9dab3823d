// The core's Office-style bar wrappers' bases and the items of a member's popup menu.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core {
	/// <summary>The items of a member's popup menu that plug-ins add.</summary>
	public class MenuItemCollection : List<object> {
	}
	/// <summary>The older wrapper of a menu control (before DevExpress.SolriNex.Menus), kept for plug-ins that use it.</summary>
	public class OfficeControl {
		readonly DevExpress.SolriNex.Menus.IMenuControl _Control;
		internal OfficeControl(DevExpress.SolriNex.Menus.IMenuControl control) {
			_Control = control;
		}
		public DevExpress.SolriNex.Menus.IMenuControl Control { get { return _Control; } }
		/// <summary>The older wrapper that fits the control's kind; null for none.</summary>
		internal static OfficeControl Wrap(DevExpress.SolriNex.Menus.IMenuControl control) {
			if (control == null)
				return null;
			if (control is DevExpress.SolriNex.Menus.IMenuPopup)
				return new OfficePopup((DevExpress.SolriNex.Menus.IMenuPopup)control);
			if (control is DevExpress.SolriNex.Menus.IMenuComboBox)
				return new OfficeComboBox((DevExpress.SolriNex.Menus.IMenuComboBox)control);
			if (control is DevExpress.SolriNex.Menus.IMenuButton)
				return new OfficeButton((DevExpress.SolriNex.Menus.IMenuButton)control);
			return new OfficeControl(control);
		}
		internal static DevExpress.SolriNex.Menus.ControlType ToControlType(OfficeControlType type) {
			switch (type) {
				case OfficeControlType.Popup: return DevExpress.SolriNex.Menus.ControlType.Popup;
				case OfficeControlType.ComboBox: return DevExpress.SolriNex.Menus.ControlType.ComboBox;
			}
			return DevExpress.SolriNex.Menus.ControlType.Button;
		}
	}
	public class OfficeButton : OfficeControl {
		internal OfficeButton(DevExpress.SolriNex.Menus.IMenuButton button) : base(button) {
		}
		public DevExpress.SolriNex.Menus.IMenuButton Button { get { return (DevExpress.SolriNex.Menus.IMenuButton)Control; } }
	}
	/// <summary>The older wrapper of a bar; positions are 0-based, -1 or past the end appends.</summary>
	public class OfficeBar : IOfficeContainer {
		readonly DevExpress.SolriNex.Menus.MenuBar _Bar;
		public OfficeBar(DevExpress.SolriNex.Menus.MenuBar bar) {
			_Bar = bar;
		}
		public DevExpress.SolriNex.Menus.MenuBar Bar { get { return _Bar; } }
		public OfficeControl Add(OfficeControlType aType, int aPosition) {
			DevExpress.SolriNex.Menus.ControlType type = OfficeControl.ToControlType(aType);
			if (aPosition < 0 || aPosition >= _Bar.Count)
				return OfficeControl.Wrap(_Bar.Add(type));
			return OfficeControl.Wrap(_Bar.Insert(aPosition, type));
		}
		public OfficeControl Add(OfficeControlType aType) {
			return Add(aType, -1);
		}
		public OfficeButton AddButton() {
			return OfficeControl.Wrap(_Bar.AddButton()) as OfficeButton;
		}
		public OfficeComboBox AddComboBox() {
			return OfficeControl.Wrap(_Bar.AddComboBox()) as OfficeComboBox;
		}
		public OfficeControl AddDropDown() {
			return OfficeControl.Wrap(_Bar.AddDropdown());
		}
		public OfficeControl AddEdit() {
			return OfficeControl.Wrap(_Bar.AddEdit());
		}
		public OfficePopup AddPopup() {
			return OfficeControl.Wrap(_Bar.AddPopup()) as OfficePopup;
		}
		/// <summary>The first control of the kind with the caption, in nested popups too.</summary>
		public OfficeControl Find(string caption, OfficeControlType type) {
			return OfficeControl.Wrap(_Bar.FindByCaption(OfficeControl.ToControlType(type), caption, true));
		}
		public OfficeControl Find(string caption) {
			return OfficeControl.Wrap(_Bar.FindByCaption(caption, true));
		}
		public int Count { get { return _Bar.Count; } }
		public OfficeControl this[int index] { get { return OfficeControl.Wrap(_Bar[index]); } }
	}
	public interface IOfficeContainer {
	}
	/// <summary>Orders the toolbar's items by their index.</summary>
	public class ToolbarActionComparer : IComparer<ToolbarAction> {
		public int Compare(ToolbarAction x, ToolbarAction y) {
			return x.Index.CompareTo(y.Index);
		}
	}
	/// <summary>A state the core cannot go on from.</summary>
	public class SolriNexInternalException : Exception {
		public SolriNexInternalException(string message) : base(message) {
		}
	}
}
