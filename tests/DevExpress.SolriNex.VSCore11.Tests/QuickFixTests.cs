/*
 * Checks that the Visual Basic language service returns fixes from an aggregator's GetQuickFixes
 * handler as IQuickFixInfo. They come back only for the span by the caret and only until the
 * aggregator is disposed. Applying a returned fix calls Invoke on the original.
 */
using System;
using DevExpress.SolriNex.SmartTags;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.VSCore;
using Microsoft.VisualBasic.QuickFixes;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.VSCore11.Tests {
	public class QuickFixTests {
		class Fix : IVBQuickFixInfo {
			public int Invoked;
			public string DisplayName { get { return "Declare x"; } }
			public void Invoke() { Invoked++; }
		}

		[Fact]
		public void TheVBEditorOffersTheAddInsFixesWhereTheCaretIs() {
			using (AddIn addIn = new AddIn("A.vb", "Module A\n    Sub M()\n        x = 1\n    End Sub\nEnd Module\n")) {
				Fix fix = new Fix();
				using (IVBQuickFixAggregator aggregator = Manager.CreateVBQuickFixAggregator()) {
					// Each request gets one fix and one string; the single result expected below
					// shows the string is filtered out.
					aggregator.GetQuickFixes += delegate(object sender, GetQuickFixesEventArgs e) { e.QuickFixes = new object[] { fix, "not a fix" }; };
					addIn.Open("A.vb");
					Facade.Documents.ActiveTextView.Caret.MoveTo(new SourcePoint(3, 10));
					Microsoft.VisualBasic.LanguageService service = Microsoft.VisualBasic.LanguageService.Instance;

					object[] atCaret = service.GetQuickFixes(addIn.PathOf("A.vb"), 2, 8, 2, 9, 30451);
					object[] elsewhere = service.GetQuickFixes(addIn.PathOf("A.vb"), 0, 0, 0, 6, 30451);

					Assert.Equal("Declare x", ((IQuickFixInfo)Assert.Single(atCaret)).DisplayName);
					((IQuickFixInfo)atCaret[0]).Apply();
					Assert.Equal(1, fix.Invoked);
					Assert.Empty(elsewhere);
				}
				// After disposal the same span yields nothing, so the handler no longer feeds the
				// service.
				Assert.Empty(Microsoft.VisualBasic.LanguageService.Instance.GetQuickFixes(addIn.PathOf("A.vb"), 2, 8, 2, 9, 30451));
			}
		}
	}
}
