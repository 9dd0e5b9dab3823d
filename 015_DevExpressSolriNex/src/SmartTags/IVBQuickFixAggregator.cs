using System;

namespace DevExpress.SolriNex.SmartTags {
	/// <summary>
	/// Collects the host's Visual Basic quick fixes, as a host version's assembly implements it.
	/// </summary>
	public interface IVBQuickFixAggregator : IDisposable {
		object[] GetFixes(IntPtr fileHandle, int startLine, int startColumn, int endLine, int endColumn, int errorId);
		void Register();
		/// <summary>Raised as the host asks for fixes; handlers add IVBQuickFixInfo items.</summary>
		event EventHandler<GetQuickFixesEventArgs> GetQuickFixes;
	}
	/// <summary>One of the add-in's quick fixes, as the host's Visual Basic editor lists it.</summary>
	public interface IVBQuickFixInfo {
		string DisplayName { get; }
		void Invoke();
	}
}
