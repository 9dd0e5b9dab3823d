/*
 * Runs a duplicate code search over a solution as a background task. When Execute runs, it passes
 * the solution, its cache and a progress sink to a new DuplicateCodeSearcher.
 */
using DevExpress.ZenmeRix.Threading;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.Tasks
{
	using DevExpress.ZenmeRix.Common;

	public class DuplicateCodeSearchTask : BackgroundTaskBase
	{
		ITaskProgress _TaskProgress;
		SolutionElement _Solution;
		SolutionDuplicateCodeCache _SolutionCache;

		DuplicateCodeSearchTaskResult _Result;
		public DuplicateCodeSearchTask(SolutionElement solution, SolutionDuplicateCodeCache solutionCache, ITaskProgress taskProgress)
		{
			_Solution = solution;
			_SolutionCache = solutionCache;
			_TaskProgress = taskProgress;
		}
		protected override void Execute()
		{
			// A fresh searcher is created on every execution.
			DuplicateCodeSearcher duplicatesSearcher = new DuplicateCodeSearcher();
			_Result = duplicatesSearcher.FindDuplicateCodeInsideSolution(_Solution, _SolutionCache, _TaskProgress);
		}

		/// <summary>
		/// Result stays null until Execute has completed.
		/// </summary>
		public DuplicateCodeSearchTaskResult Result
		{
			get { return _Result; }
		}
	}
}
