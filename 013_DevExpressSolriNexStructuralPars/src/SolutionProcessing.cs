// Contracts of this part that its solution model names and nobody declares.
namespace DevExpress.SolriNex.StructuralParser {
	public interface ISolutionProcessor {
		void ProcessSolution(SolutionElement solution);
		void ProcessProject(ProjectElement project);
		void ProcessFiles(NodeList files);
	}
	public interface ISolutionParseControllerListener {
		void OnSolutionParsed();
		void OnProjectParsed(ProjectElement project);
	}
}
namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>The rules a SourceTreeModifier applies, in order.</summary>
	public class SourceTreeModificationRuleCollection : System.Collections.Generic.List<ISourceTreeModificationRule> { }
}
