/*
 * Declares delegate signatures for parsing, template and text expansion, command execution, caret,
 * mouse and character typing, cache updates, clipboard and decoration events. Most take a single
 * event-args object with no sender, so inputs and results pass only through that object. The three
 * decoration delegates and the edit-point delegate take a sender as well.
 */
using System;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core
{
    public delegate void AfterParseEventHandler(AfterParseEventArgs ea);
	/// <summary>
	/// Takes the same AfterParseEventArgs as AfterParseEventHandler, so one method can subscribe to
	/// both.
	/// </summary>
	public delegate void AfterPreprocessMacroEventHandler(AfterParseEventArgs ea);
    public delegate void AfterTemplateExpandEventHandler(AfterTemplateExpandEventArgs ea);
	/// <summary>
	/// Obsolete without the error flag, so existing uses still compile with only a warning;
	/// EditorBrowsable Never also hides it from IntelliSense.
	/// </summary>
	[Obsolete("Use CommandExecutedEventHandler event")]
	[EditorBrowsable(EditorBrowsableState.Never)]
    public delegate void AfterExecuteEventHandler(AfterCommandExecuteEventArgs ea);
	public delegate void AfterTextExpansionEventHandler(AfterTextExpansionEventArgs ea);
    public delegate void BeforeParseEventHandler(BeforeParseEventArgs ea);
    public delegate void BeforeTemplateExpandEventHandler(BeforeTemplateExpandEventArgs ea);
	/// <summary>
	/// Marked the same way as the after-execute delegate, with CommandExecutingEventHandler as its
	/// named replacement.
	/// </summary>
	[Obsolete("Use CommandExecutingEventHandler event")]
	[EditorBrowsable(EditorBrowsableState.Never)]
    public delegate void BeforeExecuteEventHandler(BeforeCommandExecuteEventArgs ea);
	public delegate void BeforeTextExpansionEventHandler(BeforeTextExpansionEventArgs ea);
    public delegate void CaretMovedEventHandler(CaretMovedEventArgs ea);
	public delegate void CheckActionAvailabilityEventHandler(CheckActionAvailabilityEventArgs ea);
    public delegate void ContextSatisfiedEventHandler(ContextSatisfiedEventArgs ea);
	public delegate void CreateLanguageElementEventHandler(CreateLanguageElementEventArgs ea);
	public delegate void CriteriaUpdatedEventHandler(CriteriaUpdatedEventArgs ea);
	public delegate void CursorEventHandler(CursorEventArgs ea);
	public delegate void EditorEventHandler(EditorEventArgs ea);
	public delegate void EditorIdleEventHandler(EditorIdleEventArgs ea);
    /// <summary>
    /// Before and after cache-element updates share CacheElementUpdateEventArgs, so one method
    /// signature serves both.
    /// </summary>
    public delegate void BeforeCacheElementUpdateEventHandler(CacheElementUpdateEventArgs ea);
    public delegate void AfterCacheElementUpdateEventHandler(CacheElementUpdateEventArgs ea);
    /// <summary>
    /// Cancelled, typed and typing character events each get their own args type, unlike the cache
    /// pair above.
    /// </summary>
    public delegate void EditorCharacterCancelledEventHandler(EditorCharacterCancelledEventArgs ea);
    public delegate void EditorCharacterTypedEventHandler(EditorCharacterTypedEventArgs ea);
    public delegate void EditorCharacterTypingEventHandler(EditorCharacterTypingEventArgs ea);
    public delegate void EditorContextMenuShowingEventHandler(EditorContextMenuShowingEventArgs ea);
	public delegate void EditorMappingChangedEventHandler(EditorMappingChangedEventArgs ea);
    public delegate void EditorMouseEventHandler(EditorMouseEventArgs ea);
	public delegate void CommandExecutingEventHandler(CommandExecutingEventArgs ea);
	public delegate void CommandExecutedEventHandler(CommandExecutedEventArgs ea);

	public delegate void BeforeAutoDeclareEventHandler(BeforeAutoDeclareEventArgs ea);
	public delegate void ColorSettingsChangedEventHandler(ColorSettingsChangedEventArgs ea);
	public delegate void DocumentSetTextEventHandler(DocumentSetTextEventArgs ea);

	public delegate void ClipboardChangedEventHandler(ClipboardChangedEventArgs ea);
	public delegate void DecorateCodeIssueEventHandler(object sender, DecorateCodeIssueEventArgs args);
	public delegate void DecorateEditorEventHandler(object sender, DecorateEditorEventArgs args);
	public delegate void DecorateLanguageElementEventHandler(object sender, DecorateLanguageElementEventArgs args);
	/// <summary>
	/// Takes and returns nothing, so whatever the edit needs must be reachable from the delegate's
	/// target.
	/// </summary>
	public delegate void EditInCompoundActionHandler();
	public delegate void EditPointEventHandler(object sender, EditPointEventArgs ea);
}
