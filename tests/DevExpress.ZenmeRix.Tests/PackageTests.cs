/*
 * Drives the add-in package through the host in an AddInStart fixture that holds a temp folder,
 * user registry settings and a trace listener. xUnit creates a new instance for each test, so
 * every test starts with a fresh fixture and Dispose tears it down. Each test sets registry values
 * or shell properties, sites or starts the package, then switches UI contexts or executes
 * commands. It then checks the facade's load state, the CountingPlugIn counters, the loader's
 * plug-ins, the advised sinks and the command results.
 */
using System;
using System.Drawing.Design;
using System.IO;
using System.Linq;
using DevExpress.SolriNex.Common;
using DevExpress.ZenmeRix.Loader;
using Microsoft.VisualStudio.Shell.Interop;
using Microsoft.Win32;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.ZenmeRix.Tests {
	public class PackageTests : IDisposable {
		/// <summary>
		/// 0x8000FFFF is above int.MaxValue, so unchecked lets it wrap to the negative HRESULT
		/// value.
		/// </summary>
		const int S_OK = 0, E_UNEXPECTED = unchecked((int)0x8000FFFF);
		readonly AddInStart _Start = new AddInStart();

		public void Dispose() {
			_Start.Dispose();
		}

		[Fact]
		public void StartupLoadsTheAddInAndItsPlugIns() {
			Assert.Equal(S_OK, _Start.Site());
			// Once sited, the package advises one shell sink and is still unloaded. After startup
			// completes the count drops to 0.
			Assert.Equal(1, _Start.Host.Shell.AdvisedSinkCount);
			Assert.True(Facade.IsUnloaded);

			_Start.Host.StartupComplete();

			Assert.True(Facade.IsLoaded);
			Assert.Equal(1, CountingPlugIn.Initialized);
			Assert.Single(ZenmeRixLoader.PlugIns);
			Assert.True(_Start.Host.MonitorSelection.IsActive(AddInStart.LoadedContext));
			Assert.False(_Start.Host.MonitorSelection.IsActive(AddInStart.UnloadedContext));
			Assert.Equal(0, _Start.Host.Shell.AdvisedSinkCount);
		}

		[Fact]
		public void AnAutoLoadContextLoadsTheAddInAndLogsToTheShellLog() {
			Guid context = Guid.NewGuid();
			// AutoLoadContexts is stored as a string array of GUID strings.
			_Start.SetValue("AutoLoadContexts", new string[] { context.ToString() });
			_Start.Site();
			// The shell leaves its zombie state; the context becomes active before the posted load runs.
			_Start.Host.Shell.SetProperty((int)__VSSPROPID.VSSPROPID_Zombie, false);
			// Leaving the zombie state is not enough to load the add-in: it stays unloaded until
			// its auto-load context turns active.
			Assert.True(Facade.IsUnloaded);

			_Start.Host.SetUIContext(context, true);

			Assert.True(Facade.IsLoaded);
			Assert.True(Facade.LoadedAsAutoLoadContext);
			// The shell log message reaches the fixture's trace listener, which appends it to
			// AddInStart.Trace.
			Assert.Contains("Shell: Success: Auto-load context activated. Loading ZenmeRix...", _Start.Trace.ToString());
		}

		[Fact]
		public void FullProductsInstalledTurnsAutoLoadOff() {
			Guid context = Guid.NewGuid();
			_Start.SetValue("AutoLoadContexts", new string[] { context.ToString() });
			// With FullProductsInstalled set to 1, activating a listed context leaves the add-in
			// unloaded.
			_Start.SetValue("FullProductsInstalled", 1);
			_Start.Site();
			_Start.Host.Shell.SetProperty((int)__VSSPROPID.VSSPROPID_Zombie, false);

			// The context is activated by its cookie at MonitorSelection, not through
			// Host.SetUIContext.
			_Start.Host.MonitorSelection.SetCmdUIContext(Cookie(context), 1);

			Assert.True(Facade.IsUnloaded);
		}

		[Fact]
		public void StartupInCommandLineModeLeavesTheAddInUnloaded() {
			_Start.Site();
			// Command-line mode is set after siting but before StartupComplete, and that is early
			// enough to skip the load.
			_Start.Host.Shell.SetProperty((int)__VSSPROPID.VSSPROPID_IsInCommandLineMode, true);

			_Start.Host.StartupComplete();

			Assert.True(Facade.IsUnloaded);
		}

		[Fact]
		public void TheSchemeComboIsEnabledOnceTheAddInIsLoaded() {
			_Start.Start();
			uint flags;

			Assert.Equal(S_OK, _Start.Host.QueryStatus(AddInStart.CommandGroup, AddInStart.cmdidSchemesComboBox, out flags));

			// The flags must equal SUPPORTED and ENABLED exactly, with no other bits set.
			Assert.Equal((uint)(Microsoft.VisualStudio.OLE.Interop.OLECMDF.OLECMDF_SUPPORTED | Microsoft.VisualStudio.OLE.Interop.OLECMDF.OLECMDF_ENABLED), flags);
		}

		[Fact]
		public void TheLoadCommandLoadsTheAddInWhenItLoadsManually() {
			// With LoadManually set, Start completes startup but the add-in stays unloaded until
			// the load command runs.
			_Start.SetValue("LoadManually", 1);
			_Start.Start();
			Assert.True(Facade.IsUnloaded);
			LoadedEventArgs loaded = null;
			LoadedEventHandler handler = delegate(LoadedEventArgs ea) { loaded = ea; };
			// Connect.Loaded is reached through the type, so it is removed in finally to keep this
			// handler from outliving the test.
			Connect.Loaded += handler;
			try {
				object output;
				Assert.Equal(S_OK, _Start.Host.Exec(AddInStart.CommandGroup, AddInStart.cmdidLoad, null, false, out output));
			}
			finally {
				Connect.Loaded -= handler;
			}
			Assert.True(Facade.IsLoaded);
			// A load through the command is reported with cause User.
			Assert.Equal(DevExpress.SolriNex.Core.SolriNexStateCause.User, loaded.Cause);
		}

		[Fact]
		public void ReloadUnloadsTheAddInAndLoadsItAgainThroughTheHostsNamedLoadCommand() {
			_Start.Start();
			VisualStudio.Automation.HostCommandBar menuBar = _Start.Host.DTE.HostCommandBars.Find("MenuBar");

			menuBar.FindControl("&Reload").Execute();
			// The reload finishes only in work posted to the UI thread, so DoEvents must run
			// before the state is checked.
			_Start.Host.UIThread.DoEvents();

			Assert.True(Facade.IsLoaded);
			// One finalize and a second initialize show one unload and one reload, and the loader
			// still holds a single plug-in.
			Assert.Equal(new[] { 2, 1 }, new[] { CountingPlugIn.Initialized, CountingPlugIn.Finalized });
			Assert.Single(ZenmeRixLoader.PlugIns);
			Assert.True(menuBar.FindControl("&Unload").Visible);
		}

		[Fact]
		public void SchemeCommandsListAndSwitchTheOptionSchemes() {
			Directory.CreateDirectory(Path.Combine(_Start.Folder, "Settings", "Light"));
			Directory.CreateDirectory(Path.Combine(_Start.Folder, "Settings", "Dark"));
			_Start.Start();
			object names, scheme;

			// Light is created first, yet the names come back as Dark then Light. The current
			// scheme is "Default" even though no such folder exists.
			_Start.Host.Exec(AddInStart.CommandGroup, AddInStart.cmdidSchemesComboBoxGetItems, null, true, out names);
			_Start.Host.Exec(AddInStart.CommandGroup, AddInStart.cmdidSchemesComboBox, null, true, out scheme);
			Assert.Equal(new string[] { "Dark", "Light" }, (string[])names);
			Assert.Equal("Default", scheme);

			// Passing "Dark" with false switches the scheme, and the options folder then moves to
			// Settings/Dark.
			_Start.Host.Exec(AddInStart.CommandGroup, AddInStart.cmdidSchemesComboBox, "Dark", false, out scheme);
			_Start.Host.Exec(AddInStart.CommandGroup, AddInStart.cmdidSchemesComboBox, null, true, out scheme);

			Assert.Equal("Dark", scheme);
			Assert.Equal(Path.Combine(_Start.Folder, "Settings", "Dark"), Facade.Options.Folder);
		}

		[Fact]
		public void ResetDefaultsAddsTheItemsOfTheAssembliesBesideThePackage() {
			_Start.Start();

			// ResetDefaults fills the host toolbox, and the CodeView type must be among the items
			// under the ZenmeRix tab.
			Assert.Equal(S_OK, _Start.Host.ResetDefaults());

			// The listed types live in the add-in's other assemblies; an item whose assembly is not beside the
			// package is skipped, and the others are still tried.
			foreach (ToolboxItem item in _Start.Host.Toolbox.GetToolboxItems())
				Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(typeof(Shell.Package).Assembly.Location), item.AssemblyName.Name + ".dll")));
			Assert.Contains("DevExpress.SolriNex.UserControls.CodeView", _Start.Host.Toolbox.GetToolboxItems("ZenmeRix").Cast<ToolboxItem>().Select(item => item.TypeName));
		}

		[Fact]
		public void CloseUnloadsTheAddInAndRefusesLaterCalls() {
			_Start.Start();

			// After Close, ResetDefaults and a second Close return E_UNEXPECTED.
			Assert.Equal(S_OK, _Start.Host.Close());

			Assert.True(Facade.IsUnloaded);
			Assert.Equal(1, CountingPlugIn.Finalized);
			Assert.Empty(ZenmeRixLoader.PlugIns);
			Assert.Equal(0, _Start.Host.MonitorSelection.AdvisedSinkCount);
			Assert.Equal(E_UNEXPECTED, _Start.Host.ResetDefaults());
			Assert.Equal(E_UNEXPECTED, _Start.Host.Close());
		}

		[Fact]
		public void AboutBoxShowsTheProductAndItsVersion() {
			_Start.Start();
			// The sited package also serves as the About box product.
			IVsInstalledProduct product = (IVsInstalledProduct)_Start.Host.Package;
			uint bitmap, icon;
			string id, name;

			product.IdBmpSplash(out bitmap);
			product.IdIcoLogoForAboutbox(out icon);
			product.ProductID(out id);
			product.OfficialName(out name);

			Assert.Equal(new object[] { 101u, 102u, typeof(Shell.Package).Assembly.GetName().Version.ToString(2), "ZenmeRix for Visual Studio" },
				new object[] { bitmap, icon, id, name });
		}

		/// <summary>
		/// Looks up the command UI context cookie for a GUID. The API takes the GUID by ref, so the
		/// parameter's copy is passed.
		/// </summary>
		uint Cookie(Guid context) {
			uint cookie;
			_Start.Host.MonitorSelection.GetCmdUIContextCookie(ref context, out cookie);
			return cookie;
		}
	}
}
