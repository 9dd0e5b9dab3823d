using System;
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Controls;
using DevExpress.ZenmeRix.Controls.XtraNavBar;
using Xunit;

public class NavBarTests {
	[Fact]
	public void CreatingTheNavBarAsksItsLicenceProviderWhichFindsNone() {
		LicenseException e = Assert.Throws<LicenseException>(() => new NavBarControl());
		Assert.Equal(typeof(NavBarControl), e.LicensedType);
		Assert.Contains("XtraNavBar", e.Message);
	}

	[Fact]
	public void NavPaneOptionsClampRaiseChangedAndCopyWithoutTheNavBar() {
		// The nav bar cannot be created (no licence), so the options stand alone, as the copy constructor makes them.
		OptionsNavPane options = new OptionsNavPane((NavBarControl)null);
		List<string> changes = new List<string>();
		typeof(OptionsNavPane).GetEvent("Changed", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic)
			.GetAddMethod(true).Invoke(options, new object[] { new BaseOptionChangedEventHandler((s, e) => changes.Add(e.Name + ":" + e.OldValue + ">" + e.NewValue)) });
		options.ExpandedWidth = 242;
		options.AnimationFramesCount = -5;
		options.NavPaneState = NavPaneState.Collapsed;
		options.PopupFormSize = new System.Drawing.Size(10, 10);
		Assert.Equal(new[] { "ExpandedWidth:-1>242", "AnimationFramesCount:100>1", "NavPaneState:Expanded>Collapsed" }, changes);
		Assert.True(options.IsAnimationInProgress);
		OptionsNavPane copy = new OptionsNavPane(options);
		Assert.Equal(242, copy.ExpandedWidth);
		Assert.Null(copy.NavBar);
		Assert.Throws<NullReferenceException>(() => copy.ShowSplitter = false);
	}

	[Fact]
	public void CollectionItemTakesItsSiteNameAndLeavesItsCollectionOnDispose() {
		ComponentCollectionItem item = new ComponentCollectionItem();
		item.Name = "group1";
		item.Name = null;
		Assert.Equal("group1", item.Name);
		Container container = new Container();
		container.Add(item, "sited");
		Assert.Equal("sited", item.Name);
		Collection collection = new Collection();
		collection.Add(item);
		item.Dispose();
		Assert.Equal(0, collection.Count);
		Assert.Null(((ICollectionItem)item).Collection);
	}
}
