/*
 * Marks this assembly as a plug-in assembly and gives it MenuPlugIn, whose action puts a Say
 * &Hello button under Tools and counts runs in Said. AddIn starts the add-in package in a
 * VisualStudioHost reporting version 9.0. PlugInsPath points at this assembly's folder and
 * SettingsPath lies inside a new temporary folder. Dispose closes the host, then removes the
 * registry key and the folder.
 */
using System;
using System.ComponentModel;
using System.IO;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using Microsoft.Win32;
using VisualStudio;
using VisualStudio.Automation;

[assembly: ZenmeRixAssembly(ZenmeRixAssemblyType.PlugIn)]

namespace DevExpress.SolriNex.VSCore90.Tests {
	/// <summary>A plug-in whose action puts its button in the host's Tools menu.</summary>
	public class MenuPlugIn : IPlugIn {
		/// <summary>
		/// Static, so it keeps counting across add-in instances; tests compare before and after
		/// rather than expecting zero.
		/// </summary>
		public static int Said;
		/// <summary>
		/// Owns the action; FinalizePlugIn disposes it, taking the action down with the plug-in.
		/// </summary>
		Container _Components;
		public void InitializePlugIn() {
			_Components = new Container();
			DevExpress.SolriNex.Core.Action sayHello = new DevExpress.SolriNex.Core.Action(_Components);
			((ISupportInitialize)sayHello).BeginInit();
			// These are set inside the ISupportInitialize BeginInit/EndInit pair, so they are
			// applied together at EndInit.
			sayHello.ActionName = "SayHello";
			sayHello.ButtonText = "Say &Hello";
			sayHello.ParentMenu = "Tools";
			// MenuTests relies on this to find the button in the host's Tools menu.
			sayHello.RegisterInVS = true;
			sayHello.Execute += delegate(ExecuteEventArgs ea) { Said++; };
			((ISupportInitialize)sayHello).EndInit();
		}
		public void FinalizePlugIn() {
			_Components.Dispose();
		}
	}

	/// <summary>The add-in started in the host stand-in that reports Visual Studio 2008.</summary>
	public sealed class AddIn : IDisposable {
		const string RegistryRoot = @"SOFTWARE\Developer Express\SolriNex for VS";
		static readonly Guid PackageGuid = new Guid("BD359A86-BF88-4c4e-A7D2-6CDDA36C3B79");
		public readonly string Folder = Path.Combine(Path.GetTempPath(), "vscore90-" + Guid.NewGuid().ToString("N"));
		public VisualStudioHost Host;

		/// <summary>
		/// No files are written here; tests put their own into Folder.
		/// </summary>
		public AddIn() {
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.CreateDirectory(Folder);
			using (RegistryKey key = Registry.CurrentUser.CreateSubKey(RegistryRoot)) {
				key.SetValue("PlugInsPath", Path.GetDirectoryName(typeof(AddIn).Assembly.Location));
				key.SetValue("SettingsPath", Path.Combine(Folder, "Settings"));
			}
			Host = new VisualStudioHost(Folder, "9.0");
			Host.CreatePackage(typeof(DevExpress.ZenmeRix.Shell.Package).Assembly.Location, PackageGuid);
			Host.StartupComplete();
		}
		/// <summary>
		/// Looked up on every access, not cached.
		/// </summary>
		public HostCommandBar MainMenu { get { return Host.DTE.HostCommandBars.Find("MenuBar"); } }
		public void Dispose() {
			Host.Close();
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.Delete(Folder, true);
		}
	}
}
