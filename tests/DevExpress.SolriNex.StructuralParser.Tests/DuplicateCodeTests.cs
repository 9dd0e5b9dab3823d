using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using Xunit;

namespace DevExpress.SolriNex.StructuralParser.Tests {
	public class DuplicateCodeTests {
		internal class Progress : ITaskProgress {
			public readonly List<string> Messages = new List<string>();
			public void Start(int count) { }
			public bool IsCancelled { get; set; }
			public void UpdateProgress() { }
			public void ShowMessage(string msg) { Messages.Add(msg); }
			public void Cancel() { IsCancelled = true; }
			public void ProgressMessage(string msg) { Messages.Add(msg); }
			public void Stop() { }
		}

		internal static void UseFreshCache() {
			// the block size a user picks in the options (10 nodes); the cache goes to a folder of its own
			DuplicateCodeEngine.RegisterSettingsProvider(new DuplicateCodeSettingsProvider { Level = DuplicateCodeAnalysisBlockLevel.Level1 });
			Environment.SetEnvironmentVariable("ZENMERIX_CACHE", Path.Combine(Path.GetTempPath(), "ZenmeRixTests", Guid.NewGuid().ToString("N")));
		}

		[Fact]
		public void SearcherFindsTheTwoSummingLoops() {
			UseFreshCache();
			SolutionElement solution = TreeTests.ShopSolution();
			Progress progress = new Progress();
			DuplicateCodeSearchTaskResult result = new DuplicateCodeSearcher().FindDuplicateCodeInsideSolution(solution, progress);
			Assert.True(result.ClusterCount > 0, string.Join(Environment.NewLine, progress.Messages));
			DuplicateCodeCluster cluster = result.Clusters.First();
			List<string> files = cluster.Duplicates.Select(d => Path.GetFileName(d.FilePath)).OrderBy(f => f).ToList();
			Assert.Equal(new[] { "Invoices.cs", "Orders.cs" }, files);
		}
	}
}
