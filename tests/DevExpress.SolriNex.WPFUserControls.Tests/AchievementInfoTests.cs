/*
 * Saves two categories, one with image bytes and one without, then reads them back with a separate
 * CategoryInfoStorer. A level with bytes goes the same way through LevelInfoStorer. Names and
 * order survive, bytes come back equal and a null image stays null.
 */
using System;
using System.IO;
using System.Linq;
using DevExpress.ZenmeRix.Achievements;
using Xunit;

public class AchievementInfoTests {
	[Fact]
	public void TheCategoriesAndLevelsTheListsGiveAreStoredWithTheirImagesAndReadBack() {
		string folder = Path.Combine(Path.GetTempPath(), "achievements-" + Guid.NewGuid().ToString("N"));
		try {
			byte[] png = { 0x89, 0x50, 0x4E, 0x47, 0x0D, 0x0A, 0x1A, 0x0A, 1, 2, 3 };
			new CategoryInfoStorer(folder).SaveCategories(new[] { new CategoryInfo("Refactoring", png), new CategoryInfo("Navigation", null) });
			CategoryInfo[] categories = new CategoryInfoStorer(folder).LoadCategories().ToArray();
			Assert.Equal(new[] { "Refactoring", "Navigation" }, categories.Select(c => c.Name));
			Assert.Equal(png, categories[0].Image);
			Assert.Null(categories[1].Image);
			new LevelInfoStorer(folder).SaveLevels(new[] { new LevelInfo("Gold", png) });
			Assert.Equal(png, new LevelInfoStorer(folder).LoadLevels().Single().Image);
		}
		finally {
			// The folder is deleted only if a save created it.
			if (Directory.Exists(folder))
				Directory.Delete(folder, true);
		}
	}
}
