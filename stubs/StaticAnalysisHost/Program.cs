// The stand-alone analysis tool's program (its host part): analyses a solution with 012's stand-alone engine as
// the tool does, with the duplicate-code issue provider and the plug-ins of a folder, and prints what it found.
using System;
using System.Collections.Generic;
using System.IO;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StaticAnalysisTools;
using DevExpress.SolriNex.StaticAnalysisTools.DuplicateCode;
using DevExpress.SolriNex.StaticAnalysisTools.StandAlone;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using DevExpress.ZenmeRix.StandAlone;

namespace StaticAnalysisHost {
	/// <summary>The issue provider the duplicate-code search reports through (its issues come from the search, not from a file's check).</summary>
	public class DuplicateCodeIssueProvider : CodeIssueProvider {
		public DuplicateCodeIssueProvider() {
			ProviderName = "DuplicateCode";
			DisplayName = "Duplicate code";
		}
	}
	/// <summary>The tool's engine: C# parsing, and the duplicate-code provider beside the providers of the plug-ins given.</summary>
	public class HostEngine : StandAloneEngine {
		readonly List<CodeIssueProvider> _Providers = new List<CodeIssueProvider>();
		public HostEngine(ITaskProgressFactory factory, IEnumerable<CodeIssueProvider> providers) : base(factory) {
			_Providers.Add(new DuplicateCodeIssueProvider());
			if (providers != null)
				_Providers.AddRange(providers);
		}
		protected override ParserServicesManager GetParserServicesManager() {
			return ParserServicesManager.Instance;
		}
		public override IEnumerable<CodeIssueProvider> GetCodeIssueProviders() {
			return _Providers;
		}
	}
	public class ConsoleTaskProgressFactory : ITaskProgressFactory {
		public ITaskProgress GetTaskProgress(string name) {
			return new ConsoleTaskProgress();
		}
	}
	static class Program {
		static int Main(string[] args) {
			if (args.Length == 0) {
				Console.Error.WriteLine("usage: StaticAnalysisHost.exe <solution.sln> [<provider options.xml>] [<plug-ins folder>]");
				return 2;
			}
			string solutionPath = Path.GetFullPath(args[0]);
			string optionsPath = args.Length > 1 ? args[1] : Path.Combine(Path.GetTempPath(), "CodeIssues.xml");
			if (args.Length > 2)
				new CodeIssuePlugInLoader(new ConsoleTaskProgress()).LoadPlugIns(args[2]);
			HostEngine engine = new HostEngine(new ConsoleTaskProgressFactory(), CodeIssueProviderList.Providers);
			CodeIssuesDiskLog.Start();
			engine.Start();
			try {
				engine.AnaliseSolution(solutionPath, optionsPath, new ConsoleTaskProgress());
				Print(engine);
			}
			finally {
				engine.Stop();
				CodeIssuesDiskLog.Stop();
			}
			return 0;
		}
		static void Print(StandAloneEngine engine) {
			int files = 0;
			foreach (SourceFile file in engine.GetActiveSolutionFiles()) {
				files++;
				if (!engine.HasCachedCodeIssues(file))
					continue;
				foreach (CodeIssue issue in engine.GetCachedCodeIssues(file))
					Console.WriteLine("{0}({1},{2}-{3},{4}): {5} {6}", file.FilePath, issue.Range.Start.Line, issue.Range.Start.Offset, issue.Range.End.Line, issue.Range.End.Offset, issue.Type, issue.Message);
			}
			DuplicateCodeSearchTaskResult result = engine.DuplicateCodeSearchResult;
			Console.WriteLine("Files: {0}, duplicate clusters: {1}", files, result == null ? 0 : result.ClusterCount);
		}
	}
}
