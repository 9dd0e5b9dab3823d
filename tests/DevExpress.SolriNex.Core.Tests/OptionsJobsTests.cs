using System;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.Core.Tests {
	public class OptionsJobsTests {
		const string ClassA = "class A {\n\tvoid M() { }\n}\n";

		[Fact]
		public void TheHostsEnvironmentPagesAreReadAndWrittenThroughTheCore() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				EnvironmentSettings environment = Facade.VSSettings.Environment;

				environment.TaskList.ConfirmTaskDeletion = false;
				environment.ProjectsAndSolution.ProjectsLocation = addIn.Folder;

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

				GreetingOptionsPage reopened = (GreetingOptionsPage)new OptionsPageType(typeof(GreetingOptionsPage)).CreateInstance();
				using (DecoupledStorage storage = type.GetStorage())
					reopened.OnPreparePage(storage);
				Assert.Equal("Hi", reopened.Greeting);
			}
		}
	}
}
