/*
 * Carries one CodeIssueSuppressionChanges set as an event payload; it is fixed at construction and
 * exposed read-only.
 */
namespace DevExpress.SolriNex.Core 
{
	public class CodeIssueSuppressionChangedEventArgs : System.EventArgs
	{
		CodeIssueSuppressionChanges _Changes;
		public CodeIssueSuppressionChangedEventArgs(CodeIssueSuppressionChanges changes)
		{
			this._Changes = changes;
		}
	
		public CodeIssueSuppressionChanges Changes 
		{
			get { return _Changes; }
		}
		
	}
}
