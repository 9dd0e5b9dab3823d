/*
 * Runs the stand-alone host engine over the Ledger solution in the Data folder beside the test
 * assembly. It checks that the engine finds exactly one duplicate cluster, with one issue in
 * Invoices.vb and one in Orders.vb. It also checks that one issue's report quotes the copied
 * discount line. ToolSettings isolates the settings and cache folders, and engine.Stop runs in the
 * finally block even when an assertion fails.
 */
using System.Collections.Generic;
using System.IO;
using System.Linq;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StaticAnalysisTools.DuplicateCode;
using DevExpress.SolriNex.StaticAnalysisTools.StandAlone;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using StaticAnalysisHost;
using Xunit;

namespace DevExpress.SolriNex.StaticAnalysis.Tests {
	public class BasicDuplicateCodeTests {
		[Fact]
		public void StandAloneToolReportsTheCopiedBasicMethodInBothFiles() {
			using (ToolSettings settings = new ToolSettings()) {
				HostEngine engine = new HostEngine(new ConsoleTaskProgressFactory(), null);
				engine.Start();
				try {
					string solution = Path.Combine(Path.GetDirectoryName(typeof(BasicDuplicateCodeTests).Assembly.Location), "Data", "Ledger", "Ledger.sln");
					engine.AnaliseSolution(solution, Path.Combine(settings.Folder, "CodeIssues.xml"), new ConsoleTaskProgress());

					Assert.Equal(1, engine.DuplicateCodeSearchResult.ClusterCount);
					// A null from GetCachedCodeIssues becomes an empty array, so SelectMany always
					// has something to enumerate; OfType then keeps only the duplicate-code
					// issues.
					List<DuplicateCodeIssue> issues = engine.GetActiveSolutionFiles().SelectMany(f => engine.GetCachedCodeIssues(f) ?? new CodeIssue[0]).OfType<DuplicateCodeIssue>().ToList();
					Assert.Equal(new[] { "Invoices.vb", "Orders.vb" }, issues.Select(i => Path.GetFileName(i.DuplicateCodeItem.FilePath)).OrderBy(n => n));
					string report = new DuplicateCodeIssueReportData().CollectReport(issues[0], DuplicateCodeAnalysisBlockLevel.Level1);
					// The quoted line has no trailing semicolon, matching the .vb sources.
					Assert.Contains("discount = discount + price / 10", report);
				}
				finally {
					engine.Stop();
				}
			}
		}
	}
}
