/*
 * Registers the bonus skins, then checks that the shared skin manager lists 38 names, from Coffee
 * at index 0 to the one at index 37. Named skins resolve to this assembly and its resource prefix.
 */
using DevExpress.ZenmeRix.Controls.Skins;
using DevExpress.ZenmeRix.Controls.UserSkins;
using Xunit;

public class BonusSkinsTests {
	[Fact]
	public void RegisterMakesEveryBonusSkinSelectableByName() {
		BonusSkins.Register();
		Assert.Equal(38, SkinManager.Default.SkinNames.Count);
		Assert.Equal("Coffee", SkinManager.Default.SkinNames[0]);
		Assert.Equal("Office 2010 Silver", SkinManager.Default.SkinNames[37]);
		Assert.Same(typeof(BonusSkins).Assembly, SkinManager.Default.GetSkin("DevExpress Dark Style").Assembly);
		Assert.Equal("SkinData.", SkinManager.Default.GetSkin("Seven Classic").ResourcePrefix);
	}
}
