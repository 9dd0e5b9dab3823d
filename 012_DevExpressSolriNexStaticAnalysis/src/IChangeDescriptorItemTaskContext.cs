/*
 * Declares a callback that gets a source file with its old and new code issues plus an abort flag,
 * and a settable context holding the active descriptor, file, resolver, and calculation and abort
 * state.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StaticAnalysisTools.Service;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.StaticAnalysisTools 
{
    public delegate void CodeIssueWorkerCallback(SourceFile fileNode, IEnumerable<CodeIssue> oldCodeIssues, IEnumerable<CodeIssue> newCodeIssues, bool wasAborted);
    public interface IChangeDescriptorItemTaskContext
    {
        ChangeDescriptor ActiveDescriptor { get; set; }
        string ActiveFile { get; set; }
        string ActiveFilePath { get; set; }
        bool CalculationIsActive { get; set; }
        bool IsAborted { get; set; }
        ScopeReferencesResolver ActiveResolver { get; set; }
    }
}
