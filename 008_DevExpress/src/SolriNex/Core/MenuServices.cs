/*
 * Builds and runs a top-level popup in the Visual Studio main menu bar, placed right after Tools,
 * holding Tool Windows and Support submenus and New Plug-in, Reload, Community Plug-ins and Unload
 * buttons. InitializeService finds or inserts the popup, records the items it already holds, adds
 * the core items and keeps the popup hidden. ehZenmeRixLoaded then reads visibility and caption
 * from the product manager, machine registry, user registry and user storage, and either lays out
 * the full menu or shows only the pre-existing items plus Unload. FinalizeService undoes this by
 * finalize cause, showing any Load button found by caption. The popup, submenus and most buttons
 * sit in static fields, shared by all instances until FinalizeService clears them.
 */
using System.Windows.Forms;
using System;
using System.ComponentModel;
using System.Collections;
using System.Collections.Generic;
using System.Xml.Serialization;
using System.Threading;
using Microsoft.Win32;
using EnvDTE;

using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.Menus;
using DevExpress.SolriNex.Menus;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core
{
	public sealed class MenuServices : Service
	{
		const string STR_VisualizeToolbar = "ZenmeRix Visualize";
		const string URL_CommunityPlugins = "http://code.google.com/p/dxcorecommunityplugins";

		#region Private consts and fields

		internal const string BARNAME_ZenmeRix = "DevExpress";
		internal const string BARNAME_ToolWindows = "ToolWindows";
		internal const string BARNAME_Support = "Support";

		internal const string CAPTION_About = "&About...";
		internal const string CAPTION_CheckForUpdate = "&Check for Update...";
		internal const string CAPTION_ZenmeRix = "DevE&xpress";
		internal const string CAPTION_NewPlugIn = "&New Plug-in...";
		internal const string CAPTION_CommunityPlugIns = "Community Plug-ins...";
		internal const string CAPTION_ReloadZenmeRix = "&Reload";
		internal const string CAPTION_ToolWindows = "Tool &Windows";
		internal const string CAPTION_Support = "&Support";
		internal const string CAPTION_Load = "&Load";
		internal const string CAPTION_UnLoad = "&Unload";

		internal const string REG_HideMenuKey = "HideMenu";
		internal const string REG_MenuCaption = "MenuCaption";

		/// <summary>
		/// Static so the application object taken in ehReloadZenmeRixButton_Click is still there
		/// when LoadCallback runs later, after UnloadCallback.
		/// </summary>
		static EnvDTE.DTE _DTE = null;
		/// <summary>
		/// True means the full menu layout is shown. Each reader in ehZenmeRixLoaded can overwrite
		/// it, so the last one with a value wins.
		/// </summary>
		bool _CRMenuVisibility = false;
		/// <summary>
		/// Starts as CAPTION_ZenmeRix and can be replaced by a registry string or the user storage
		/// value.
		/// </summary>
		string _MenuCaption;

		internal const string CAPTION_UserGuide = "User &Guide...";

		MenuBar _Main;
		static IMenuPopup _ZenmeRixMenu;
		static IMenuPopup _ToolWindowsSubMenu;
		static IMenuPopup _SupportSubMenu;

		static IMenuButton _NewPlugInButton, _CommunityPlugInsButton;
		static IMenuButton _ReloadZenmeRixButton;
		static IMenuButton _UnLoadButton;
		static IMenuButton _LoadButton = null;

		VisualizeBar _VisualizeToolBar;
		LanguageElement _PopupMember;

		string _ZenmeRixMenuName, _ToolWindowsMenuName, _SupportMenuName;

		/// <summary>
		/// Popups made through CreateMenuContainer. They are deleted, not just hidden, when the
		/// service is finalized.
		/// </summary>
		List<IMenuControl> _HandledControls;
		InitializeCause _InitializeCause;

		/// <summary>
		/// Controls the popup held before the core added its own, keyed by control. They are kept
		/// visible in every layout and are never removed by HideInActiveControls.
		/// </summary>
		Dictionary<IMenuControl, MenuControlState> _InitialDXMenuItems = new Dictionary<IMenuControl, MenuControlState>();

		#endregion

		#region ctor
		internal MenuServices()
			: base()
		{
		}
		#endregion
		protected internal override void InitializeService(InitializeCause cause)
		{
			// The settings and the final layout are applied in ehZenmeRixLoaded, which unsubscribes
			// itself after the first call.
			EventNexus.ZenmeRixLoaded += new ZenmeRixLoadedEventHandler(ehZenmeRixLoaded);
			// Stored because SetZenmeRixMenuProperties and the ZenmeRix property treat a Connect
			// start differently from other causes.
			_InitializeCause = cause;
			try
			{
				_CRMenuVisibility = false;
				_MenuCaption = CAPTION_ZenmeRix;

				// With no main menu bar nothing is built, but the finally block still subscribes
				// the debugger handlers, since return inside try runs finally.
				_Main = VSCore.Manager.Menus.MainMenuBar;
				if (_Main == null)
				{
					LogBase<Log>.SendError("Could not locate Visual Studio .NET main menu.");
					return;
				}

				// The menu and its buttons are static and survive an unload done with
				// ZenmeRixUnloaded. A later initialize then reuses them instead of adding
				// duplicates.
				if (_ZenmeRixMenu == null)
				{
					VerifyZenmeRixMenu();
					// The items already in the menu are recorded before the core adds its own, so
					// they can be told apart later. They are hidden until the settings have been
					// read in ehZenmeRixLoaded.
					SaveDXMenuInitialItems(true);
					_ZenmeRixMenu.Visible = false;
					_ZenmeRixMenu.Caption = _MenuCaption;
					CreateToolWindowsSubMenu();
					CreateSupportSubMenu();
					CreateNewPlugInMenu();
					CreateReloadButton();
					CreateCommunityPlugInsMenu();
				}

				_ZenmeRixMenu.Enabled = true;

				// Bar names are kept so the name properties still answer after the static menu
				// references are cleared.
				_ZenmeRixMenuName = _ZenmeRixMenu.Bar.Name;
				_ToolWindowsMenuName = _ToolWindowsSubMenu.Bar.Name;
				_SupportMenuName = _SupportSubMenu.Bar.Name;

				bool keepInitialMenuItems;
				// The visibility computed here is overridden on the next line. Only the caption
				// assignment stays in effect until ehZenmeRixLoaded runs the same computation with
				// the settings read.
				SetZenmeRixMenuProperties(out keepInitialMenuItems);
				_ZenmeRixMenu.Visible = false;
			}
			catch (Exception e)
			{
				LogBase<Log>.SendException(e);
			}
			finally
			{
				EventNexus.DebuggerEnterRunMode += new DebuggerEnterRunModeHandler(ehDebuggerEnterRunMode);
				EventNexus.DebuggerEnterDesignMode += new DebuggerEnterDesignModeHandler(ehDebuggerEnterDesignMode);
				EventNexus.DebuggerEnterBreakMode += new DebuggerEnterBreakModeHandler(ehDebuggerEnterBreakMode);
			}
		}

		/// <summary>
		/// Order matters: the debugger handlers and the Unload click are detached first, then the
		/// layout is reduced by cause, and only then are the static references nulled and the
		/// shared menu manager cleared.
		/// </summary>
		protected internal override void FinalizeService(FinalizeCause cause)
		{
			EventNexus.DebuggerEnterRunMode -= new DebuggerEnterRunModeHandler(ehDebuggerEnterRunMode);
			EventNexus.DebuggerEnterDesignMode -= new DebuggerEnterDesignModeHandler(ehDebuggerEnterDesignMode);
			EventNexus.DebuggerEnterBreakMode -= new DebuggerEnterBreakModeHandler(ehDebuggerEnterBreakMode);

			CleanUpHandledControls();

			if (_UnLoadButton != null)
			{
				_UnLoadButton.Click -= new MenuButtonClickEventHandler(UnLoadButton_Click);
			}

			// On an unload with a live menu, only the pre-existing items and the Load button stay.
			// If there is no Load button the whole popup is disabled instead, so nothing in it can
			// be clicked.
			if ((cause == FinalizeCause.ZenmeRixUnloaded) && (_ZenmeRixMenu != null))
			{ // Disconnect_Core
				HideInActiveControls();
				if (_LoadButton != null)
				{
					_LoadButton.BeginGroup = false;
					_LoadButton.Visible = true;
					_LoadButton.Enabled = true;
					_LoadButton.MoveToEnd();
				}
				else
					_ZenmeRixMenu.Enabled = false;
			}
			else
			{ // Disconnect_ZenmeRix
				// Any other cause, or no menu, still shows the Load button at the end. Then both
				// static button references are dropped, so a later initialize looks them up again
				// by caption.
				if (_LoadButton != null)
				{
					_LoadButton.BeginGroup = false;
					_LoadButton.Visible = true;
					_LoadButton.Enabled = true;
					_LoadButton.MoveToEnd();
				}

				_LoadButton = null;
				_UnLoadButton = null;
			}

			CleanUpMenuItems();
			_InitialDXMenuItems = null;
			_Main = null;

			VSCore.Manager.Menus.ClearAll();
		}

		/// <summary>
		/// Reuses a popup already in the main menu bar when FindZenmeRixMenu finds one. Only
		/// otherwise does it insert a new popup at the index after the Tools popup, found by its
		/// localized caption. If Tools cannot be found, _ZenmeRixMenu stays null.
		/// </summary>
		void VerifyZenmeRixMenu()
		{
			_ZenmeRixMenu = FindZenmeRixMenu();
			if (_ZenmeRixMenu == null)
			{
				MenuBar toolsBar = VSCore.Manager.Menus.Bars[VsCommonBar.Tools];
				if (toolsBar == null)
				{
					LogBase<Log>.SendError("Could not locate Visual Studio .NET \"Tools\" menu.");
					return;
				}

				IMenuPopup perchingTree = _Main.FindByCaption(global::DevExpress.SolriNex.Menus.ControlType.Popup, toolsBar.LocalizedName) as IMenuPopup;
				if (perchingTree == null)
				{
					LogBase<Log>.SendError("Could not locate Visual Studio .NET \"Tools\" menu.");
					return;
				}

				_ZenmeRixMenu = _Main.Insert(perchingTree.Index + 1, global::DevExpress.SolriNex.Menus.ControlType.Popup) as IMenuPopup;
			}
		}
		#region Helpers
		/// <summary>
		/// Prefers a popup captioned CAPTION_ZenmeRix that holds items. Failing that, it scans the
		/// bar for a popup whose bar name is BARNAME_ZenmeRix and returns the first one that holds
		/// items. If only empty matches exist, the last empty one seen is returned. For example,
		/// two empty name matches and no caption match give the second.
		/// </summary>
		IMenuPopup FindZenmeRixMenu()
		{
			IMenuPopup foundMenu = _Main.FindByCaption(global::DevExpress.SolriNex.Menus.ControlType.Popup, CAPTION_ZenmeRix) as IMenuPopup;
			if ((foundMenu != null) && (foundMenu.Count != 0))
				return foundMenu;

			// Search the menu for a popup with the DX internal name
			IEnumerator menuEnumerator = _Main.GetEnumerator();
			if (menuEnumerator == null)
				return foundMenu;

			while (menuEnumerator.MoveNext())
			{
				IMenuPopup subMenu = menuEnumerator.Current as IMenuPopup;
				if (subMenu != null)
				{
					if (subMenu.Bar.Name == BARNAME_ZenmeRix)
					{
						foundMenu = subMenu;
						if (subMenu.Count > 0)
							return subMenu;
					}
				}
			}
			return foundMenu;
		}

		void CreateToolWindowsSubMenu()
		{
			_ToolWindowsSubMenu = _ZenmeRixMenu.AddPopup();
			_ToolWindowsSubMenu.Caption = CAPTION_ToolWindows;
		}

		void CreateSupportSubMenu()
		{
			_SupportSubMenu = _ZenmeRixMenu.AddPopup();
			_SupportSubMenu.Caption = CAPTION_Support;
		}

		void CreateNewPlugInMenu()
		{
			_NewPlugInButton = _ZenmeRixMenu.AddButton();
			_NewPlugInButton.Caption = CAPTION_NewPlugIn;
			_NewPlugInButton.Click += new MenuButtonClickEventHandler(ehNewPlugInButton_Click);
		}

		void DestroyNewPlugInMenu()
		{
			if (_NewPlugInButton == null)
				return;

			_NewPlugInButton.Delete();
			_NewPlugInButton = null;
		}

		void CreateReloadButton()
		{
			_ReloadZenmeRixButton = _ZenmeRixMenu.AddButton();
			_ReloadZenmeRixButton.Caption = CAPTION_ReloadZenmeRix;
			_ReloadZenmeRixButton.Click += new MenuButtonClickEventHandler(ehReloadZenmeRixButton_Click);
		}

		void CreateCommunityPlugInsMenu()
		{
			// This button is placed in the Support submenu, not the top popup.
			_CommunityPlugInsButton = _SupportSubMenu.AddButton();
			_CommunityPlugInsButton.Caption = CAPTION_CommunityPlugIns;
			_CommunityPlugInsButton.Click += new MenuButtonClickEventHandler(ehCommunityPlugInsButton_Click);
		}

		/// <summary>
		/// Also true when the dictionary has been set to null by FinalizeService.
		/// </summary>
		bool MenuWasEmptyBeforeZenmeRixLoading()
		{
			return (_InitialDXMenuItems == null || _InitialDXMenuItems.Count == 0);
		}

		void SetZenmeRixMenuProperties(out bool keepInitialMenuItems)
		{
			// Worked case: cause is not Connect, the popup had 2 visible items, and the machine
			// key has a subkey that matches neither name test. The first flag is false, the second
			// part is true && true, so keepInitialMenuItems is true. The popup is then shown even
			// when _CRMenuVisibility is false.
			bool isLoadingAfterVSBootstrapping = _InitializeCause == InitializeCause.Connect && !global::DevExpress.SolriNex.Core.SolriNex.LoadedAsAutoLoadContext;
			bool regContainsOnlyCRKeys = RegistryContainsCRProductsOnly();

			bool menuWasNotEmptyBeforeZenmeRixLoading = !MenuWasEmptyBeforeZenmeRixLoading();

			keepInitialMenuItems = isLoadingAfterVSBootstrapping || (menuWasNotEmptyBeforeZenmeRixLoading && !regContainsOnlyCRKeys);

			_ZenmeRixMenu.Visible = (_CRMenuVisibility ? true : keepInitialMenuItems);
			_ZenmeRixMenu.Caption = _MenuCaption;
		}

		void CleanUpMenuItems()
		{
			_NewPlugInButton = null;
			_CommunityPlugInsButton = null;
			_ReloadZenmeRixButton = null;
			_ToolWindowsSubMenu = null;
			_SupportSubMenu = null;
			_NewPlugInButton = null;
			_ZenmeRixMenu = null;
		}

		/// <summary>
		/// Deletes every popup created by CreateMenuContainer and drops the list. A second call
		/// does nothing.
		/// </summary>
		void CleanUpHandledControls()
		{
			if (_HandledControls == null)
				return;

			foreach (IMenuControl menuControl in _HandledControls)
				menuControl.Delete();

			_HandledControls = null;
		}

		/// <summary>
		/// Matches by caption only, so any button with the same caption as the Load button counts
		/// as it.
		/// </summary>
		bool IsLoadButton(IMenuControl control)
		{
			if (_LoadButton == null)
				return false;

			return (control is IMenuButton) &&
				((control as IMenuButton).Caption == _LoadButton.Caption);
		}

		/// <summary>
		/// Unlike HideControls, this removes the core-added controls. They are collected first and
		/// removed after the loop so the popup is not changed while being enumerated. A failing
		/// Remove is skipped so the rest are still removed.
		/// </summary>
		void HideInActiveControls()
		{
			if (_ZenmeRixMenu != null)
			{
				IEnumerator menuEnumerator = _ZenmeRixMenu.GetEnumerator();
				if (menuEnumerator == null)
					return;

				IMenuControl menuControl = null;
				List<IMenuControl> controlsToRemove = new List<IMenuControl>();
				while (menuEnumerator.MoveNext())
				{
					menuControl = menuEnumerator.Current as IMenuControl;
					if (menuControl != null && !IsLoadButton(menuControl) && !WasInMenuBeforeZenmeRixLoading(menuControl))
					{
						controlsToRemove.Add(menuControl);
						menuControl.Visible = false;
						menuControl.Enabled = false;
					}
				}

				foreach (IMenuControl control in controlsToRemove)
				{
					try
					{
						_ZenmeRixMenu.Remove(control);
					}
					catch { }
				}
			}
		}

		bool IsCRProduct(ProductModule[] crProducts, string registryProductKey)
		{
			if (crProducts == null)
				return false;

			if (string.IsNullOrEmpty(registryProductKey))
				return false;

			registryProductKey = registryProductKey.ToLower();

			// Only the key name is checked, for these substrings and ignoring case; the product
			// list is used only to require that it is not null. For example, "SolriNex for VS"
			// counts, and so does any key containing "menu".
			return registryProductKey.Contains("idetools") || registryProductKey.Contains("solrinex")
				|| registryProductKey.Contains("refactor");
		}

		bool IsMenuRelatedProduct(string registryProductKey)
		{
			if (string.IsNullOrEmpty(registryProductKey))
				return false;

			registryProductKey = registryProductKey.ToLower();

			return registryProductKey.Contains("menu");
		}

		/// <summary>
		/// Returns leaf key names at any depth. A subkey with children adds its descendants' leaf
		/// names instead of its own. Example: subkeys A (no children) and B (children C and D) give
		/// A, C, D. An empty or null key gives an empty array.
		/// </summary>
		string[] GetAllKeyNames(RegistryKey key)
		{
			List<string> result = new List<string>();

			if (key == null)
				return result.ToArray();

			string[] subKeyNames = key.GetSubKeyNames();
			if (subKeyNames == null)
				return result.ToArray();

			for (int i = 0; i < subKeyNames.Length; i++)
			{
				string subKeyName = subKeyNames[i];
				RegistryKey subKey = key.OpenSubKey(subKeyName);
				if (subKey != null && subKey.SubKeyCount > 0)
				{
					string[] subKeyNames1 = GetAllKeyNames(subKey);
					if (subKeyNames1 != null)
						result.AddRange(subKeyNames1);
				}
				else
					result.Add(subKeyName);
			}

			return result.ToArray();
		}

		/// <summary>
		/// A missing key or one with no subkeys counts as true. Each immediate subkey must pass
		/// IsMenuRelatedProduct or IsCRProduct. Example: subkeys named "Menu Settings" and "Other"
		/// give false, because "Other" passes neither test.
		/// </summary>
		bool RegistryContainsCRProductsOnly(RegistryKey key)
		{
			if (key == null)
				return true;

			string[] subKeyNames = key.GetSubKeyNames();
			if (subKeyNames == null)
				return true;

			ProductModule[] crProducts = ProductManager.ProductModules;

			for (int i = 0; i < subKeyNames.Length; i++)
			{
				string subKeyName = subKeyNames[i];
				if (!IsMenuRelatedProduct(subKeyName) && !IsCRProduct(crProducts, subKeyName))
					return false;
			}

			return true;
		}

		bool RegistryContainsCRProductsOnly()
		{
			RegistryKey key = Registry.LocalMachine.OpenSubKey(@"SOFTWARE\DevExpress");
			return RegistryContainsCRProductsOnly(key);
		}
		#endregion
		#region Old ZenmeRix Menu info restoration

		void ReadProductManagerValues()
		{
			// Seeds the visibility from the product manager before any registry value can override
			// it.
			_CRMenuVisibility = !ProductManager.HidesMenu;
		}

		void ReadCurrentUserValues(string registryRoot)
		{
			ReadRegistryValues(Registry.CurrentUser.OpenSubKey(registryRoot));
		}

		void ReadLocalMachineValues(string registryRoot)
		{
			ReadRegistryValues(Registry.LocalMachine.OpenSubKey(registryRoot));
		}

		/// <summary>
		/// HideMenu is read only when stored as a 32-bit integer. 1 hides the full layout and any
		/// other number shows it, while other value types are ignored. MenuCaption replaces the
		/// caption only when it is a string.
		/// </summary>
		void ReadRegistryValues(RegistryKey key)
		{
			if (key == null)
				return;

			object object_hideMenu = key.GetValue(REG_HideMenuKey);
			if ((object_hideMenu != null) && (object_hideMenu.GetType() == typeof(Int32)))
			{
				if ((Int32)object_hideMenu == 1)
					_CRMenuVisibility = false;
				else
					_CRMenuVisibility = true;
			}

			object object_menuCaption = key.GetValue(REG_MenuCaption);
			if ((object_menuCaption != null) && (object_menuCaption.GetType() == typeof(string)))
				_MenuCaption = (string)object_menuCaption;
		}

		/// <summary>
		/// Applied last in ehZenmeRixLoaded, so these values win over both registry hives.
		/// Visibility changes only when the value exists, and the caption defaults to whatever was
		/// read before.
		/// </summary>
		void ReadUserOverrides()
		{
			bool hideMenu = false;
			using (DecoupledStorage storage = new DecoupledStorage("Core", "Menu"))
			{
				if (storage.ValueExists("Values", REG_HideMenuKey))
				{
					hideMenu = storage.ReadBoolean("Values", REG_HideMenuKey, false);
					_CRMenuVisibility = !hideMenu;
				}
				_MenuCaption = storage.ReadString("Values", REG_MenuCaption, _MenuCaption);
			}
		}

		#endregion

		bool WasInMenuBeforeZenmeRixLoading(IMenuControl control)
		{
			if (control == null)
				return false;

			return _InitialDXMenuItems.ContainsKey(control);
		}

		/// <summary>
		/// Hides and disables every control except buttons with the given caption and the recorded
		/// initial items. The controls stay in the popup so a later layout can show them again.
		/// </summary>
		void HideControls(string notHideCaption)
		{
			IEnumerator menuEnumerator = _ZenmeRixMenu.GetEnumerator();
			if (menuEnumerator == null)
				return;

			IMenuControl menuControl = null;
			while (menuEnumerator.MoveNext())
			{
				menuControl = menuEnumerator.Current as IMenuControl;
				if (menuControl == null)
					continue;

				bool isExcludedButton = (menuControl is IMenuButton) &&
					((menuControl as IMenuButton).Caption == notHideCaption);
				if (isExcludedButton || WasInMenuBeforeZenmeRixLoading(menuControl))
					continue;

				menuControl.Visible = false;
				menuControl.Enabled = false;
			}
		}

		/// <summary>
		/// The order of MoveToEnd calls sets the final order at the end of the popup, so About,
		/// moved last, ends up at the bottom with a separator above it. Tool Windows then goes to
		/// position 0 and Support to position 1, and the pre-existing items are restored after
		/// that.
		/// </summary>
		void SetPositionsOfMenus()
		{
			if (_NewPlugInButton != null)
			{
				_NewPlugInButton.Visible = true;
				_NewPlugInButton.Enabled = true;
				_NewPlugInButton.MoveToEnd();
				_NewPlugInButton.BeginGroup = true;
			}

			if (_CommunityPlugInsButton != null)
			{
				_CommunityPlugInsButton.Visible = true;
				_CommunityPlugInsButton.Enabled = true;
				_CommunityPlugInsButton.MoveToEnd();
			}

			IMenuButton aboutButton = _ZenmeRixMenu.FindByCaption(CAPTION_About) as IMenuButton;
			if (aboutButton != null)
			{
				aboutButton.Visible = true;
				aboutButton.Enabled = true;
				aboutButton.MoveToEnd();
				aboutButton.BeginGroup = true;
			}

			IMenuButton userGuideButton = _ZenmeRixMenu.FindByCaption(CAPTION_UserGuide) as IMenuButton;
			if (userGuideButton != null)
				userGuideButton.BeginGroup = true;

			if (_ToolWindowsSubMenu != null)
			{
				_ToolWindowsSubMenu.MoveTo(_ZenmeRixMenu.Bar, 0);
				// An empty Tool Windows submenu is hidden and disabled instead of showing as a
				// blank entry.
				_ToolWindowsSubMenu.Visible = !_ToolWindowsSubMenu.IsEmpty;
				_ToolWindowsSubMenu.Enabled = _ToolWindowsSubMenu.Visible;
			}

			if (_SupportSubMenu != null)
			{
				_SupportSubMenu.MoveTo(_ZenmeRixMenu.Bar, 1);
				_SupportSubMenu.Visible = true;
				_SupportSubMenu.Enabled = true;

				// Puts a separator between the two submenus at the top and whatever control
				// follows them.
				IMenuControl nextControl = _SupportSubMenu.Parent[_SupportSubMenu.Index + 1];
				if (nextControl != null)
					nextControl.BeginGroup = true;
			}

			RestoreZenmeRixMenuInitialItems();
		}

		/// <summary>
		/// Clears and refills the record of the popup's current visible, captioned items with their
		/// index and BeginGroup. Load and Unload captions are skipped, compared ignoring case, so
		/// those buttons are never treated as pre-existing. A control already in the dictionary is
		/// added only once.
		/// </summary>
		void SaveDXMenuInitialItems(bool hideItems)
		{
			if (_InitialDXMenuItems == null)
				_InitialDXMenuItems = new Dictionary<IMenuControl, MenuControlState>();
			else
				_InitialDXMenuItems.Clear();

			if (_ZenmeRixMenu == null)
				return;

			for (int i = 0; i < _ZenmeRixMenu.Count; i++)
			{
				IMenuControl menuControl = _ZenmeRixMenu[i];
				if (menuControl == null || menuControl.Caption == null || !menuControl.Visible)
					continue;

				bool isLoadOrUnload = string.Compare(menuControl.Caption, CAPTION_Load, true) == 0
					|| string.Compare(menuControl.Caption, CAPTION_UnLoad, true) == 0;
				if (isLoadOrUnload || _InitialDXMenuItems.ContainsKey(menuControl))
					continue;

				_InitialDXMenuItems.Add(menuControl, new MenuControlState(i, menuControl.BeginGroup));
				if (hideItems)
				{
					menuControl.Visible = false;
					menuControl.Enabled = false;
				}
			}
		}

		/// <summary>
		/// Returns null when there is no parent bar. Otherwise the new popup is tracked so
		/// FinalizeService deletes it.
		/// </summary>
		internal IMenuContainer CreateMenuContainer(MenuBar parentBar, string caption)
		{
			if (parentBar == null)
				return null;

			IMenuPopup newPopup = parentBar.AddPopup();
			newPopup.Caption = caption;

			if (_HandledControls == null)
				_HandledControls = new List<IMenuControl>();

			_HandledControls.Add(newPopup);

			return newPopup;
		}

		public MenuBar GetMenuBar(string name)
		{
			return Bars.GetMenuBar(name);
		}

		/// <summary>
		/// Deletes a leftover custom toolbar with this name. Built-in bars are left alone, and any
		/// failure is ignored so toolbar setup still goes on.
		/// </summary>
		private void RemoveOldVisualizeToolbar()
		{
			try
			{
				MenuBar bar = GetMenuBar(STR_VisualizeToolbar);
				if (bar != null && !bar.BuiltIn)
					bar.Delete();
			}
			catch { }
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		public void InitializeToolBars()
		{
			RemoveOldVisualizeToolbar();
			// The new toolbar is passed the product manager's show-menu flag, the opposite of
			// HidesMenu.
			_VisualizeToolBar = new VisualizeBar(!ProductManager.HidesMenu);
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		public void SetPopupMember(LanguageElement PopupMember)
		{
			_PopupMember = PopupMember;
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		public MenuItemCollection GetMemberPopupMenuItems(LanguageElement element)
		{
			MenuItemCollection result = new MenuItemCollection();
			PopupMemberMenuEventArgs eventArgs = new PopupMemberMenuEventArgs();
			eventArgs.SetValues(element);
			EventNexus.OnPopupMemberMenu(eventArgs);
			if (eventArgs.MemberItems.Count > 0)
				foreach (MenuItem menuItem in eventArgs.MemberItems)
					result.Add(menuItem);

			eventArgs.ClearValues();
			return result;
		}

		/// <summary>
		/// Runs once: it unsubscribes at once, so a second load event does nothing here. The four
		/// readers run in order, so later sources override earlier ones. For example, machine
		/// HideMenu=1 and user HideMenu=0 leave the full menu visible.
		/// </summary>
		void ehZenmeRixLoaded(ZenmeRixLoadedEventArgs ea)
		{
			EventNexus.ZenmeRixLoaded -= new ZenmeRixLoadedEventHandler(ehZenmeRixLoaded);

			if (_ZenmeRixMenu == null)
				return;

			ReadProductManagerValues();

			string registryRoot = ZenmeRixPaths.GetInstance().RegistryRoot;
			ReadLocalMachineValues(registryRoot);
			ReadCurrentUserValues(registryRoot);
			ReadUserOverrides();

			bool keepInitialMenuItems;
			SetZenmeRixMenuProperties(out keepInitialMenuItems);

			// When neither flag is set, the popup stays hidden as set by SetZenmeRixMenuProperties
			// and no Load or Unload handling happens.
			if (_CRMenuVisibility || keepInitialMenuItems)
			{
				// Settings hide the full menu but the initial items are kept, so only those items
				// and the Unload button are shown.
				if (!_CRMenuVisibility && (keepInitialMenuItems != false))
				{
					HideControls(CAPTION_UnLoad);
					RestoreZenmeRixMenuInitialItems();
				}
				else
					SetPositionsOfMenus();

				_LoadButton = _ZenmeRixMenu.FindByCaption(CAPTION_Load) as IMenuButton;
				if (_LoadButton != null)
				{
					_LoadButton.Visible = false;
					_LoadButton.BeginGroup = true;
				}

				_UnLoadButton = _ZenmeRixMenu.FindByCaption(CAPTION_UnLoad) as IMenuButton;
				// An Unload button is created when none exists, so the Click subscription below
				// always has a target.
				if (_UnLoadButton == null)
				{
					_UnLoadButton = _ZenmeRixMenu.AddButton();
					_UnLoadButton.Caption = CAPTION_UnLoad;
				}

				if (_ReloadZenmeRixButton != null)
				{
					_ReloadZenmeRixButton.Visible = true;
					_ReloadZenmeRixButton.Enabled = true;
					_ReloadZenmeRixButton.MoveToEnd();
					_ReloadZenmeRixButton.BeginGroup = true;
				}

				try
				{
					_UnLoadButton.MoveToEnd();
					_UnLoadButton.Visible = true;
					_UnLoadButton.Enabled = true;

					_UnLoadButton.Click += new MenuButtonClickEventHandler(UnLoadButton_Click);
				}
				catch
				{ }
			}
		}

		void ehNewPlugInButton_Click(object sender, MenuButtonClickEventArgs e)
		{
			global::DevExpress.SolriNex.Core.SolriNex.Wizards.LaunchSolriNexPlugInWizard();
		}

		void ehCommunityPlugInsButton_Click(object sender, MenuButtonClickEventArgs e)
		{
			global::DevExpress.SolriNex.Core.SolriNex.ShowURL(URL_CommunityPlugins);
		}

		/// <summary>
		/// Both callbacks are queued on the current synchronization context, so the unload and load
		/// run after this handler returns and not inside the menu click. With no context, nothing
		/// happens.
		/// </summary>
		void ehReloadZenmeRixButton_Click(object sender, MenuButtonClickEventArgs e)
		{
			SynchronizationContext syncContext = SynchronizationContext.Current;
			if (syncContext != null)
			{
				syncContext.Post(new SendOrPostCallback(UnloadCallback), null);
				_DTE = global::DevExpress.SolriNex.Core.SolriNex.ApplicationObject;
				syncContext.Post(new SendOrPostCallback(LoadCallback), null);
			}
		}

		void UnloadCallback(object state)
		{
			if (global::DevExpress.SolriNex.Core.SolriNex.LoaderEngine != null)
				global::DevExpress.SolriNex.Core.SolriNex.LoaderEngine.UnloadCore(Extensibility.ext_DisconnectMode.ext_dm_UserClosed);
		}

		/// <summary>
		/// Runs the load command through the captured application object, then clears it so a
		/// second post without a new capture does nothing.
		/// </summary>
		void LoadCallback(object state)
		{
			if (_DTE == null)
				return;

			_DTE.ExecuteCommand("Tools.LoadZenmeRix", "");
			_DTE = null;
		}

		void SetNewPlugInButtonEnabled(bool value)
		{
			if (_NewPlugInButton != null)
				_NewPlugInButton.Enabled = value;
		}

		/// <summary>
		/// Shows, enables and moves each recorded control to position 0. The saved MenuControlState
		/// values are looked up but only used as a presence check.
		/// </summary>
		void RestoreZenmeRixMenuInitialItems()
		{
			if (_ZenmeRixMenu == null)
				return;

			foreach (IMenuControl key in _InitialDXMenuItems.Keys)
			{
				MenuControlState state;
				if ((key != null) && _InitialDXMenuItems.TryGetValue(key, out state))
				{
					key.Visible = true;
					key.Enabled = true;
					key.MoveTo(0);
				}
			}
		}
		/// <summary>
		/// The New Plug-in button is disabled in run and break modes and enabled again in design
		/// mode.
		/// </summary>
		void ehDebuggerEnterRunMode(DebuggerEnterModeEventArgs ea)
		{
			SetNewPlugInButtonEnabled(false);
		}

		void ehDebuggerEnterDesignMode(DebuggerEnterModeEventArgs ea)
		{
			SetNewPlugInButtonEnabled(true);
		}

		void ehDebuggerEnterBreakMode(DebuggerEnterBreakModeEventArgs ea)
		{
			SetNewPlugInButtonEnabled(false);
		}

		/// <summary>
		/// Posts the unload when a synchronization context exists, otherwise unloads at once on
		/// this call.
		/// </summary>
		private void UnLoadButton_Click(object sender, MenuButtonClickEventArgs e)
		{
			SynchronizationContext syncContext = SynchronizationContext.Current;
			if (syncContext != null)
				syncContext.Post(new SendOrPostCallback(UnloadCallback), null);
			else
				UnloadCallback(null);
		}

		#region Nested Class: MenuControlState
		/// <summary>
		/// Index and BeginGroup of one control as recorded by SaveDXMenuInitialItems.
		/// </summary>
		private class MenuControlState
		{
			private int index;
			private bool beginsGroup;

			public MenuControlState(int index, bool beginsGroup)
			{
				this.index = index;
				this.beginsGroup = beginsGroup;
			}

			public int Index { get { return index; } }
			public bool BeginsGroup { get { return beginsGroup; } }
		}
		#endregion

		#region Public properties
		protected internal override string Name { get { return "Menu"; } }

		public MenuBars Bars { get { return VSCore.Manager.Menus.Bars; } }

		/// <summary>
		/// Returns <see cref="IMenuPopup"/> when menu mode is set to show, null otherwise
		/// </summary>
		public IMenuPopup ZenmeRix
		{
			get
			{
				// Returns null when the full menu is hidden, the core is loaded, and it was
				// started by a Connect that was not an auto-load. In every other case the popup
				// reference is returned, which may itself be null.
				if (!_CRMenuVisibility && global::DevExpress.SolriNex.Core.SolriNex.IsLoaded && _InitializeCause == InitializeCause.Connect && !global::DevExpress.SolriNex.Core.SolriNex.LoadedAsAutoLoadContext)
					return null;

				return _ZenmeRixMenu;
			}
		}
		public MenuBar Main { get { return _Main; } }
		public LanguageElement PopupMember { get { return _PopupMember; } }
		public IMenuPopup ToolWindows { get { return _ToolWindowsSubMenu; } }
		public IMenuPopup Support { get { return _SupportSubMenu; } }

		[EditorBrowsable(EditorBrowsableState.Never)]
		public VisualizeBar VisualizeToolBar { get { return _VisualizeToolBar; } }

		#region VSMig-only
		[EditorBrowsable(EditorBrowsableState.Never)]
		public string ZenmeRixMenuName { get { return _ZenmeRixMenuName; } }

		[EditorBrowsable(EditorBrowsableState.Never)]
		public string ToolWindowsMenuName { get { return _ToolWindowsMenuName; } }

		[EditorBrowsable(EditorBrowsableState.Never)]
		public string SupportMenuName { get { return _SupportMenuName; } }

		/// <summary>
		/// Use ZenmeRix property instead
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Obsolete("Use SolriNex.Menus.ZenmeRix")]
		public IMenuPopup SolriNex { get { return this.ZenmeRix; } }

		/// <summary>
		/// Use ZenmeRix property instead
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Obsolete("Use SolriNex.Menus.ZenmeRix")]
		public OfficePopup SolriNexMenu { get { return MenuBar.Find(CAPTION_ZenmeRix, OfficeControlType.Popup) as OfficePopup; } }

		/// <summary>
		/// Use ZenmeRix property instead
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Obsolete("Use SolriNex.Menus.ZenmeRix")]
		public IMenuPopup DevExpress { get { return this.ZenmeRix; } }

		[EditorBrowsable(EditorBrowsableState.Never), Obsolete("Use SolriNex.Menus.Main")]
		public OfficeBar MenuBar
		{
			get
			{
				// Throws SolriNexInternalException when no bar named "MenuBar" exists, and wraps
				// the bar in a new OfficeBar on each call.
				MenuBar officeMenuBar = VSCore.Manager.Menus.Bars["MenuBar"];
				if (officeMenuBar == null)
					throw new SolriNexInternalException("Could not find VS .NET menu bar.");
				return new OfficeBar(officeMenuBar);
			}
		}

		[EditorBrowsable(EditorBrowsableState.Never), Obsolete("Use SolriNex.Menus.ToolWindows")]
		public OfficePopup ToolWindowMenu
		{
			get { return SolriNexMenu.Find(CAPTION_ToolWindows, OfficeControlType.Popup) as OfficePopup; }
		}
		#endregion
		#endregion
	}
}
