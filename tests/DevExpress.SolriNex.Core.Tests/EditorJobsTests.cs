using System;
using System.Drawing;
using Microsoft.VisualStudio.Shell.Interop;
using VisualStudio;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.Core.Tests {
	public class EditorJobsTests {
		const string ClassA = "class A {\n\tvoid M() { }\n}\n";

		[Fact]
		public void TheEditorsFontsAndColorsAreTheHostsTextEditorCategoryAsTheUserSetIt() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				// the user's choice on the host's Fonts and Colors page
				IVsFontAndColorStorage storage = addIn.Host.FontAndColorStorage;
				Guid editor = FontsAndColors.TextEditorCategory;
				storage.OpenCategory(ref editor, (uint)__FCSTORAGEFLAGS.FCSF_LOADDEFAULTS);
				ColorableItemInfo[] keyword = new ColorableItemInfo[1];
				storage.GetItem("Keyword", keyword);
				keyword[0].crForeground = (uint)ColorTranslator.ToWin32(Color.DarkOrange);
				keyword[0].dwFontFlags = (uint)FontAndColorFlags.Bold;
				storage.SetItem("Keyword", keyword);
				storage.SetFont(new[] { new FontInfo { bstrFaceName = "Consolas", wPointSize = 14, iCharSet = 1 } });
				storage.CloseCategory();

				Assert.Equal(Color.DarkOrange.ToArgb(), Facade.VSSettings.Keyword.ForegroundColor.ToArgb());
				Assert.True(Facade.VSSettings.Keyword.IsBold);
				// its background is the plain text's (the page's "Automatic")
				Assert.Equal(Color.White.ToArgb(), Facade.VSSettings.Keyword.BackgroundColor.ToArgb());
				Assert.Equal(Color.FromArgb(51, 153, 255).ToArgb(), Facade.VSSettings.SelectedText.BackgroundColor.ToArgb());
				Assert.False(Facade.VSSettings.Comment.IsBold);
				using (Font font = Facade.VSSettings.Font)
					Assert.Equal(14, font.SizeInPoints);
			}
		}
	}
}
