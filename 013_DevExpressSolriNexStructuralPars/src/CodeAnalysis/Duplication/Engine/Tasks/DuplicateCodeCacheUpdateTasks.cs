/*
 * Defines background tasks that share a DuplicateCodeCacheUpdateContext set through SetContext.
 * One task starts the context and one stops it, and each does nothing when no context has been
 * set.
 */
using DevExpress.ZenmeRix.Threading;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.Tasks
{
	public abstract class CacheUpdateTaskBase : BackgroundTaskBase
	{
		DuplicateCodeCacheUpdateContext _Context;
		public CacheUpdateTaskBase()
		{
		}
		/// <summary>
		/// The context must be set before Execute runs.
		/// </summary>
		internal void SetContext(DuplicateCodeCacheUpdateContext context)
		{
			_Context = context;
		}
		public DuplicateCodeCacheUpdateContext Context
		{
			get { return _Context; }
		}
	}
	public class BeginCacheUpdateTask : CacheUpdateTaskBase
	{
		protected override void Execute()
		{
			if (Context == null)
				return;

			Context.Start();
		}
	}
	public class EndCacheUpdateTask : CacheUpdateTaskBase
	{
		protected override void Execute()
		{
			if (Context == null)
				return;

			Context.Stop();
		}
	}
}
