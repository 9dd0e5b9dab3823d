/*
 * Drives the library's Package through VisualStudioHost: service lookup while it is sited and its
 * refusal after Close, the installed-product answers, and the text marker types it provides to the
 * editor. Site loads the package alone into a fresh host; the other tests use AddIn from
 * NavigationPlugIn.cs, which starts the shell package and opens one file, then load this package
 * beside it. Markers are created through TextMarkerFactory over a document range and checked
 * against the editor's own line markers, and VsUtils converts between editor spans and
 * SourceRange.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Design;
using System.IO;
using System.Linq;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Shell;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.TextMarkers;
using Microsoft.VisualStudio.Shell.Interop;
using Microsoft.VisualStudio.TextManager.Interop;
using VisualStudio;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.Library.Tests {
	public class LibraryTests {
		/// <summary>
		/// COM result codes; unchecked is needed because the values exceed int.MaxValue.
		/// </summary>
		const int S_OK = 0, E_NOTIMPL = unchecked((int)0x80004001), E_UNEXPECTED = unchecked((int)0x8000FFFF), E_INVALIDARG = unchecked((int)0x80070057);
		static readonly Guid PackageGuid = new Guid("6D4F95BF-DA9F-4bb5-8D95-566F3F7BC84B");

		/// <summary>
		/// Makes a new temporary folder and host for each call and returns the CreatePackage result
		/// through hr.
		/// </summary>
		static VisualStudioHost Site(out int hr) {
			string folder = Path.Combine(Path.GetTempPath(), "library-" + Guid.NewGuid().ToString("N"));
			Directory.CreateDirectory(folder);
			VisualStudioHost host = new VisualStudioHost(folder);
			hr = host.CreatePackage(typeof(Package).Assembly.Location, PackageGuid);
			return host;
		}

		/// <summary>
		/// After Close the service lookup answers null, and a second Close or a new SetSite returns
		/// E_UNEXPECTED.
		/// </summary>
		[Fact]
		public void PackageLooksUpTheHostsServicesUntilItCloses() {
			int hr;
			VisualStudioHost host = Site(out hr);
			IVsPackage package = host.Package;
			string name, id;
			int canClose;

			Assert.Equal(S_OK, hr);
			Assert.Same(host.Shell, Services.GetService<SVsShell, IVsShell>());
			Assert.Equal(S_OK, ((IVsInstalledProduct)package).OfficialName(out name));
			Assert.Equal("SolriNex for Visual Studio", name);
			((IVsInstalledProduct)package).ProductID(out id);
			Assert.Equal(typeof(Package).Assembly.GetName().Version.ToString(2), id);
			Assert.Equal(S_OK, package.QueryClose(out canClose));
			// A canClose of 1 means the package lets the host close.
			Assert.Equal(1, canClose);
			Guid slot = Guid.Empty;
			Assert.Equal(E_NOTIMPL, package.CreateTool(ref slot));

			Assert.Equal(S_OK, package.Close());
			Assert.Null(Services.GetService<SVsShell, IVsShell>());
			Assert.Equal(E_UNEXPECTED, package.Close());
			Assert.Equal(E_UNEXPECTED, package.SetSite(new ServiceProvider()));
		}

		/// <summary>
		/// Asserts that the provider accepts the GUID before returning the marker type.
		/// </summary>
		static IVsPackageDefinedTextMarkerType MarkerType(IVsTextMarkerTypeProvider provider, string guid) {
			Guid marker = new Guid(guid);
			IVsPackageDefinedTextMarkerType type;
			Assert.Equal(S_OK, provider.GetTextMarkerType(ref marker, out type));
			return type;
		}
		[Fact]
		public void PackageGivesTheEditorItsMarkerTypes() {
			int hr;
			IVsTextMarkerTypeProvider provider = (IVsTextMarkerTypeProvider)Site(out hr).Package;

			// The error marker draws a red squiggle and takes its line colour from
			// CRTextMarkerColors in Win32 form.
			IVsPackageDefinedTextMarkerType error = MarkerType(provider, "44B08A0F-A4C5-43ba-81B9-39EAC1ECB1BC");
			string display;
			((IVsMergeableUIItem)error).GetDisplayName(out display);
			Assert.Equal("CR - Error", display);
			COLORINDEX[] lineColor = new COLORINDEX[1];
			LINESTYLE[] lineStyle = new LINESTYLE[1];
			error.GetDefaultLineStyle(lineColor, lineStyle);
			Assert.Equal(COLORINDEX.CI_RED, lineColor[0]);
			Assert.Equal(LINESTYLE.LI_SQUIGGLY, lineStyle[0]);
			uint color;
			Assert.Equal(S_OK, ((IVsHiColorItem)error).GetColorData((int)__tagVSCOLORDATA.CD_LINECOLOR, out color));
			Assert.Equal((uint)ColorTranslator.ToWin32(CRTextMarkerColors.OnTheFlyErrorIssueColor), color);
			// no true colour for the error's text: the palette index, marked with bit 24
			((IVsHiColorItem)error).GetColorData((int)__tagVSCOLORDATA.CD_FOREGROUND, out color);
			Assert.Equal(0x01000000u | (uint)COLORINDEX.CI_USERTEXT_FG, color);

			IVsPackageDefinedTextMarkerType deadCode = MarkerType(provider, "44B08A0F-A4C5-43ba-BF7C-FD0DC4F82247");
			int priority;
			deadCode.GetPriorityIndex(out priority);
			// The dead-code marker has priority 100 and a grey foreground.
			Assert.Equal(100, priority);
			((IVsHiColorItem)deadCode).GetColorData((int)__tagVSCOLORDATA.CD_FOREGROUND, out color);
			Assert.Equal((uint)ColorTranslator.ToWin32(Color.FromArgb(160, 160, 160)), color);

			Guid unknown = Guid.NewGuid();
			IVsPackageDefinedTextMarkerType none;
			// An unknown GUID gives E_INVALIDARG and a null marker type.
			Assert.Equal(E_INVALIDARG, provider.GetTextMarkerType(ref unknown, out none));
			Assert.Null(none);
		}

		[Fact]
		public void ResetDefaultsPutsTheNavigationProviderInTheToolbox() {
			using (AddIn addIn = new AddIn("Orders.cs", "class Orders { }\n")) {
				// Loads the library package next to the shell package that AddIn already started.
				Assert.Equal(S_OK, addIn.Host.CreatePackage(typeof(Package).Assembly.Location, PackageGuid));

				Assert.Equal(S_OK, addIn.Host.ResetDefaults());
				// After ResetDefaults the tab must hold exactly one item, NavigationProvider.
				Assert.Equal(new[] { "DevExpress.SolriNex.Library.NavigationProvider" }, addIn.Host.Toolbox.GetToolboxItems("ZenmeRix: Extensions & Providers").Cast<ToolboxItem>().Select(item => item.TypeName));
			}
		}

		[Fact]
		public void ANavigationProvidersMenuItemForTheCaretsReferenceGoesToItsDeclaration() {
			using (AddIn addIn = new AddIn("Orders.cs", "class Orders {\n\tint Sum(int a, int b) { return a + b; }\n\tint Total() { return Sum(1, 2); }\n}\n")) {
				TextView view = Facade.Documents.ActiveTextView;
				view.Caret.MoveTo(new SourcePoint(3, 25));

				Facade.SmartTags.ShowSmartTag();

				// The single item comes from NavigationPlugIn's smart tag provider, captioned with
				// the declaration's name.
				ISmartTagItem item = Assert.Single(NavigationPlugIn.SmartTags.Items);
				Assert.Equal("Sum", item.Caption);
				NavigationPlugIn.SmartTags.Click(item);
				Assert.Equal(new SourcePoint(2, 6), view.Caret.SourcePoint);
				Assert.Same(Facade.Navigation.Get("Declaration"), Facade.Navigation.LastExecutedProvider);
				Assert.Same(item, Facade.Navigation.Get("Declaration").GetSelectedSubMenuItem());
			}
		}

		[Fact]
		public void AMarkerOfEachTypeMarksADocumentsRangeInTheEditorAndFollowsItsText() {
			using (AddIn addIn = new AddIn("Orders.cs", "class Orders {\n\tint Total() { return Sum(1, 2); }\n}\n")) {
				Assert.Equal(S_OK, addIn.Host.CreatePackage(typeof(Package).Assembly.Location, PackageGuid));
				DevExpress.SolriNex.Core.TextDocument document = Facade.Documents.ActiveTextDocument;
				// Columns 23 to 32 cover "Sum(1, 2)": it starts at column 23 and its nine
				// characters end before the ';' at 32, so the end is exclusive.
				SourceRange call = new SourceRange(2, 23, 2, 32);
				Dictionary<TextMarkerType, string> names = new Dictionary<TextMarkerType, string>();

				// Each marker type gets its own marker, which is released before the next is
				// created.
				foreach (TextMarkerType type in Enum.GetValues(typeof(TextMarkerType))) {
					ITextMarker marker = TextMarkerFactory.CreateTextMarker(type, document, call);
					Assert.False(marker.IsReleased);
					Assert.Equal(call, marker.Range);
					names[type] = marker.GetDisplayName();
					marker.Release();
					Assert.True(marker.IsReleased);
				}
				Assert.Equal("CR - Error", names[TextMarkerType.OnTheFlyError]);
				Assert.Equal("Dead Code", names[TextMarkerType.DeadCode]);
				Assert.Equal(8, names.Values.Distinct().Count());

				// the editor's marker keeps its text as a line is put above it; it hides and shows again
				ITextMarker duplicate = TextMarkerFactory.CreateTextMarker(TextMarkerType.DuplicateCode, document, call);
				IVsTextLineMarker lineMarker = (IVsTextLineMarker)duplicate.MarkerObject;
				Facade.TextBuffers.Active.SetText(new SourceRange(1, 1, 1, 1), "// totals\n");
				Assert.Equal(new SourceRange(3, 23, 3, 32), duplicate.Range);
				uint style;
				duplicate.Hide();
				lineMarker.GetVisualStyle(out style);
				// Hide adds 128 to the marker's visual style, and Show takes it away again.
				Assert.Equal(0x18u | 128u, style);
				duplicate.Show();
				lineMarker.GetVisualStyle(out style);
				Assert.Equal(0x18u, style);
				// a document the editor has not opened has no buffer to mark
				Assert.Null(VsUtils.FindTextBuffer(addIn.PathOf("Customers.cs")));
			}
		}

		[Fact]
		public void EditorSpansAndSourceRangesConvertBothWays() {
			TextSpan span = new TextSpan { iStartLine = 0, iStartIndex = 4, iEndLine = 2, iEndIndex = 0 };
			SourceRange range = VsUtils.ToSourceRange(span);

			Assert.Equal(new SourceRange(1, 5, 3, 1), range);
			TextSpan back = VsUtils.ToTextSpan(range);
			Assert.Equal(new[] { 0, 4, 2, 0 }, new[] { back.iStartLine, back.iStartIndex, back.iEndLine, back.iEndIndex });
			// without the host's running document table no buffer is found
			Assert.Null(VsUtils.FindTextBuffer("Orders.cs"));
		}
	}
}
