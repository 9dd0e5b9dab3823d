/*
 * Tests the duplicate-code pipeline on the Shop sample. The searcher and the background engine
 * find the one cluster spanning Invoices.cs and Orders.cs, and the XML report round-trips it. It
 * also covers the normalizer renaming locals, chunking splitting a file into accessors and
 * methods, and vectors flagging expression nodes. Tests that search call UseFreshCache first, and
 * TreeTests supplies the loaded solution and data paths.
 */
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
		/// <summary>
		/// Collects both shown and progress messages so a failed search can print them; Cancel only
		/// sets IsCancelled.
		/// </summary>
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
			// The gathered messages become the assertion's failure text.
			Assert.True(result.ClusterCount > 0, string.Join(Environment.NewLine, progress.Messages));
			DuplicateCodeCluster cluster = result.Clusters.First();
			List<string> files = cluster.Duplicates.Select(d => Path.GetFileName(d.FilePath)).OrderBy(f => f).ToList();
			Assert.Equal(new[] { "Invoices.cs", "Orders.cs" }, files);
		}
	
		/// <summary>
		/// Relies on the callback having run by the time SearchForDuplicateCode returns; otherwise
		/// null comes back and the callers' ClusterCount checks throw.
		/// </summary>
		static DuplicateCodeSearchTaskResult Search(DuplicateCodeEngine engine) {
			DuplicateCodeSearchTaskResult result = null;
			engine.SearchForDuplicateCode(new Progress(), found => result = found);
			return result;
		}

		[Fact]
		public void EngineSearchesInTheBackgroundAndKeepsItsCacheInStep() {
			UseFreshCache();
			SolutionElement solution = TreeTests.ShopSolution();
			DuplicateCodeEngine engine = new DuplicateCodeEngine();
			engine.Start();
			try {
				engine.OpenSolution(solution);
				Assert.Equal(1, Search(engine).ClusterCount);
				SourceFile invoices = solution.FindSourceFile(TreeTests.Data("Shop/Invoices.cs"));
				// Dropping Invoices.cs from the cache leaves a single copy, so there is no
				// cluster. SyncSourceFileData puts the file back and the cluster returns.
				engine.RemoveFilesFromCache(new[] { invoices });
				Assert.Equal(0, Search(engine).ClusterCount);
				engine.SyncSourceFileData(invoices);
				Assert.Equal(1, Search(engine).ClusterCount);
				engine.CloseSolution();
			} finally {
				engine.Stop();
			}
		}

		[Fact]
		public void SearchBeforeASolutionIsOpenEnds() {
			DuplicateCodeEngine engine = new DuplicateCodeEngine();
			engine.Start();
			try {
				// With no solution opened, the async search's wait handle must still be signalled
				// within ten seconds.
				Assert.True(engine.SearchForDuplicateCodeAsync(new Progress(), found => { }).WaitOne(10000));
			} finally {
				engine.Stop();
			}
		}

		[Fact]
		public void ReportIsSavedAndLoaded() {
			UseFreshCache();
			DuplicateCodeSearchTaskResult result = new DuplicateCodeSearcher().FindDuplicateCodeInsideSolution(TreeTests.ShopSolution(), null);
			string path = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") + ".xml");
			DuplicateCodeXmlReport.Save(result, path);
			DuplicateCodeSearchTaskResult loaded = DuplicateCodeXmlReport.Load(path);
			File.Delete(path);
			// Single requires each result to hold exactly one cluster; member paths and ranges
			// must then match item by item, in order.
			DuplicateCodeItem[] saved = result.Clusters.Single().Duplicates.ToArray();
			DuplicateCodeItem[] read = loaded.Clusters.Single().Duplicates.ToArray();
			Assert.Equal(saved.Select(d => d.FilePath), read.Select(d => d.FilePath));
			Assert.Equal(saved.Select(d => d.Range), read.Select(d => d.Range));
		}

		[Fact]
		public void NormalizerRenamesLocalsOfACopy() {
			SolutionElement solution = TreeTests.ShopSolution();
			// The first type must be Order, because only it declares Sum and First would throw
			// otherwise.
			Method sum = solution.AllTypes.Cast<TypeDeclaration>().First().Nodes.OfType<Method>().First(m => m.Name == "Sum");
			SourceTreeNormalizer normalizer = new SourceTreeNormalizer(new DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization.DefaultNormalizationRulesProvider());
			LanguageElement normalized = (LanguageElement)normalizer.Translate(sum);
			string[] locals = normalized.AllDescendants().OfType<Variable>().Select(v => v.Name).ToArray();
			// result becomes l0_1 and line becomes l0_2, in declaration order. The original method
			// keeps its names, and the mapping turns l0_1 back into result.
			Assert.Equal(new[] { "l0_1", "l0_2" }, locals);
			Assert.Equal(new[] { "result", "line" }, sum.AllDescendants().OfType<Variable>().Select(v => v.Name).ToArray());
			Assert.Equal("result", normalizer.Context.GetVariableMapping().GetOriginalName("l0_1"));
		}

		[Fact]
		public void ChunksAreTheMethods() {
			SourceFile file = TreeTests.ShopSolution().FindSourceFile(TreeTests.Data("Shop/Orders.cs"));
			ChunkingTask task = new ChunkingTask();
			ChunkingSettings settings = new ChunkingSettings { ChunkingFlags = ChunkingFlags.Method };
			string[] chunks = task.GetChunksRecursively(settings, file).Select(c => c.GetNodeAt(0).Name).ToArray();
			// Each auto-property accessor is its own chunk, so Id and Total give get, set, get,
			// set before Sum and Discounted. The Lines field gives none, and the Type flag yields
			// no chunks for this file.
			Assert.Equal(new[] { "get", "set", "get", "set", "Sum", "Discounted" }, chunks);
			Assert.Empty(task.GetChunksRecursively(new ChunkingSettings { ChunkingFlags = ChunkingFlags.Type }, file));
		}

		[Fact]
		public void AVectorWithAnExpressionNodeContainsExpressions() {
			// A class element alone does not count as an expression; adding a this-reference makes
			// ContainsExpressions true.
			DuplicateCodeVector vector = new DefaultRelevantNodeTypes().CreateVectorSpace().CreateVector();
			vector.AddNode(new LiteClassElement("Node"));
			Assert.False(vector.ContainsExpressions());
			vector.AddNode(new LiteThisReferenceExpression("this"));
			Assert.True(vector.ContainsExpressions());
		}
	}
}
