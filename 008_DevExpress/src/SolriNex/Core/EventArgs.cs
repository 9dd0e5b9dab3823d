// The event arguments of the core's events and plug-in extensions, as their raisers and handlers use them.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core {
	public class AchievementChangedEventArgs : EventArgs {
		public AchievementChangedEventArgs(DevExpress.ZenmeRix.Achievements.Achievement achievement) { Achievement = achievement; }
		public DevExpress.ZenmeRix.Achievements.Achievement Achievement { get; private set; }
	}
	public class AfterCommandExecuteEventArgs : EventArgs {
	}
	/// <summary>A file was parsed: whole, or only the range under a parent element.</summary>
	public class AfterParseEventArgs : EventArgs {
		/// <summary>
		/// Three constructors fill different fields. The parameterless one leaves FileName and
		/// Parent null and ParseType at Full, because Full is member 0. The file-name constructor
		/// also leaves ParseType at Full. The ranged constructor leaves FileName null.
		/// </summary>
		public AfterParseEventArgs() { }
		public AfterParseEventArgs(string fileName) { FileName = fileName; }
		public AfterParseEventArgs(ParseType parseType, LanguageElement parent) {
			ParseType = parseType;
			Parent = parent;
		}
		public string FileName { get; private set; }
		public ParseType ParseType { get; private set; }
		public LanguageElement Parent { get; private set; }
	}
	public enum ParseType { Full, Ranged }
	public class AfterTemplateExpandEventArgs : EventArgs {
	}
	public class AfterTextExpansionEventArgs : EventArgs {
	}
	public class AsyncAvailabilityEventArgs : EventArgs {
	}
	public class BeforeAutoDeclareEventArgs : EventArgs {
	}
	public class BeforeCommandExecuteEventArgs : EventArgs {
	}
	public class BeforeParseEventArgs : EventArgs {
	}
	public class BeforeTemplateExpandEventArgs : EventArgs {
	}
	public class BeforeTextExpansionEventArgs : EventArgs {
	}
	public class CacheElementUpdateEventArgs : EventArgs {
	}
	/// <summary>The size of a shortcuts-hint row's icon, which a plug-in may set.</summary>
	public class CalcIconSizeEventArgs : EventArgs {
		/// <summary>
		/// IconWidth and IconHeight start at 0 and Handled starts false. A handler sets the size
		/// and Handled together.
		/// </summary>
		public CalcIconSizeEventArgs(ShortcutsHintRow row) {
			Row = row;
		}
		public ShortcutsHintRow Row { get; private set; }
		public int IconWidth { get; set; }
		public int IconHeight { get; set; }
		public bool Handled { get; set; }
	}
	public class CalcRowSizeEventArgs : EventArgs {
	}
	public class CaretMovedEventArgs : EventArgs {
		public CaretMovedEventArgs(CaretPosition oldPosition, CaretPosition newPosition) { OldPosition = oldPosition; NewPosition = newPosition; }
		public CaretPosition OldPosition { get; private set; }
		public CaretPosition NewPosition { get; private set; }
	}
	public class CheckActionAvailabilityEventArgs : EventArgs {
		/// <summary>
		/// The parameter collection is created once per instance and never replaced. SetParameters
		/// and ClearValues change its values in place, so a reference obtained from Parameters
		/// stays valid across reuse.
		/// </summary>
		readonly ParameterCollection _Parameters = new ParameterCollection();
		public CheckActionAvailabilityEventArgs(Action action) {
			Action = action;
			// Available starts true, so an action counts as available unless a handler sets it to
			// false.
			Available = true;
		}
		public Action Action { get; set; }
		public bool Available { get; set; }
		public ParameterCollection Parameters { get { return _Parameters; } }
		public void SetParameters(string parameters) {
			_Parameters.AssignValues(parameters);
		}
		public void ClearValues() {
			_Parameters.ClearValues();
		}
	}
	/// <summary>A code-issue check over a scope: searchers add the issues they find; the scope's references are resolved once.</summary>
	public class CheckCodeIssuesEventArgs : EventArgs {
		/// <summary>
		/// Issues exposes the list itself, so searchers may also add to it or read it directly.
		/// </summary>
		readonly List<CodeIssue> _Issues = new List<CodeIssue>();
		ScopeResolveResult _ResolvedScope;
		public CheckCodeIssuesEventArgs(CodeIssueProvider provider, IElement scope) {
			Provider = provider;
			Scope = scope;
		}
		public CodeIssueProvider Provider { get; set; }
		public IElement Scope { get; private set; }
		public List<CodeIssue> Issues { get { return _Issues; } }
		/// <summary>
		/// A caller can supply a result computed elsewhere, which ResolveScope then returns without
		/// resolving again. Passing null lets the next ResolveScope resolve afresh.
		/// </summary>
		public void SetResolvedScope(ScopeResolveResult resolvedScope) {
			_ResolvedScope = resolvedScope;
		}
		/// <summary>The references of the scope with their declarations, resolved on first use.</summary>
		public ScopeResolveResult ResolveScope() {
			// With a null Scope and nothing set, this returns null. Once a result exists it is
			// cached, so repeated calls run the resolver only once.
			if (_ResolvedScope == null && Scope != null)
				_ResolvedScope = new ScopeReferencesResolver(null).Resolve(Scope);
			return _ResolvedScope;
		}
		public void AddIssue(CodeIssueType type, SourceRange range, string message) {
			// Each issue is stamped with the Provider current at the time of the call. Because
			// Provider is settable, an issue added after Provider changes carries the new
			// provider.
			_Issues.Add(new CodeIssue(Provider, type, range, message));
		}
		/// <summary>
		/// This is AddIssue with the type fixed to DeadCode.
		/// </summary>
		public void AddDeadCode(SourceRange range, string message) {
			AddIssue(CodeIssueType.DeadCode, range, message);
		}
	}
	public class CheckIsExtensionMethodEventArgs : EventArgs {
	}
	public class CheckSearchAvailabilityEventArgs : EventArgs {
	}
	public class ClipboardChangedEventArgs : EventArgs {
	}
	public class CollectDefaultColorSettingsEventArgs : EventArgs {
	}
	public class ColorSettingsChangedEventArgs : EventArgs {
		public ColorSettingsChangedEventArgs(ColorSettingGroup group) { Group = group; }
		public ColorSettingGroup Group { get; private set; }
	}
	public class CommandExecutedEventArgs : EventArgs {
		/// <summary>
		/// All values are fixed by the constructor. CommandID returns ID, and HasCustomIn tests
		/// CustomIn for null.
		/// </summary>
		public CommandExecutedEventArgs(string commandName, string guid, int id, object customIn, object customOut) { CommandName = commandName; Guid = guid; ID = id; CustomIn = customIn; CustomOut = customOut; }
		public string CommandName { get; private set; }
		public string Guid { get; private set; }
		public int ID { get; private set; }
		public object CustomIn { get; private set; }
		public object CustomOut { get; private set; }
		/// <summary>
		/// The string is parsed on every read. A null or empty Guid gives Guid.Empty; a non-empty
		/// string that is not in a GUID format makes the System.Guid constructor throw
		/// FormatException.
		/// </summary>
		public System.Guid CommandGroup { get { return string.IsNullOrEmpty(Guid) ? System.Guid.Empty : new System.Guid(Guid); } }
		public int CommandID { get { return ID; } }
		public bool HasCustomIn { get { return CustomIn != null; } }
	}
	public class CommandExecutingEventArgs : EventArgs {
		/// <summary>
		/// The constructor supplies the starting value of Cancel, and only Cancel can later be
		/// changed by a handler.
		/// </summary>
		public CommandExecutingEventArgs(string commandName, string guid, int id, object customIn, object customOut, bool cancel) { CommandName = commandName; Guid = guid; ID = id; CustomIn = customIn; CustomOut = customOut; Cancel = cancel; }
		public string CommandName { get; private set; }
		public string Guid { get; private set; }
		public int ID { get; private set; }
		public object CustomIn { get; private set; }
		public object CustomOut { get; private set; }
		/// <summary>Set to keep the host from running the command itself.</summary>
		public bool Cancel { get; set; }
		/// <summary>
		/// CancelDefault is a second name for Cancel: setting either one changes what both return.
		/// </summary>
		public bool CancelDefault { get { return Cancel; } set { Cancel = value; } }
		public System.Guid CommandGroup { get { return string.IsNullOrEmpty(Guid) ? System.Guid.Empty : new System.Guid(Guid); } }
		public int CommandID { get { return ID; } }
		public bool HasCustomIn { get { return CustomIn != null; } }
	}
	public class ContextSatisfiedEventArgs : EventArgs {
		/// <summary>
		/// SetValues resets Satisfied to false, so a reused instance does not carry the previous
		/// answer. A handler sets Satisfied to true.
		/// </summary>
		public void SetValues(ParameterCollection parameters) {
			Parameters = parameters;
			Satisfied = false;
		}
		public ParameterCollection Parameters { get; private set; }
		public bool Satisfied { get; set; }
	}
	public class CreateLanguageElementEventArgs : EventArgs {
	}
	public class CreateTileEventArgs : EventArgs {
	}
	public class CriteriaUpdatedEventArgs : EventArgs {
	}
	public class CursorEventArgs : EventArgs {
	}
	public class DebuggerContextChangedEventArgs : EventArgs {
		public DebuggerContextChangedEventArgs(EnvDTE.Process process, EnvDTE.Program program, EnvDTE.Thread thread, EnvDTE.StackFrame stackFrame) { Process = process; Program = program; Thread = thread; StackFrame = stackFrame; }
		public EnvDTE.Process Process { get; private set; }
		public EnvDTE.Program Program { get; private set; }
		public EnvDTE.Thread Thread { get; private set; }
		public EnvDTE.StackFrame StackFrame { get; private set; }
	}
	public class DebuggerEnterModeEventArgs : EventArgs {
		public DebuggerEnterModeEventArgs(EnvDTE.dbgEventReason reason) { Reason = reason; }
		public EnvDTE.dbgEventReason Reason { get; private set; }
	}
	/// <summary>
	/// ExecutionAction has a public setter while Reason does not, so a handler can write the action
	/// back.
	/// </summary>
	public class DebuggerEnterBreakModeEventArgs : DebuggerEnterModeEventArgs {
		public DebuggerEnterBreakModeEventArgs(EnvDTE.dbgEventReason reason, EnvDTE.dbgExecutionAction executionAction) : base(reason) { ExecutionAction = executionAction; }
		public EnvDTE.dbgExecutionAction ExecutionAction { get; set; }
	}
	public class DebuggerExceptionEventArgs : EventArgs {
		public DebuggerExceptionEventArgs(string exceptionType, string name, int code, string description, EnvDTE.dbgExceptionAction exceptionAction) { ExceptionType = exceptionType; Name = name; Code = code; Description = description; ExceptionAction = exceptionAction; }
		public string ExceptionType { get; private set; }
		public string Name { get; private set; }
		public int Code { get; private set; }
		public string Description { get; private set; }
		/// <summary>
		/// Only ExceptionAction is settable; the descriptive fields stay as the constructor gave
		/// them.
		/// </summary>
		public EnvDTE.dbgExceptionAction ExceptionAction { get; set; }
	}
	/// <summary>A plug-in adds the adornments of the issue to Adornments.</summary>
	public class DecorateCodeIssueEventArgs : EventArgs {
		/// <summary>
		/// Each instance starts with its own new, empty AdornmentSet. The decorate arguments below
		/// follow the same pattern.
		/// </summary>
		public DecorateCodeIssueEventArgs(TextDocument document, CodeIssue issue) { Document = document; Issue = issue; Adornments = new DevExpress.ZenmeRix.Adornments.AdornmentSet(); }
		public TextDocument Document { get; private set; }
		public CodeIssue Issue { get; private set; }
		public DevExpress.ZenmeRix.Adornments.AdornmentSet Adornments { get; private set; }
	}
	public class DecorateEditorEventArgs : EventArgs {
		public DecorateEditorEventArgs(TextDocument document) { Document = document; Adornments = new DevExpress.ZenmeRix.Adornments.AdornmentSet(); }
		public TextDocument Document { get; private set; }
		public DevExpress.ZenmeRix.Adornments.AdornmentSet Adornments { get; private set; }
	}
	public class DecorateLanguageElementEventArgs : EventArgs {
		public DecorateLanguageElementEventArgs(TextDocument document, LanguageElement element) { Document = document; LanguageElement = element; Adornments = new DevExpress.ZenmeRix.Adornments.AdornmentSet(); }
		public TextDocument Document { get; private set; }
		public LanguageElement LanguageElement { get; private set; }
		public DevExpress.ZenmeRix.Adornments.AdornmentSet Adornments { get; private set; }
	}
	public class DelegateMethodGeneratedEventArgs : EventArgs {
	}
	public class DisableFeatureEventArgs : EventArgs {
	}
	public class DocumentEventArgs : EventArgs {
		public DocumentEventArgs(EnvDTE.Document document) { Document = document; }
		public EnvDTE.Document Document { get; private set; }
	}
	public class DocumentExtensionChangedEventArgs : EventArgs {
	}
	public class DocumentLanguageChangedEventArgs : EventArgs {
	}
	public class DocumentOpeningEventArgs : EventArgs {
	}
	public class DocumentRenamedEventArgs : EventArgs {
	}
	public class DocumentSetTextEventArgs : EventArgs {
		/// <summary>
		/// Every field is set from the arguments with no check or computation; for example, nothing
		/// derives LinesAdded from StartLine and EndLine.
		/// </summary>
		public void SetValues(IDocument document, int linesAdded, int charactersAdded, int startLine, int startOffset, int endLine, int endOffset, SourceRange modifiedRange) {
			Document = document;
			LinesAdded = linesAdded;
			CharactersAdded = charactersAdded;
			StartLine = startLine;
			StartOffset = startOffset;
			EndLine = endLine;
			EndOffset = endOffset;
			ModifiedRange = modifiedRange;
		}
		public void ClearValues() {
			// Clearing goes through SetValues with null, zeros and SourceRange.Empty, so a cleared
			// instance keeps no document reference.
			SetValues(null, 0, 0, 0, 0, 0, 0, SourceRange.Empty);
		}
		public IDocument Document { get; private set; }
		public int LinesAdded { get; private set; }
		public int CharactersAdded { get; private set; }
		public int StartLine { get; private set; }
		public int StartOffset { get; private set; }
		public int EndLine { get; private set; }
		public int EndOffset { get; private set; }
		public SourceRange ModifiedRange { get; private set; }
	}
	/// <summary>A shortcuts-hint row's icon is drawn; a plug-in that draws it sets Handled.</summary>
	public class DrawIconEventArgs : EventArgs {
		/// <summary>
		/// Gr is the Graphics the raiser passed in, and Location is the point at which the icon is
		/// drawn. Handled starts false.
		/// </summary>
		public DrawIconEventArgs(ShortcutsHintRow row, System.Drawing.Graphics graphics, System.Drawing.Point location) {
			Row = row;
			Gr = graphics;
			Location = location;
		}
		public ShortcutsHintRow Row { get; private set; }
		public System.Drawing.Graphics Gr { get; private set; }
		public System.Drawing.Point Location { get; private set; }
		public bool Handled { get; set; }
	}
	public class DrawRowEventArgs : EventArgs {
	}
	public class EditPointEventArgs : EventArgs {
	}
	/// <summary>The view an editor event is about; raisers fill one instance, raise it and clear it again.</summary>
	public class EditorEventArgs : EventArgs {
		/// <summary>
		/// ClearValues is virtual so that subclasses can reset their own fields as well as
		/// TextView.
		/// </summary>
		public void SetValues(TextView textView) { TextView = textView; }
		public virtual void ClearValues() { TextView = null; }
		public TextView TextView { get; private set; }
	}
	public class EditorCharacterCancelledEventArgs : EditorEventArgs {
	}
	public class EditorCharacterTypedEventArgs : EditorEventArgs {
	}
	public class EditorCharacterTypingEventArgs : EditorEventArgs {
	}
	public class EditorContextMenuShowingEventArgs : EditorEventArgs {
	}
	public class EditorIdleEventArgs : EventArgs {
	}
	public class EditorMappingChangedEventArgs : EventArgs {
		public EditorMappingChangedEventArgs(TextView textView) { TextView = textView; }
		public TextView TextView { get; private set; }
	}
	public class EditorMouseEventArgs : EditorEventArgs {
	}
	/// <summary>The mouse rests over a place of the view's text.</summary>
	public class EditorMouseHoverEventArgs : EditorMouseEventArgs {
		/// <summary>
		/// The one-argument base SetValues sets TextView, and this overload then adds Position.
		/// </summary>
		public void SetValues(TextView textView, SourcePoint position) {
			SetValues(textView);
			Position = position;
		}
		public override void ClearValues() {
			// The base reset runs first, then Position becomes SourcePoint.Empty.
			base.ClearValues();
			Position = SourcePoint.Empty;
		}
		public SourcePoint Position { get; private set; }
	}
	/// <summary>The view paints: its graphics and the rectangle being painted.</summary>
	public class EditorPaintEventArgs : EditorEventArgs {
		public EditorPaintEventArgs() { }
		/// <summary>
		/// The two-argument form passes Rectangle.Empty as the paint rectangle. The parameterless
		/// form leaves Graphics null until SetValues is called.
		/// </summary>
		public EditorPaintEventArgs(TextView view, System.Drawing.Graphics graphics) { SetValues(view, graphics, System.Drawing.Rectangle.Empty); }
		public EditorPaintEventArgs(TextView textView, System.Drawing.Graphics graphics, System.Drawing.Rectangle paintRect) { SetValues(textView, graphics, paintRect); }
		/// <summary>
		/// ClearValues is not overridden in this class, so calling it resets only TextView and
		/// keeps Graphics and PaintRect.
		/// </summary>
		public void SetValues(TextView textView, System.Drawing.Graphics graphics, System.Drawing.Rectangle paintRect) {
			SetValues(textView);
			Graphics = graphics;
			PaintRect = paintRect;
		}
		public System.Drawing.Graphics Graphics { get; private set; }
		public System.Drawing.Rectangle PaintRect { get; private set; }
	}
	/// <summary>The view asks its layers which parts of it they draw on.</summary>
	public class EditorValidateClipRegionEventArgs : EditorEventArgs, DevExpress.ZenmeRix.Platform.Drawing.IClipRegionValidator {
		/// <summary>
		/// ClipRegion is set only here and has no public setter.
		/// </summary>
		public EditorValidateClipRegionEventArgs(TextView textView, System.Drawing.Region clipRegion) { SetValues(textView); ClipRegion = clipRegion; }
		public System.Drawing.Region ClipRegion { get; private set; }
	}
	public class EditorSetCursorEventArgs : EditorEventArgs {
	}
	public class ExecuteEventArgs : EventArgs {
		/// <summary>
		/// Option and Action are fixed by SetValues. VarIn, VarOut and Handled stay publicly
		/// settable, so handlers can write results back.
		/// </summary>
		public void SetValues(ActionPromptOption option, Action action, object varIn, object varOut, bool handled) {
			Option = option;
			Action = action;
			VarIn = varIn;
			VarOut = varOut;
			Handled = handled;
		}
		public ActionPromptOption Option { get; private set; }
		public Action Action { get; private set; }
		public object VarIn { get; set; }
		public object VarOut { get; set; }
		public bool Handled { get; set; }
		/// <summary>The action's parameters as the command gave them.</summary>
		public ParameterCollection Parameters { get { return Action == null ? null : Action.Parameters; } }
	}
	public class GetStringEventArgs : EventArgs {
		/// <summary>
		/// SetValues clears Value to null, so Value is still null after raising unless a handler
		/// supplied a string.
		/// </summary>
		public void SetValues(ParameterCollection parameters) {
			Parameters = parameters;
			Value = null;
		}
		public ParameterCollection Parameters { get; private set; }
		public string Value { get; set; }
	}
	public class LanguageSupportedEventArgs : EventArgs {
		/// <summary>
		/// SetValues resets Handled, so an answer from the previous use of the instance does not
		/// leak into the next one.
		/// </summary>
		public void SetValues(string languageID) {
			LanguageID = languageID;
			Handled = false;
		}
		public string LanguageID { get; private set; }
		/// <summary>Set by a handler when the language is supported.</summary>
		public bool Handled { get; set; }
	}
	/// <summary>A linked identifier (a range edited with its links) of a document.</summary>
	public class LinkedIdentifier {
		/// <summary>
		/// Both the document and the range are fixed at construction.
		/// </summary>
		public LinkedIdentifier(TextDocument textDocument, SourceRange range) { TextDocument = textDocument; Range = range; }
		public TextDocument TextDocument { get; private set; }
		public SourceRange Range { get; private set; }
	}
	public class LinkedIdentifierEventArgs : EventArgs {
		public LinkedIdentifierEventArgs(LinkedIdentifier linkedIdentifier) { LinkedIdentifier = linkedIdentifier; }
		public LinkedIdentifier LinkedIdentifier { get; private set; }
	}
	public class ProjectItemsChangedEventArgs : EventArgs {
	}
	public class ProjectItemsRenamedEventArgs : EventArgs {
	}
	public class QueryStatusEventArgs : EventArgs {
		/// <summary>
		/// Action and NeededText are fixed by SetValues, while Status and ActionText are settable
		/// so that handlers can report the command's state and text.
		/// </summary>
		public void SetValues(Action action, EnvDTE.vsCommandStatusTextWanted neededText, EnvDTE.vsCommandStatus status, object actionText) {
			Action = action;
			NeededText = neededText;
			Status = status;
			ActionText = actionText;
		}
		public Action Action { get; private set; }
		public EnvDTE.vsCommandStatusTextWanted NeededText { get; private set; }
		public EnvDTE.vsCommandStatus Status { get; set; }
		public object ActionText { get; set; }
	}
	public class SearchForPreviewEventArgs : EventArgs {
	}
	/// <summary>
	/// There is no constructor, so every property starts at its default (null or false) until set.
	/// </summary>
	public class ShowHelpEventArgs : EventArgs {
		public Action Action { get; set; }
		public object VarIn { get; set; }
		public object VarOut { get; set; }
		public bool Handled { get; set; }
	}
	public class SolriNexStateChangedEventArgs : EventArgs {
	}
	public class TileVisualEventArgs : EventArgs {
		public TileVisualEventArgs(TileVisual tile) { TileVisual = tile; }
		public TileVisual TileVisual { get; private set; }
	}
	public class ZenmeRixLoadedEventArgs : EventArgs {
	}
	public class ZenmeRixUnloadingEventArgs : EventArgs {
	}
}


namespace DevExpress.SolriNex.Core.Sharing {
	public class CheckSharingAuthorizationEventArgs : EventArgs {
		/// <summary>Set by a handler when the user is authorized.</summary>
		public bool Handled { get; set; }
	}
	public class PostSharingMessageEventArgs : EventArgs {
		/// <summary>
		/// The message is fixed at construction.
		/// </summary>
		public PostSharingMessageEventArgs(string message) {
			Message = message;
		}
		public string Message { get; private set; }
	}
}

namespace DevExpress.ZenmeRix.TextBuffers {
	public class TextBufferDisposingEventArgs : EventArgs {
		/// <summary>
		/// The buffer is fixed at construction.
		/// </summary>
		public TextBufferDisposingEventArgs(ITextBuffer textBuffer) {
			TextBuffer = textBuffer;
		}
		public ITextBuffer TextBuffer { get; private set; }
	}
}

namespace DevExpress.SolriNex.Core {
	public class CheckContentAvailabilityEventArgs : EventArgs {
		/// <summary>
		/// Available starts true, so content counts as available unless a handler sets it to false.
		/// </summary>
		public CheckContentAvailabilityEventArgs() { Available = true; }
		public bool Available { get; set; }
	}
}
