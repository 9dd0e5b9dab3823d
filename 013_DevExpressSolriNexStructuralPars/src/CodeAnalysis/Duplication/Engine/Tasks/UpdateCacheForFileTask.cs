/*
 * Refreshes the duplicate code cache for one source file as a background task, doing nothing when
 * no context has been set or the file is null.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.Tasks
{
	public class UpdateCacheForFileTask : CacheUpdateTaskBase
	{
		SourceFile _FileNode;
		public UpdateCacheForFileTask(SourceFile fileNode)
		{
			_FileNode = fileNode;
		}
		protected override void Execute()
		{
			if (Context == null || _FileNode == null)
				return;
			Context.UpdateCache(_FileNode);
		}
		public SourceFile FileNode
		{
			get { return _FileNode; }
		}
	}
}
