/*
 * Checks small core services against the host: environment option pages read and written through
 * the core, a plug-in options page kept in its storage, and a sharing provider authorized by its
 * sign-in control. It also checks line counting, identifier bounds, cross-thread invocation, and
 * colour groups changed in a batch.
 */
using System;
using System.Collections.Generic;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.Core.Tests {
	public class ServicesJobsTests {
		const string ClassA = "class A {\n\tvoid M() { }\n}\n";

		[Fact]
		public void TheHostsEnvironmentPagesAreReadAndWrittenThroughTheCore() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				EnvironmentSettings environment = Facade.VSSettings.Environment;

				environment.TaskList.ConfirmTaskDeletion = false;
				environment.ProjectsAndSolution.ProjectsLocation = addIn.Folder;

				// The write must reach the host's own TaskList property, and the core must hand
				// back the same TaskList object on a second read.
				Assert.Equal(false, addIn.Host.DTE.get_Properties("Environment", "TaskList").Item("ConfirmTaskDeletion").Value);
				Assert.False(environment.TaskList.ConfirmTaskDeletion);
				Assert.Equal(addIn.Folder, environment.ProjectsAndSolution.ProjectsLocation);
				Assert.Same(environment.TaskList, Facade.VSSettings.Environment.TaskList);
			}
		}

		[Fact]
		public void APlugInsOptionsPageIsKnownByItsTypeAndKeepsItsSettingsInItsStorage() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				OptionsPageType type = new OptionsPageType(typeof(GreetingOptionsPage));
				Assert.Equal(System.IO.Path.Combine("Editor", "Greeting"), type.FullName);
				Assert.Equal(UserLevel.Advanced, type.Level);
				GreetingOptionsPage page = (GreetingOptionsPage)type.CreateInstance();
				using (DecoupledStorage storage = type.GetStorage())
					page.OnPreparePage(storage);
				Assert.Equal("Hello", page.Greeting);

				page.Greeting = "Hi";
				using (DecoupledStorage storage = type.GetStorage())
					page.OnCommitChanges(storage);

				// A new page type and instance read Hi, so the value lives in the storage and not
				// in the first page object.
				GreetingOptionsPage reopened = (GreetingOptionsPage)new OptionsPageType(typeof(GreetingOptionsPage)).CreateInstance();
				using (DecoupledStorage storage = type.GetStorage())
					reopened.OnPreparePage(storage);
				Assert.Equal("Hi", reopened.Greeting);
			}
		}
	
		[Fact]
		public void ASharingProviderPostsOnceItsSignInControlHasAuthorizedIt() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				Sharing.SharingProvider provider = new Sharing.SharingServices().FindProvider("File");
				((FileSharingProvider)provider).Target = addIn.PathOf("Shared.txt");
				Assert.False(provider.IsAuthorized);
				TokenAuthorizationControl control = (TokenAuthorizationControl)provider.GetAutorizationControl();
				control.Authenticated += delegate(object sender, Sharing.AuthorizationEventArgs ea) { provider.Authorize(ea.Info); };

				// The first Activate has no token, so its info carries an empty one; the second
				// sends t-1 only after Token is set, and the posted line must show it.
				control.Activate();
				control.Token = "t-1";
				control.Activate();
				provider.Post("Hello");

				Assert.True(provider.IsAuthorized);
				Assert.Equal("t-1: Hello\n", System.IO.File.ReadAllText(addIn.PathOf("Shared.txt")));
			}
		}
	
		[Fact]
		public void SmallServicesCountLinesBoundIdentifiersAndRunWorkForAnotherThread() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				int start, end;
				// "this.Count" is expected to bound the identifier after the dot: start 5 at the C
				// and end 9 at its last letter.
				new DefaultLinkClient().GetValidTextBounds("this.Count", out start, out end);
				object result = null;
				System.Threading.Thread worker = new System.Threading.Thread(delegate() {
					// Called from a worker thread; Invoke returns the delegate's result, boxed.
					result = Facade.Synchronization.Invoke(new Func<string, int>(DocumentStatistics.LineCount), ClassA);
				});
				worker.Start();
				worker.Join();

				// ClassA has three line breaks and ends with one, which gives 4 lines; an empty
				// string gives 0.
				Assert.Equal(4, result);
				Assert.Equal(0, DocumentStatistics.LineCount(string.Empty));
				Assert.Equal(new int[] { 5, 9 }, new int[] { start, end });
			}
		}
	
		[Fact]
		public void APlugInsColoursAreFoundByNameChangedInOneBatchAndKeptOnceCommitted() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				ColorSettingGroup group = Facade.Color.GetColorSettingGroup("greeting");
				List<string> changes = new List<string>();
				ColorSettingsChangedEventHandler handler = delegate(ColorSettingsChangedEventArgs ea) {
					changes.Add(string.Join(",", new List<ColorSetting>(ea.Group.ChangedItems).ConvertAll(delegate(ColorSetting setting) { return setting.Name; }).ToArray()));
				};
				EventNexus.ColorSettingsChanged += handler;
				try {
					Assert.Equal(System.Drawing.Color.Red, group["Text"].Color);
					// BeginChange holds the change event back until EndChange, which raises one
					// event naming both changed items in order.
					group.BeginChange();
					group["Text"].Color = System.Drawing.Color.Blue;
					group["Back"].Color = System.Drawing.Color.White;
					Assert.Empty(changes);
					group.EndChange();
				}
				finally {
					EventNexus.ColorSettingsChanged -= handler;
				}
				group.CommitChanges();
				// Dropping the cached values makes the next read come from storage, so Blue shows
				// that the commit was kept.
				group.ClearCachedValues();

				Assert.Equal(new string[] { "Text,Back" }, changes.ToArray());
				Assert.Equal(System.Drawing.Color.Blue.ToArgb(), group["Text"].Color.ToArgb());
				// Back's default colour stays Black although its colour was set to White.
				Assert.Equal(System.Drawing.Color.Black, group["Back"].DefaultColor);
			}
		}
	}
}
