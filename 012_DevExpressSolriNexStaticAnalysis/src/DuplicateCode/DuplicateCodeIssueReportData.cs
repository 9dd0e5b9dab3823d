/*
 * CollectReport writes the header lines and then walks the issue's related locations, numbering
 * each one and passing it to CollectBlockInformation. CollectBlockInformation resolves the
 * location's file in the active solution and builds one line reader for it. It then calls the
 * parent-element and block-code writers, which both read through that same reader. A failure at
 * any step writes a one-line message and ends only the current block, so the report always covers
 * every location. The same StringBuilder is threaded through every call and is turned into a
 * string only once, at the end.
 */
using System;
using System.Text;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using DevExpress.ZenmeRix.TextBuffers;

namespace DevExpress.SolriNex.StaticAnalysisTools.DuplicateCode {
    /// <summary>
    /// Builds a plain-text diagnostic report for one duplicate-code issue: host and ZenmeRix
    /// versions, the analysis level, then each duplicated block with its file, range, enclosing
    /// element code and block code.
    /// </summary>
    public class DuplicateCodeIssueReportData {
        #region Public methods
        public string CollectReport(DuplicateCodeIssue codeIssue, DuplicateCodeAnalysisBlockLevel analysisLevel) {
            // The `as` cast gives null when the host application object is not a DTE, and then the
            // VS version line is left out rather than failing.
            EnvDTE.DTE dte = Core.SolriNex.ApplicationObject as EnvDTE.DTE;
            StringBuilder result = new StringBuilder();
            if(dte != null)
                result.AppendFormat("VS Version: {0}, {1}\r\n", dte.Version, dte.Edition);
            result.AppendFormat("ZenmeRix Version: {0}.{1}.{2}.{3}\r\n", ZenmeRixProductModule.Major, ZenmeRixProductModule.Minor, 
                ZenmeRixProductModule.Build, ZenmeRixProductModule.Revision);
            result.AppendFormat("Analysis level: {0}\r\n", analysisLevel.ToString());
            // The header count comes from the cluster, while the blocks below come from
            // GetRelatedLocations, so the two are gathered separately.
            DuplicateCodeCluster cluster = codeIssue.GetCluster();
            result.AppendFormat("Duplicate blocks count: {0}\r\n", cluster.DuplicatesCount);
            result.AppendLine();
            SolutionElement solution = Core.SolriNex.Source.ActiveSolution;
            // A missing solution does not stop the report; each block later finds no source file
            // and says so.
            if(solution == null)
                result.AppendFormat("No active solution\r\n");
            int blockNumber = 0;
            foreach(CodeIssueRelatedLocation location in codeIssue.GetRelatedLocations()) {
                // The pre-increment numbers blocks from 1, so the first location prints as "Block:
                // #1".
                result.AppendFormat("Block: #{0}{1}", ++blockNumber, Environment.NewLine);
                CollectBlockInformation(result, solution, location);
                result.AppendLine();
            }
            return result.ToString();
        }
        #endregion
        #region Private methods
        void CollectBlockInformation(StringBuilder result, SolutionElement solution, CodeIssueRelatedLocation location) {
            // Only the printed name is replaced by an empty string; FindSourceFile below still
            // receives the original, possibly null, path.
            string fileName = location.FilePath ?? string.Empty;
            result.AppendFormat("File: {0}\r\n", fileName);
            result.AppendFormat("Range: {0}\r\n", location.Range);
            SourceFile sourceFile = null;
            if(solution != null)
                sourceFile = solution.FindSourceFile(location.FilePath);
            if(sourceFile == null) {
                result.AppendFormat("SourceFile not found\r\n");
                return;
            }
            LineReaderBase lineReader = LineReaderFactory.CreateLineTextHelper(sourceFile);
            if(lineReader == null) {
                result.AppendFormat("Can not read code from file\r\n");
                return;
            }
            // The enclosing element's code is written before the block's own code, and both are
            // read through the one reader made above.
            CollectParentBlockElementCode(result, location, sourceFile, lineReader);
            CollectBlockCode(result, location, lineReader);
        }
        void CollectBlockCode(StringBuilder result, CodeIssueRelatedLocation location, LineReaderBase lineReader) {
            // Whole lines from the range's start line through its end line are read, so a
            // partial-line range still shows its full lines.
            string rangeCode = lineReader.GetLines(location.Range.Start.Line, location.Range.End.Line);
            if(string.IsNullOrEmpty(rangeCode)) {
                result.AppendFormat("Can not read code from file\r\n");
                return;
            }
            result.AppendFormat("RangeCode:\r\n{0}\r\n", rangeCode);
        }
        void CollectParentBlockElementCode(StringBuilder result, CodeIssueRelatedLocation location, SourceFile sourceFile,
            LineReaderBase lineReader) {
            IElement parentBlockElement = null;
            // When the location's Tag is not a DuplicateCodeItem, there is no cached node and the
            // parent section reports failure.
            DuplicateCodeItem issueElement = location.Tag as DuplicateCodeItem;
            if(issueElement != null)
                parentBlockElement = issueElement.CachedNearestNode;
            // A type or namespace is rejected as a parent, so only an enclosing element below type
            // level gets its code printed.
            if(parentBlockElement == null || ElementFilters.IsTypeOrNamespace(parentBlockElement)) {
                result.AppendFormat("Can not get valid parent block element node\r\n");
                return;
            }
            SourceRange elementRange = (SourceRange)parentBlockElement.FirstRange;
            string rangeCode = lineReader.GetLines(elementRange.Start.Line, elementRange.End.Line);
            if(string.IsNullOrEmpty(rangeCode)) {
                result.AppendFormat("ParentBlockCode: can not read parent block element code\r\n");
                return;
            }
            result.AppendFormat("ParentBlockCode:\r\n{0}\r\n", rangeCode);
        }
        #endregion
    }
}
