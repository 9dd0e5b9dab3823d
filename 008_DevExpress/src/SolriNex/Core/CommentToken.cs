/*
 * Mutable struct pairing a name string with an EnvDTE task priority.
 */
using EnvDTE;

namespace DevExpress.SolriNex.Core
{
	public struct CommentToken
	{
		public string Name;
		public vsTaskPriority Priority;
	}
}
