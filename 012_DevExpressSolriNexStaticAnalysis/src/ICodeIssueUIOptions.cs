/*
 * Declares read-only switches for code-issue UI and a void, parameterless delegate that
 * StandAloneEngine queues as work.
 */
namespace DevExpress.SolriNex.StaticAnalysisTools
{
    public interface ICodeIssueUIOptions
    {
        bool IsEnabled { get; }
        bool IsSolutionWide { get; }
        bool ShowProjectBar { get; }
        bool CheckDesignerGeneratedFiles { get; }
        bool CheckXAMLFiles { get; }
    }
    public delegate void SimpleAction();
}
