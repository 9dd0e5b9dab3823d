/*
 * Loads a solution element and reports through the given task progress.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis {

	public interface ISolutionInfo {
		SolutionElement Load(ITaskProgress progress);
	}
}
