/*
 * Checks that a menu object refuses to register before Manager is initialised but can still be
 * disposed. Also checks that a CommandBarId is written as a lower-case braced GUID, a colon and
 * the id.
 */
using System;
using DevExpress.SolriNex.Menus;
using Xunit;

namespace DevExpress.SolriNex.VSCore.Tests {
	public class MenuObjectTests {
		[Fact]
		public void MenuObjectsNeedAnInitializedManager() {
			TestMenuObject menuObject = new TestMenuObject();

			Assert.Throws<InvalidOperationException>(() => menuObject.Register());
			((IDisposable)menuObject).Dispose();
			Assert.Equal("{2d3c6f4e-0000-4000-8000-000000000001}:12", new CommandBarId(new Guid("2D3C6F4E-0000-4000-8000-000000000001"), 12).ToString());
		}

		class TestMenuObject : MenuObject {
			public void Register() { Initialize(); }
			protected override void CleanUp() { }
			protected override bool IsAlive { get { return true; } }
		}
	}
}
