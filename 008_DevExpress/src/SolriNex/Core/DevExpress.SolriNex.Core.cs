/*
 * Declares shared enum values and event-handler delegate signatures for this namespace; it holds
 * no logic or state.
 */
using System;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core
{


	public enum ProviderSuppressionChangeType {EnableChanged = 0, ScopeChanges = 1, CodeIssueTypeChanged = 2, LanguageSetChanged = 3}
	public enum ProviderSuppressionScopeChangeType {ScopeEnabled = 0, ScopeDisabled = 1}

	[System.ComponentModel.Browsable(false)]
	[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)] 
	public enum RefactoringAvailability
	{
		/// <summary>
		/// Only this member has an explicit value, so the rest count up from it: NotRecommended is
		/// 1, Available 2, AvailableWithCaution 3, Recommended 4. Inserting a member would shift
		/// these numbers.
		/// </summary>
		NotAvailable = 0,
		/// <summary>
		/// With false, Obsolete gives a compiler warning rather than an error, and the two
		/// attributes hide the member from designers and IntelliSense.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[Obsolete("Do not use.", false)]
		NotRecommended, Available, [System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[Obsolete("Do not use.", false)]
		AvailableWithCaution, [System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[Obsolete("Do not use.", false)]
		Recommended
	}
	public delegate void RegionsCollapsedEventHandler(RegionsCollapsedEventArgs ea);
	public delegate void RegionsExpandedEventHandler(RegionsExpandedEventArgs ea);
	/// <summary>
	/// Because the parameter is ref, each handler can replace the identifier string, and later
	/// handlers and the caller see the changed value.
	/// </summary>
	public delegate void RemoveKeywordEscapeCharactersFromIdentifierEventHandler(ref string identifier);
	public enum ReplacementState {Ignored = 0, Selected = 1}
	public delegate void SearchPreviewReferencesEventHandler(object sender, SearchForPreviewEventArgs ea);
}
