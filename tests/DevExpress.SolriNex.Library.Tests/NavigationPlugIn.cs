/*
 * A plug-in that pairs a NavigationProvider named "Declaration" with a SmartTagProvider named
 * "Navigate". When the smart tag is shown, the provider resolves the element at the caret to its
 * declaration and offers one item tagged with it. Clicking that item runs the navigation provider,
 * whose handler goes to the tagged element. SmartTagEngine takes the place of the visible smart
 * tag: it only collects items and records visibility, and the static SmartTags instance lets tests
 * read and click them. AddIn prepares the registry, folder and host that load this assembly as a
 * plug-in.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using DevExpress.Refactor.Core;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Library;
using DevExpress.SolriNex.StructuralParser;
using Microsoft.Win32;
using VisualStudio;
using Facade = DevExpress.SolriNex.Core.SolriNex;

[assembly: ZenmeRixAssembly(ZenmeRixAssemblyType.PlugIn)]

namespace DevExpress.SolriNex.Library.Tests {
	/// <summary>
	/// A plug-in as an author writes one with the library's navigation provider: its smart tag offers, for the
	/// reference at the caret, an item that goes to the declaration.
	/// </summary>
	public class NavigationPlugIn : IPlugIn {
		/// <summary>
		/// Owns both providers; FinalizePlugIn disposes it.
		/// </summary>
		Container _Components;
		public void InitializePlugIn() {
			_Components = new Container();
			NavigationProvider declaration = new NavigationProvider(_Components) { ProviderName = "Declaration" };
#pragma warning disable 618
			declaration.Navigate += delegate(object sender, NavigationEventArgs ea) {
				// The Tag set by the smart tag handler carries the declaration, so the cast holds
				// for items made there.
				ea.Navigate((IElement)ea.SelectedSubMenuItem.Tag);
			};
#pragma warning restore 618
			Add(declaration);
			SmartTagProvider smartTag = new SmartTagProvider(_Components) { ProviderName = "Navigate" };
			smartTag.GetSmartTagItems += delegate(object sender, GetSmartTagItemsEventArgs ea) {
				LanguageElement reference = Facade.Source.Active;
				// Nothing at the caret and an unresolved declaration both end with no item
				// offered.
				IElement target = reference == null ? null : reference.GetDeclaration(ParserServices.SourceTreeResolver);
				// Returning leaves ea.Items unset, so the engine adds nothing for this provider.
				if (target == null)
					return;
				SubMenuItem item = new SubMenuItem(declaration.ProviderName, target.Name);
				// Binds the item to the declaration provider, which SmartTagEngine.Click then
				// notifies.
				item.SetProvider(declaration);
				item.Tag = target;
				ea.Items = new ISmartTagItem[] { item };
			};
			Add(smartTag);
			// Makes Facade.SmartTags show through this engine; FinalizePlugIn unregisters it
			// before disposing the providers.
			Facade.Interfaces.RegisterSmartTagEngine(SmartTags);
		}
		/// <summary>
		/// The properties were already set in the initializers, so the init calls have nothing
		/// between them.
		/// </summary>
		static void Add(PlugInExtension extension) {
			((ISupportInitialize)extension).BeginInit();
			((ISupportInitialize)extension).EndInit();
		}
		public void FinalizePlugIn() {
			Facade.Interfaces.UnRegisterSmartTagEngine();
			_Components.Dispose();
		}
		/// <summary>
		/// Static, so one engine is shared by every instance of the plug-in and read directly by
		/// the tests.
		/// </summary>
		public static readonly SmartTagEngine SmartTags = new SmartTagEngine();
	}

	/// <summary>The smart tag as the engine that shows it: the items of its providers' menu, and a click on one.</summary>
	public class SmartTagEngine : ISmartTagEngine {
		readonly List<ISmartTagItem> _Items = new List<ISmartTagItem>();
		public bool IsSmartTagVisible { get; private set; }
		/// <summary>
		/// One flag serves both the smart tag and the popup menu.
		/// </summary>
		public bool IsPopupMenuVisible { get { return IsSmartTagVisible; } }
		public List<ISmartTagItem> Items { get { return _Items; } }
		public void ShowSmartTag(SmartTagProviderBase[] providers) {
			// Items from an earlier showing are dropped, then every provider's items are appended
			// in provider order.
			_Items.Clear();
			foreach (SmartTagProviderBase provider in providers)
				_Items.AddRange(provider.GetItems());
			IsSmartTagVisible = true;
		}
		/// <summary>
		/// Selects the item, executes it, notifies its provider and then hides the tag, so the
		/// provider sees its item as selected.
		/// </summary>
		public void Click(ISmartTagItem item) {
			item.SelectMenuItem(item);
			item.Execute();
			item.Provider.OnItemExecute(item);
			HideSmartTag();
		}
		public void HideSmartTag() { IsSmartTagVisible = false; }
		public Point GetPopupMenuPoint() { return Point.Empty; }
		public Point GetBigHintLocation() { return Point.Empty; }
		/// <summary>
		/// Popup calls reuse the smart tag logic; location and the two flags are ignored.
		/// </summary>
		public void ShowPopupMenu(Point location, SmartTagProviderBase[] providers, bool handleKeys, bool showNotification) { ShowSmartTag(providers); }
		public void HidePopupMenu() { HideSmartTag(); }
		public void ClosePopupMenu() { HideSmartTag(); }
		public DevExpress.ZenmeRix.Controls.XtraBars.PopupMenu GetContentProvidersPopupMenu() { return null; }
	}

	/// <summary>The host stand-in with the add-in started over a folder of files; this assembly's folder is its plug-ins folder.</summary>
	public sealed class AddIn : IDisposable {
		const string RegistryRoot = @"SOFTWARE\Developer Express\SolriNex for VS";
		static readonly Guid PackageGuid = new Guid("BD359A86-BF88-4c4e-A7D2-6CDDA36C3B79");
		/// <summary>
		/// A new GUID per instance keeps the folders of separate tests apart.
		/// </summary>
		public readonly string Folder = Path.Combine(Path.GetTempPath(), "library-" + Guid.NewGuid().ToString("N"));
		public readonly VisualStudioHost Host;
		public AddIn(string file, string text) {
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.CreateDirectory(Folder);
			// PathOf is used so the file lands in Folder, where the host opens it.
			File.WriteAllText(PathOf(file), text);
			using (RegistryKey key = Registry.CurrentUser.CreateSubKey(RegistryRoot)) {
				key.SetValue("PlugInsPath", Path.GetDirectoryName(typeof(AddIn).Assembly.Location));
				key.SetValue("SettingsPath", Path.Combine(Folder, "Settings"));
			}
			Host = new VisualStudioHost(Folder);
			Host.CreatePackage(typeof(DevExpress.ZenmeRix.Shell.Package).Assembly.Location, PackageGuid);
			Host.StartupComplete();
			Host.DTE.Documents.Open(PathOf(file), "Auto", false);
		}
		/// <summary>
		/// Joins a relative name to Folder; it does not check that the file exists.
		/// </summary>
		public string PathOf(string file) {
			return Path.Combine(Folder, file);
		}
		/// <summary>
		/// The host closes before its folder is deleted; the registry key goes too, so the next
		/// AddIn starts without settings.
		/// </summary>
		public void Dispose() {
			Host.Close();
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.Delete(Folder, true);
		}
	}
}
