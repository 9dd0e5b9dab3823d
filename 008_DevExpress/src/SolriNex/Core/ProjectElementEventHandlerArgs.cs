/*
 * Event data that hands handlers one ProjectElement, fixed when the object is constructed.
 */
using System;

using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core
{
	public class ProjectElementEventHandlerArgs : EventArgs
	{
		private ProjectElement _ProjectElement;

		public ProjectElementEventHandlerArgs(ProjectElement projectElement)
		{
			_ProjectElement = projectElement;
		}
		/// <summary>
		/// Read-only, so handlers cannot swap the element; returns whatever was passed in, null
		/// included.
		/// </summary>
		public ProjectElement ProjectElement
		{
			get { return _ProjectElement; }
		}
	}
}
