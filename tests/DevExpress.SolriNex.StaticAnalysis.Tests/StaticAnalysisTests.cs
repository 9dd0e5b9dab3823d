/*
 * Exercises the stand-alone static analysis tool through several parts: the host engine, the
 * duplicate-code engine, the background issue worker, provider and duplicate-code options files,
 * the plug-in loader, and the executable run as a child process. Most tests wrap their work in
 * ToolSettings, which points the registry settings path and the ZENMERIX_CACHE variable at a fresh
 * temporary folder before any engine starts, and removes both afterwards. Engines and workers are
 * started before use and stopped in a finally block. The Billing data holds the two copied methods
 * the duplicate tests look for.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Threading;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StaticAnalysisTools;
using DevExpress.SolriNex.StaticAnalysisTools.DuplicateCode;
using DevExpress.SolriNex.StaticAnalysisTools.StandAlone;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using Microsoft.Win32;
using StaticAnalysisHost;
using Xunit;

[assembly: ZenmeRixAssembly(ZenmeRixAssemblyType.PlugIn)]

namespace DevExpress.SolriNex.StaticAnalysis.Tests {
	/// <summary>A plug-in of this assembly that counts its instances in the domain (a copy of the assembly has its own statics).</summary>
	[StandAloneCodeIssuesPlugIn]
	public class CountingCodeIssuePlugIn : IPlugIn {
		/// <summary>
		/// Reads the running count from the current AppDomain's data slot, treating a missing entry
		/// as 0, and stores it plus one. The plug-in loader test compares the slot before and after
		/// loading.
		/// </summary>
		public CountingCodeIssuePlugIn() {
			AppDomain.CurrentDomain.SetData("CodeIssuePlugIns", (int)(AppDomain.CurrentDomain.GetData("CodeIssuePlugIns") ?? 0) + 1);
		}
		public void InitializePlugIn() { }
		public void FinalizePlugIn() { }
	}
	/// <summary>A provider that reports each method of the scope it checks.</summary>
	public class MethodIssueProvider : CodeIssueProvider {
		public MethodIssueProvider() {
			ProviderName = "Methods";
			// Each instance starts enabled, so a false after ProviderOptions.Apply can only come
			// from a loaded options file.
			Enabled = true;
			// Walks every descendant of the checked scope and adds a hint at the name range of
			// each method whose parent is a type declaration. The Billing files give one hint
			// each, "Method OrderTotal" and "Method InvoiceTotal".
			CheckCodeIssues += (sender, ea) => {
				foreach (LanguageElement element in ((LanguageElement)ea.Scope).AllDescendants())
					if (element is Method && element.Parent is TypeDeclaration)
						ea.AddIssue(CodeIssueType.Hint, element.NameRange, "Method " + element.Name);
			};
		}
	}

	/// <summary>The tool's settings folder and the duplicate cache in folders of their own, the block size of ten nodes.</summary>
	public class ToolSettings : IDisposable {
		/// <summary>
		/// Registry subkey under the current user: it receives SettingsPath here and PlugInsPath in
		/// ToolPlugInTests. Dispose removes the whole subtree, so both values go with it.
		/// </summary>
		public const string RegistryRoot = @"SOFTWARE\Developer Express\SolriNex for VS";
		/// <summary>
		/// A new GUID per instance gives each ToolSettings its own folder.
		/// </summary>
		public readonly string Folder = Path.Combine(Path.GetTempPath(), "staticanalysis-" + Guid.NewGuid().ToString("N"));
		public ToolSettings() {
			Directory.CreateDirectory(Folder);
			using (RegistryKey key = Registry.CurrentUser.CreateSubKey(RegistryRoot))
				key.SetValue("SettingsPath", Folder);
			// The duplicate cache lives inside the same folder, so the Directory.Delete in Dispose
			// removes it too.
			Environment.SetEnvironmentVariable("ZENMERIX_CACHE", Path.Combine(Folder, "Cache"));
			// Saved after SettingsPath is written, so a later LoadOptions in the same test reads
			// Level1 back, as DuplicateCodeOptionsAreSavedInTheSettingsFolder checks.
			StandAloneDuplicateCodeOptions options = new StandAloneDuplicateCodeOptions { AnalysisLevel = DuplicateCodeAnalysisBlockLevel.Level1 };
			options.Save();
		}
		public void Dispose() {
			// Passing false means a missing subkey raises no exception. The folder is deleted
			// next, with everything under it, including the cache and any CodeIssues.xml.
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.Delete(Folder, true);
		}
	}

	public class StaticAnalysisTests {
		/// <summary>
		/// Maps a name such as Billing/Billing.sln onto the Data folder next to the built test
		/// assembly.
		/// </summary>
		static string Data(string name) { return Path.Combine(Path.GetDirectoryName(typeof(StaticAnalysisTests).Assembly.Location), "Data", name); }

		[Fact]
		public void StandAloneToolReportsTheCopiedMethodInBothFiles() {
			using (ToolSettings settings = new ToolSettings()) {
				HostEngine engine = new HostEngine(new ConsoleTaskProgressFactory(), null);
				engine.Start();
				try {
					engine.AnaliseSolution(Data("Billing/Billing.sln"), Path.Combine(settings.Folder, "CodeIssues.xml"), new ConsoleTaskProgress());

					Assert.Equal(1, engine.DuplicateCodeSearchResult.ClusterCount);
					List<DuplicateCodeIssue> issues = engine.GetActiveSolutionFiles().SelectMany(f => engine.GetCachedCodeIssues(f) ?? new CodeIssue[0]).OfType<DuplicateCodeIssue>().ToList();
					Assert.Equal(new[] { "Invoices.cs", "Orders.cs" }, issues.Select(i => Path.GetFileName(i.DuplicateCodeItem.FilePath)).OrderBy(n => n));
					// each issue links to both copies, and its report shows both blocks' code
					Assert.Equal(2, issues[0].GetRelatedLocations().Count());
					string report = new DuplicateCodeIssueReportData().CollectReport(issues[0], DuplicateCodeAnalysisBlockLevel.Level1);
					Assert.Contains("Orders.cs", report);
					Assert.Contains("Invoices.cs", report);
					// Splitting yields one more piece than there are markers, so two RangeCode:
					// entries give three pieces, and minus one gives 2.
					Assert.Equal(2, report.Split(new[] { "RangeCode:" }, StringSplitOptions.None).Length - 1);
					Assert.Contains("discount = discount + price / 10;", report);
				}
				finally {
					engine.Stop();
				}
			}
		}

		[Fact]
		public void AnalysisAfterAnEditTellsOfTheDuplicatesItRemoved() {
			using (ToolSettings settings = new ToolSettings()) {
				string folder = Path.Combine(settings.Folder, "Billing");
				// The first loop creates every target directory before the second copies files,
				// because File.Copy does not create missing folders.
				foreach (string file in Directory.GetFiles(Data("Billing"), "*", SearchOption.AllDirectories))
					Directory.CreateDirectory(Path.GetDirectoryName(file.Replace(Data("Billing"), folder)));
				foreach (string file in Directory.GetFiles(Data("Billing"), "*", SearchOption.AllDirectories))
					File.Copy(file, file.Replace(Data("Billing"), folder));
				HostEngine engine = new HostEngine(new ConsoleTaskProgressFactory(), null);
				List<string> affected = new List<string>();
				engine.DuplicateCodeEngine.DuplicateCodeItemsRemoved += (sender, e) => affected.AddRange(e.GetAffectedFiles());
				engine.Start();
				try {
					engine.AnaliseSolution(Path.Combine(folder, "Billing.sln"), Path.Combine(settings.Folder, "CodeIssues.xml"), new ConsoleTaskProgress());
					Assert.Equal(1, engine.DuplicateCodeSearchResult.ClusterCount);
					// The first analysis only adds a cluster, so the handler has not yet collected
					// any file.
					Assert.Empty(affected);
					string invoices = Path.Combine(folder, "Billing", "Invoices.cs");
					// Changing one line in one copy breaks the match. The second analysis then
					// finds no cluster and reports both former members as removed.
					File.WriteAllText(invoices, File.ReadAllText(invoices).Replace("discount = discount + price / 10;", "discount = discount + price / 10 + rate;"));
					engine.AnaliseSolution(Path.Combine(folder, "Billing.sln"), Path.Combine(settings.Folder, "CodeIssues.xml"), new ConsoleTaskProgress());

					Assert.Equal(0, engine.DuplicateCodeSearchResult.ClusterCount);
					// Affected names come back in lower case, as RemovedClustersNameTheirFilesOnce
					// also shows, hence the lowercase expected names.
					Assert.Equal(new[] { "invoices.cs", "orders.cs" }, affected.Select(Path.GetFileName).OrderBy(n => n));
				}
				finally {
					engine.Stop();
				}
			}
		}

		[Fact]
		public void AForcedAnalysisKeepsTheSolutionItsResultsComeFrom() {
			using (ToolSettings settings = new ToolSettings()) {
				SolutionElement solution = new DevExpress.ZenmeRix.StandAlone.FileSolutionInfo(Data("Billing/Billing.sln")).Load(null);
				SourceFile orders = solution.AllFiles.Cast<SourceFile>().Single(f => f.Name.EndsWith("Orders.cs"));
				StandAloneDuplicateCodeAnalysisEngine engine = new StandAloneDuplicateCodeAnalysisEngine();
				ManualResetEvent stopped = new ManualResetEvent(false);
				engine.AnalysisStopped += delegate { stopped.Set(); };
				engine.Start();
				try {
					engine.ForceAnalysis(null, solution);
					Assert.True(stopped.WaitOne(30000));

					Assert.Equal(1, engine.GetCurrentResults().ClusterCount);
					// Assert.Same checks identity: the results refer to the very solution object
					// passed in, and FindSourceFile returns the SourceFile instance loaded above.
					Assert.Same(solution, engine.GetCurrentResultsSolution());
					Assert.Same(orders, engine.FindSourceFile(orders.Name));
				}
				finally {
					engine.Stop();
				}
			}
		}

		class Providers : ICodeIssueProvidersLoader {
			/// <summary>
			/// Gives the worker environment only the method provider, so every issue found comes
			/// from it.
			/// </summary>
			public IEnumerable<CodeIssueProvider> GetCodeIssueProviders() { return new CodeIssueProvider[] { new MethodIssueProvider() }; }
		}
		[Fact]
		public void BackgroundCheckHandsOnTheIssuesOfAFile() {
			SolutionElement solution = new DevExpress.ZenmeRix.StandAlone.FileSolutionInfo(Data("Billing/Billing.sln")).Load(null);
			SourceFile orders = solution.AllFiles.Cast<SourceFile>().Single(f => f.Name.EndsWith("Orders.cs"));
			List<CodeIssue> found = new List<CodeIssue>();
			StandAloneCodeIssueWorkerEnvironment environment = new StandAloneCodeIssueWorkerEnvironment(new StandAloneUIOptionsImpl(), solution, new CodeIssuesCache(), Path.Combine(Path.GetTempPath(), Guid.NewGuid() + ".xml"), new Providers());
			// The callback receives each checked file with its old and new issues; only non-null
			// new issues for Orders.cs are kept.
			StandAloneCodeIssueWorker worker = new StandAloneCodeIssueWorker((file, oldIssues, newIssues, aborted) => { if (file == orders && newIssues != null) found.AddRange(newIssues); }, environment, null);
			worker.Start();
			try {
				worker.CheckUnicFile(orders);
				// Waits up to 30 seconds on the handle returned by EnqueueTaskSyncObject before
				// reading found.
				Assert.True(worker.EnqueueTaskSyncObject().WaitOne(30000));

				Assert.Equal(new[] { "Method OrderTotal" }, found.Select(i => i.Message));
				// OrderTotal is declared on the eighth line of Orders.cs, so the hint's range
				// starts there.
				Assert.Equal(8, found[0].Range.Start.Line);
			}
			finally {
				worker.Stop();
			}
		}

		[Fact]
		public void OnlyCompiledCodeFilesOfProjectsAreChecked() {
			StandAloneUIOptionsImpl options = new StandAloneUIOptionsImpl();
			ProjectElement project = new ProjectElement("Billing", Data("Billing/Billing/Billing.csproj"));
			SourceFile code = project.AddFile(Data("Billing/Billing/Orders.cs"));
			SourceFile designer = project.AddFile(Data("Billing/Billing/Orders.Designer.cs"));
			SourceFile text = project.AddFile(Data("Billing/Billing/Readme.txt"));

			Assert.True(CodeIssueWorkerEnvironment.CanCheck(options, code));
			Assert.Equal(options.CheckDesignerGeneratedFiles, CodeIssueWorkerEnvironment.CanCheck(options, designer));
			Assert.False(CodeIssueWorkerEnvironment.CanCheck(options, text));
			Assert.False(CodeIssueWorkerEnvironment.CanCheck(options, new SourceFile(Data("Billing/Billing/Orders.cs"))));
		}

		[Fact]
		public void ProviderOptionsFileSwitchesProvidersOff() {
			string path = Path.Combine(Path.GetTempPath(), Guid.NewGuid() + ".xml");
			MethodIssueProvider saved = new MethodIssueProvider { DisplayName = "Methods" };
			saved.Enabled = false;
			ProviderOptions.Save(ProviderOptions.BuildDefault(new[] { saved }), path);
			MethodIssueProvider loaded = new MethodIssueProvider { DisplayName = "Methods" };
			ProviderOptions.Load(path).Apply(new[] { loaded });
			File.Delete(path);

			Assert.False(loaded.Enabled);
		}

		[Fact]
		public void DuplicateCodeOptionsAreSavedInTheSettingsFolder() {
			using (ToolSettings settings = new ToolSettings()) {
				StandAloneDuplicateCodeOptions options = StandAloneDuplicateCodeOptions.LoadOptions();
				options.ShowProjects = true;
				options.Save();

				Assert.True(File.Exists(Path.Combine(settings.Folder, "DuplicateCodeAppOptions.xml")));
				StandAloneDuplicateCodeOptions read = StandAloneDuplicateCodeOptions.LoadOptions();
				Assert.Equal(DuplicateCodeAnalysisBlockLevel.Level1, read.AnalysisLevel);
				Assert.True(read.ShowProjects);
				// the IDE's form of the options, kept in an options page's storage
				DuplicateCodeOptions ideOptions = read.ToDuplicateCodeOptions();
				// TimeSpan is set only on the IDE form, then written to and read from a separate
				// DecoupledStorage file. Each storage is disposed by its using before the next one
				// opens the same path.
				ideOptions.TimeSpan = 5;
				string page = Path.Combine(settings.Folder, "DuplicateCode.xml");
				using (DecoupledStorage storage = new DecoupledStorage(page))
					ideOptions.Save(storage);
				DuplicateCodeOptions loaded;
				using (DecoupledStorage storage = new DecoupledStorage(page))
					loaded = DuplicateCodeOptions.LoadFrom(storage);
				Assert.Equal(DuplicateCodeAnalysisBlockLevel.Level1, loaded.AnalysisLevel);
				Assert.True(loaded.ShowProjects);
				Assert.Equal(5, loaded.TimeSpan);
			}
		}

		[Fact]
		public void PlugInLoaderCreatesTheMarkedPlugInsOfAFolder() {
			string folder = Path.Combine(Path.GetTempPath(), "plugins-" + Guid.NewGuid().ToString("N"));
			Directory.CreateDirectory(folder);
			File.Copy(typeof(StaticAnalysisTests).Assembly.Location, Path.Combine(folder, "CodeIssuePlugIns.dll"));
			File.WriteAllText(Path.Combine(folder, "NotAnAssembly.dll"), "text");
			int before = (int)(AppDomain.CurrentDomain.GetData("CodeIssuePlugIns") ?? 0);
			new CodeIssuePlugInLoader(new ConsoleTaskProgress()) { UseRawAssemblyLoad = true }.LoadPlugIns(folder);
			Directory.Delete(folder, true);

			Assert.Equal(before + 1, (int)AppDomain.CurrentDomain.GetData("CodeIssuePlugIns"));
		}

		[Fact]
		public void RemovedClustersNameTheirFilesOnce() {
			using (ToolSettings settings = new ToolSettings()) {
				// The searcher is used directly here, so a Level1 settings provider is registered
				// first, as DuplicateCodeTests.UseFreshCache does.
				DuplicateCodeEngine.RegisterSettingsProvider(new DuplicateCodeSettingsProvider { Level = DuplicateCodeAnalysisBlockLevel.Level1 });
				SolutionElement solution = new DevExpress.ZenmeRix.StandAlone.FileSolutionInfo(Data("Billing/Billing.sln")).Load(null);
				DuplicateCodeCluster cluster = new DuplicateCodeSearcher().FindDuplicateCodeInsideSolution(solution, null).Clusters.Single();
				DuplicateCodeItemsRemovedEventArgs removed = new DuplicateCodeItemsRemovedEventArgs();
				removed.RegisterRemovedCluster(cluster);
				removed.RegisterRemovedItem(new RemovedDuplicateCodeItem { Cluster = cluster, Item = cluster.Duplicates.First() });

				Assert.Equal(cluster.Duplicates.Select(d => d.FilePath.ToLower()).OrderBy(f => f), removed.GetAffectedFiles().OrderBy(f => f));
			}
		}

		[Fact]
		public void ToolWritesTheCheckerLinesToItsDiagnosticsLog() {
			using (ToolSettings settings = new ToolSettings()) {
				string temp = Directory.CreateDirectory(Path.Combine(settings.Folder, "Temp")).FullName;
				string tool = Path.Combine(Path.GetDirectoryName(typeof(HostEngine).Assembly.Location), "StaticAnalysisHost.exe");
				ProcessStartInfo start = new ProcessStartInfo("mono", "\"" + tool + "\" \"" + Data("Billing/Billing.sln") + "\" \"" + Path.Combine(settings.Folder, "CodeIssues.xml") + "\"") {
					UseShellExecute = false, RedirectStandardOutput = true
				};
				start.EnvironmentVariables["TMPDIR"] = temp;
				using (Process process = Process.Start(start)) {
					// Reads all standard output before WaitForExit, so a full output pipe cannot
					// stall the child.
					Assert.Contains("duplicate clusters: 1", process.StandardOutput.ReadToEnd());
					process.WaitForExit();
				}

				// The log sits under the child's temporary folder, taken from TMPDIR.
				string log = File.ReadAllText(Path.Combine(temp, "SolriNex Logs", "CodeIssuesDiagnosticsLog.log"));
				Assert.Contains("Started code issues worker", log);
				Assert.Contains("Orders.cs...", log);
			}
		}
	}
}
