/*
 * Design-time module designer that reports the two skin files used by the HTML editor and
 * spell-checker controls, kept off the toolbox.
 */
using System.ComponentModel;
namespace DevExpress.ExpressApp.HtmlPropertyEditor.Web.Design {
	[ToolboxItem(false)]
	internal class HtmlPropertyEditorAspNetModuleDesigner : DevExpress.ExpressApp.Design.AspNetModuleDesignerBase {
		protected override string[] GetSkinFileNames() {
			return new string[] { "ASPxHtmlEditor.skin", "ASPxSpellChecker.skin" };
		}
	}
}
