/*
 * Supplies fixed code-issue UI settings: every switch returns true, so checking is enabled
 * solution-wide, covering designer-generated and XAML files, with the project bar shown.
 */
using DevExpress.SolriNex.StaticAnalysisTools.StandAlone;

namespace DevExpress.SolriNex.StaticAnalysisTools.StandAlone
{
    public class StandAloneUIOptionsImpl : ICodeIssueUIOptions
    {
        #region ICodeIssueUIOptions Members

        public bool IsEnabled
        {
            get { return true; }
        }

        public bool IsSolutionWide
        {
            get { return true; }
        }

        public bool ShowProjectBar
        {
            get { return true; }
        }

        /// <summary>
        /// ShowCodeFixHint is not a member of ICodeIssueUIOptions, so it is reachable only through
        /// this class.
        /// </summary>
        public bool ShowCodeFixHint
        {
            get { return true; }
        }

        public bool CheckDesignerGeneratedFiles
        {
            get { return true; }
        }

        public bool CheckXAMLFiles
        {
            get { return true; }
        }

        #endregion
    }
}
