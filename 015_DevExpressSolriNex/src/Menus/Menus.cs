// The add-in's menu contracts: the controls, buttons, combo boxes, popups and bars that a host version's menu
// manager (VSCore90, VSCore10) wraps around the host's command bars, as the core's commands and menus use them.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using DevExpress.SolriNex.VSCore;
using Microsoft.VisualStudio.CommandBars;

namespace DevExpress.SolriNex.Menus {
	/// <summary>The host's control kinds, under the host's values; All matches any kind in a search.</summary>
	public enum ControlType {
		All = -1,
		Custom = 0,
		Button = 1,
		Edit = 2,
		Dropdown = 3,
		ComboBox = 4,
		Popup = 10,
		GraphicPopup = 11,
		ButtonPopup = 12,
		SplitButtonPopup = 13,
		SplitButtonMRUPopup = 14,
		PopupMenu = Popup,
		msoControlDropdown = Dropdown,
		msoControlComboBox = ComboBox
	}
	public enum ButtonStyle { Automatic = 0, ImageOnly = 1, TextOnly = 2, ImageAndText = 3 }
	public enum ButtonState { Up = 0, Down = -1, Mixed = 2 }
	public enum ButtonHyperlinkType { None = 0, Open = 1, InsertPicture = 2 }
	public enum ComboStyle { Normal = 0, Label = 1 }
	public enum BarPosition { NetLeft = 0, NetTop = 1, NetRight = 2, NetBottom = 3, Floating = 4, Popup = 5, MenuBar = 6 }
	[Flags]
	public enum BarProtection { NoProtection = 0, NoCustomize = 1, NoResize = 2, NoMove = 4, NoChangeVisible = 8, NoChangeDock = 16, NoVerticalDock = 32, NoHorizontalDock = 64 }
	public enum BarType { Normal = 0, MenuBar = 1, Popup = 2 }
	public enum OLEMenuGroup { None = -1, File = 0, Edit = 1, Container = 2, Object = 3, Window = 4, Help = 5 }
	/// <summary>The host's bars that MenuBarFinder knows by their place rather than by name.</summary>
	public enum VsCommonBar { None, MainMenu, File, Edit, Debug, Tools, Window, Help, EditorContext, ProjectContext, SolutionContext, DevExpress }

	/// <summary>The add-in's enums to the host's and back (the same values).</summary>
	public static class EnumConverter {
		public static MsoControlType ToMsoControlType(ControlType value) { return (MsoControlType)value; }
		public static ControlType ToControlType(MsoControlType value) { return (ControlType)value; }
		public static MsoButtonStyle ToMsoButtonStyle(ButtonStyle value) { return (MsoButtonStyle)value; }
		public static ButtonStyle ToButtonStyle(MsoButtonStyle value) { return (ButtonStyle)value; }
		public static MsoButtonState ToMsoButtonState(ButtonState value) { return (MsoButtonState)value; }
		public static ButtonState ToButtonState(MsoButtonState value) { return (ButtonState)value; }
		public static MsoCommandBarButtonHyperlinkType ToMsoCommandBarButtonHyperlinkType(ButtonHyperlinkType value) { return (MsoCommandBarButtonHyperlinkType)value; }
		public static ButtonHyperlinkType ToButtonHyperlinkType(MsoCommandBarButtonHyperlinkType value) { return (ButtonHyperlinkType)value; }
		public static MsoComboStyle ToMsoComboStyle(ComboStyle value) { return (MsoComboStyle)value; }
		public static ComboStyle ToComboStyle(MsoComboStyle value) { return (ComboStyle)value; }
		public static MsoBarPosition ToMsoBarPosition(BarPosition value) { return (MsoBarPosition)value; }
		public static BarPosition ToBarPosition(MsoBarPosition value) { return (BarPosition)value; }
		public static MsoBarProtection ToMsoBarProtection(BarProtection value) { return (MsoBarProtection)value; }
		public static BarProtection ToBarProtection(MsoBarProtection value) { return (BarProtection)value; }
		public static BarType ToBarType(MsoBarType value) { return (BarType)value; }
		public static MsoOLEMenuGroup ToMsoOLEMenuGroup(OLEMenuGroup value) { return (MsoOLEMenuGroup)value; }
		public static OLEMenuGroup ToOLEMenuGroup(MsoOLEMenuGroup value) { return (OLEMenuGroup)value; }
	}

	/// <summary>One object a button reuses for each click: the values are set before the handlers run and cleared after.</summary>
	public class MenuButtonClickEventArgs : EventArgs {
		public void SetValues(IMenuButton button) {
			Button = button;
			CancelDefault = false;
		}
		public void ClearValues() {
			Button = null;
			CancelDefault = false;
		}
		public IMenuButton Button { get; private set; }
		/// <summary>Set by a handler that did the button's work, so the host does not run its command too.</summary>
		public bool CancelDefault { get; set; }
	}
	public delegate void MenuButtonClickEventHandler(object sender, MenuButtonClickEventArgs e);
	public class MenuComboBoxEventArgs : EventArgs {
		public void SetValues(IMenuComboBox comboBox) {
			ComboBox = comboBox;
		}
		public void ClearValues() {
			ComboBox = null;
		}
		public IMenuComboBox ComboBox { get; private set; }
	}
	public delegate void MenuComboBoxEventHandler(object sender, MenuComboBoxEventArgs e);

	/// <summary>A control of a bar: its caption, tag, place and state.</summary>
	public interface IMenuControl {
		string Caption { get; set; }
		string Tag { get; set; }
		/// <summary>The host command the control runs (its macro name).</summary>
		string OnAction { get; set; }
		int Index { get; }
		/// <summary>The place the add-in gives the control when its bar is sorted; negative when it has none.</summary>
		int SortedIndex { get; set; }
		bool Visible { get; set; }
		bool Enabled { get; set; }
		bool BeginGroup { get; set; }
		bool BuiltIn { get; }
		ControlType Type { get; }
		MenuBar Parent { get; }
		void MoveTo(int index);
		void MoveTo(MenuBar bar, int index);
		void MoveToEnd();
		void Delete();
	}
	public interface IMenuButton : IMenuControl {
		string ShortcutText { get; set; }
		ButtonStyle Style { get; set; }
		bool IsDown { get; set; }
		Bitmap Face { get; set; }
		void SetFace(Bitmap bitmap);
		void SetFace(Bitmap bitmap, Bitmap mask);
		event MenuButtonClickEventHandler Click;
	}
	public interface IMenuComboBox : IMenuControl {
		string Text { get; set; }
	}
	/// <summary>What controls can be added to: a bar or a popup; indexes are 0-based.</summary>
	public interface IMenuContainer : IEnumerable<IMenuControl> {
		IMenuControl Add(ControlType type);
		IMenuButton AddButton();
		IMenuComboBox AddComboBox();
		IMenuControl AddDropdown();
		IMenuControl AddEdit();
		IMenuPopup AddPopup();
		IMenuControl Find(ControlType type, string tag, bool recursive);
		IMenuControl Find(ControlType type, string tag);
		IMenuControl Find(ControlType type, bool recursive);
		IMenuControl Find(ControlType type);
		IMenuControl Find(string tag, bool recursive);
		IMenuControl Find(string tag);
		IMenuControl FindByCaption(ControlType type, string caption, bool recursive);
		IMenuControl FindByCaption(ControlType type, string caption);
		IMenuControl FindByCaption(string caption, bool recursive);
		IMenuControl FindByCaption(string caption);
		IMenuControl Insert(int index, ControlType type);
		void Remove(IMenuControl control);
		void RemoveAt(int index);
		int Count { get; }
		bool IsEmpty { get; }
		IMenuControl this[int index] { get; }
	}
	public interface IMenuPopup : IMenuControl, IMenuContainer {
		MenuBar Bar { get; }
	}

	/// <summary>
	/// A control wrapper of a host version's manager, registered with the manager under the host control's
	/// InstanceId, so that one host control keeps one wrapper.
	/// </summary>
	public abstract class MenuControl : MenuObject, IMenuControl {
		public abstract int InstanceId { get; }
		public abstract string Caption { get; set; }
		public abstract string Tag { get; set; }
		public abstract string OnAction { get; set; }
		public abstract int Index { get; }
		public abstract int SortedIndex { get; set; }
		public abstract bool Visible { get; set; }
		public abstract bool Enabled { get; set; }
		public abstract bool BeginGroup { get; set; }
		public abstract bool BuiltIn { get; }
		public abstract ControlType Type { get; }
		public abstract MenuBar Parent { get; }
		public abstract void MoveTo(int index);
		public abstract void MoveTo(MenuBar bar, int index);
		public abstract void MoveToEnd();
		public abstract void Delete();
	}

	/// <summary>A bar of the host (menu bar, toolbar or a popup's bar) and its controls; indexes are 0-based.</summary>
	public abstract class MenuBar : MenuObject, IMenuContainer {
		protected abstract void DeleteBar();
		protected internal override void CleanUp() {
		}
		public void Delete() {
			DeleteBar();
		}
		public abstract void SortByIndex();
		public abstract void Reset();
		public abstract void ShowPopup(int x, int y);
		public abstract void ShowPopup();
		public abstract bool AdaptiveMenu { get; set; }
		public abstract bool BuiltIn { get; }
		public abstract string Context { get; set; }
		public abstract bool Enabled { get; set; }
		public abstract int Height { get; set; }
		public abstract int ID { get; }
		public abstract int Index { get; }
		public abstract int Left { get; set; }
		public abstract string LocalizedName { get; set; }
		public abstract string Name { get; set; }
		public abstract object Parent { get; }
		public abstract BarPosition Position { get; set; }
		public abstract BarProtection Protection { get; set; }
		public abstract int RowIndex { get; set; }
		public abstract int Top { get; set; }
		public abstract BarType Type { get; }
		public abstract bool Visible { get; set; }
		public abstract int Width { get; set; }

		public abstract IEnumerator<IMenuControl> GetEnumerator();
		IEnumerator IEnumerable.GetEnumerator() {
			return GetEnumerator();
		}
		public abstract IMenuControl Add(ControlType type);
		public abstract IMenuControl Find(ControlType type, string tag, bool recursive);
		public abstract IMenuControl FindByCaption(ControlType type, string caption, bool recursive);
		public abstract IMenuControl Insert(int index, ControlType type);
		public abstract void RemoveAt(int index);
		public abstract int Count { get; }
		public abstract IMenuControl this[int index] { get; }

		public IMenuButton AddButton() { return Add(ControlType.Button) as IMenuButton; }
		public IMenuComboBox AddComboBox() { return Add(ControlType.ComboBox) as IMenuComboBox; }
		public IMenuControl AddDropdown() { return Add(ControlType.Dropdown); }
		public IMenuControl AddEdit() { return Add(ControlType.Edit); }
		public IMenuPopup AddPopup() { return Add(ControlType.Popup) as IMenuPopup; }
		public IMenuControl Find(ControlType type, string tag) { return Find(type, tag, false); }
		public IMenuControl Find(ControlType type, bool recursive) { return Find(type, null, recursive); }
		public IMenuControl Find(ControlType type) { return Find(type, null, false); }
		public IMenuControl Find(string tag, bool recursive) { return Find(ControlType.All, tag, recursive); }
		public IMenuControl Find(string tag) { return Find(ControlType.All, tag, false); }
		public IMenuControl FindByCaption(ControlType type, string caption) { return FindByCaption(type, caption, false); }
		public IMenuControl FindByCaption(string caption, bool recursive) { return FindByCaption(ControlType.All, caption, recursive); }
		public IMenuControl FindByCaption(string caption) { return FindByCaption(ControlType.All, caption, false); }
		/// <summary>Removes the control if it stands on this bar.</summary>
		public void Remove(IMenuControl control) {
			for (int i = 0; i < Count; i++)
				if (Equals(this[i], control)) {
					RemoveAt(i);
					return;
				}
		}
		public bool IsEmpty { get { return Count == 0; } }
	}

	/// <summary>The host's bars: by name, by position, by id; a host version's manager gives them.</summary>
	public abstract class MenuBars {
		public abstract MenuBar Add(string name, BarPosition position);
		public abstract MenuBar Add(string name);
		public abstract MenuBar Add(string name, bool temprary);
		public abstract bool Exists(string name);
		public abstract MenuBar FindByID(int id);
		public abstract void ReleaseFocus();
		public abstract MenuBar GetMenuBar(string name);
		public abstract int Count { get; }
		public abstract MenuBar this[int index] { get; }
		public abstract MenuBar this[string name] { get; }
		/// <summary>One of the host's common bars, found as the host version's finder finds it.</summary>
		public MenuBar this[VsCommonBar bar] {
			get {
				MenuBarFinder finder = Manager.Menus.GetMenuBarFinder();
				return finder == null ? null : finder.GetMenuBar(bar);
			}
		}
	}

	/// <summary>Finds the host's common bars (main menu, File, Tools, the editor's context menu...).</summary>
	public abstract class MenuBarFinder {
		protected abstract MenuBar GetMainMenu();
		protected abstract MenuBar GetFileMenu();
		protected abstract MenuBar GetEditMenu();
		protected abstract MenuBar GetDebugMenu();
		protected abstract MenuBar GetToolsMenu();
		protected abstract MenuBar GetWindowMenu();
		protected abstract MenuBar GetHelpMenu();
		protected abstract MenuBar GetEditorContext();
		protected abstract MenuBar GetProjectContext();
		protected abstract MenuBar GetSolutionContext();
		protected abstract MenuBar GetDevExpress();
		public MenuBar GetMenuBar(VsCommonBar bar) {
			switch (bar) {
				case VsCommonBar.MainMenu: return GetMainMenu();
				case VsCommonBar.File: return GetFileMenu();
				case VsCommonBar.Edit: return GetEditMenu();
				case VsCommonBar.Debug: return GetDebugMenu();
				case VsCommonBar.Tools: return GetToolsMenu();
				case VsCommonBar.Window: return GetWindowMenu();
				case VsCommonBar.Help: return GetHelpMenu();
				case VsCommonBar.EditorContext: return GetEditorContext();
				case VsCommonBar.ProjectContext: return GetProjectContext();
				case VsCommonBar.SolutionContext: return GetSolutionContext();
				case VsCommonBar.DevExpress: return GetDevExpress();
			}
			return null;
		}
	}
}
