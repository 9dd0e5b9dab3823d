// The event arguments of the core's events and plug-in extensions, as their raisers and handlers use them.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core {
	public class AchievementChangedEventArgs : EventArgs {
		public AchievementChangedEventArgs(DevExpress.ZenmeRix.Achievements.Achievement achievement) { Achievement = achievement; }
		public DevExpress.ZenmeRix.Achievements.Achievement Achievement { get; private set; }
	}
	public class AfterCommandExecuteEventArgs : EventArgs {
	}
	public class AfterParseEventArgs : EventArgs {
	}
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
	public class CalcIconSizeEventArgs : EventArgs {
	}
	public class CalcRowSizeEventArgs : EventArgs {
	}
	public class CaretMovedEventArgs : EventArgs {
	}
	public class CheckActionAvailabilityEventArgs : EventArgs {
	}
	public class CheckCodeIssuesEventArgs : EventArgs {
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
		public CommandExecutedEventArgs(string commandName, string guid, int id, object customIn, object customOut) { CommandName = commandName; Guid = guid; ID = id; CustomIn = customIn; CustomOut = customOut; }
		public string CommandName { get; private set; }
		public string Guid { get; private set; }
		public int ID { get; private set; }
		public object CustomIn { get; private set; }
		public object CustomOut { get; private set; }
	}
	public class CommandExecutingEventArgs : EventArgs {
		public CommandExecutingEventArgs(string commandName, string guid, int id, object customIn, object customOut, bool cancel) { CommandName = commandName; Guid = guid; ID = id; CustomIn = customIn; CustomOut = customOut; Cancel = cancel; }
		public string CommandName { get; private set; }
		public string Guid { get; private set; }
		public int ID { get; private set; }
		public object CustomIn { get; private set; }
		public object CustomOut { get; private set; }
		public bool Cancel { get; set; }
	}
	public class ContextSatisfiedEventArgs : EventArgs {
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
		public EnvDTE.dbgExceptionAction ExceptionAction { get; set; }
	}
	public class DecorateCodeIssueEventArgs : EventArgs {
	}
	public class DecorateEditorEventArgs : EventArgs {
	}
	public class DecorateLanguageElementEventArgs : EventArgs {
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
	}
	public class DrawIconEventArgs : EventArgs {
	}
	public class DrawRowEventArgs : EventArgs {
	}
	public class EditPointEventArgs : EventArgs {
	}
	public class EditorEventArgs : EventArgs {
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
	}
	public class EditorMouseEventArgs : EditorEventArgs {
	}
	public class EditorPaintEventArgs : EditorEventArgs {
	}
	public class EditorSetCursorEventArgs : EditorEventArgs {
	}
	public class ExecuteEventArgs : EventArgs {
	}
	public class GetStringEventArgs : EventArgs {
	}
	public class LanguageSupportedEventArgs : EventArgs {
	}
	public class LinkedIdentifierEventArgs : EventArgs {
	}
	public class MenuButtonClickEventArgs : EventArgs {
	}
	public class ProjectConfigurationChangedEventArgs : EventArgs {
	}
	public class ProjectItemsChangedEventArgs : EventArgs {
	}
	public class ProjectItemsRenamedEventArgs : EventArgs {
	}
	public class QueryStatusEventArgs : EventArgs {
	}
	public class SearchForPreviewEventArgs : EventArgs {
	}
	public class ShowHelpEventArgs : EventArgs {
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

namespace DevExpress.SolriNex.Core.Testing {
	public class AddTestMethodEventArgs : EventArgs {
	}
	public class IsProjectSupportedEventArgs : EventArgs {
	}
	public class IsTestFixtureEventArgs : EventArgs {
	}
	public class SolutionDataFormedEventArgs : EventArgs {
	}
}

namespace DevExpress.SolriNex.Core.Sharing {
	public class CheckSharingAuthorizationEventArgs : EventArgs {
	}
	public class PostSharingMessageEventArgs : EventArgs {
	}
}

namespace DevExpress.ZenmeRix.TextBuffers {
	public class TextBufferDisposingEventArgs : EventArgs {
	}
}

namespace DevExpress.SolriNex.Core {
	public class CheckContentAvailabilityEventArgs : EventArgs {
		public CheckContentAvailabilityEventArgs() { Available = true; }
		public bool Available { get; set; }
	}
}
