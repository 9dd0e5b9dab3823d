/*
 * Checks that building the nav bar fails its licence check, and how a collection item takes its
 * name and leaves its collection.
 */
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
	public void CollectionItemTakesItsSiteNameAndLeavesItsCollectionOnDispose() {
		ComponentCollectionItem item = new ComponentCollectionItem();
		item.Name = "group1";
		// Assigning null is ignored, so the earlier name stays; once the item is sited, the site's
		// name wins.
		item.Name = null;
		Assert.Equal("group1", item.Name);
		Container container = new Container();
		container.Add(item, "sited");
		Assert.Equal("sited", item.Name);
		Collection collection = new Collection();
		collection.Add(item);
		// Disposing the item removes it from its collection and clears its back reference.
		item.Dispose();
		Assert.Equal(0, collection.Count);
		Assert.Null(((ICollectionItem)item).Collection);
	}
}
