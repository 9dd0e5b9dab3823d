// The core's event delegates that no file of the part declares.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core {
	/// <summary>
	/// The tile handlers here and the smart tag handlers below take a sender along with their args.
	/// Most other handlers in this file take the args alone.
	/// </summary>
	public delegate void TileVisualMouseEventHandler(object sender, TileVisualMouseEventArgs ea);
	public delegate void TileMouseEventHandler(object sender, TileMouseEventArgs ea);
	public delegate void TileEventHandler(object sender, TileEventArgs ea);
	public delegate void TileVisualEventHandler(object sender, TileVisualEventArgs ea);
	public delegate void TileSetCursorEventHandler(object sender, TileSetCursorEventArgs ea);
	/// <summary>
	/// There is no sender parameter, so anything the handler needs about the event's source has to
	/// come through the args.
	/// </summary>
	public delegate void QueryStatusEventHandler(QueryStatusEventArgs ea);
	public delegate void LanguageSupportedEventHandler(LanguageSupportedEventArgs ea);
	public delegate void ShowHelpEventHandler(ShowHelpEventArgs ea);
	public delegate void PositionMenuButtonEventHandler(PositionMenuButtonEventArgs ea);
	public delegate void NodeIterationEventHandler(NodeIterationEventArgs ea);
	public delegate void HintsAppearanceChangedEventHandler(HintsAppearanceChangedEventArgs ea);
	public delegate void GetSmartTagItemsEventHandler(object sender, GetSmartTagItemsEventArgs ea);
	public delegate void GetSmartTagItemColorsEventHandler(object sender, GetSmartTagItemColorsEventArgs ea);
}

namespace DevExpress.ZenmeRix.Achievements {
	public delegate void GetAchievementsEventHandler(CheckAchievementsEventArgs ea);
}

namespace DevExpress.SolriNex.Core.Testing {
	/// <summary>
	/// This callback takes no arguments and returns nothing, so it carries no event data.
	/// </summary>
	public delegate void ExecuteHandler();
}

namespace DevExpress.SolriNex.Core {
	public delegate void SolutionBuildStartingEventHandler(SolutionBuildStartingEventArgs ea);
	public delegate void SolutionBuildDoneEventHandler(SolutionBuildDoneEventArgs ea);
	public delegate void SolutionConfigurationChangedEventHandler(SolutionConfigurationChangedEventArgs ea);
	/// <summary>
	/// Both windows of a focus switch arrive in one call, and the one gaining focus comes first.
	/// </summary>
	public delegate void WindowActivatedHandler(EnvDTE.Window gotFocus, EnvDTE.Window lostFocus);
	/// <summary>
	/// The hint is a LineChangedHints flags value, so one call can report several kinds at once.
	/// For example, 12 is CaretMoved (4) combined with OneLine (8), so test it with a bitwise and
	/// rather than with equality.
	/// </summary>
	public delegate void TextEditorLineChangedHandler(EnvDTE.TextPoint startPoint, EnvDTE.TextPoint endPoint, LineChangedHints hint);
	public delegate void SelectionChangedEventHandler(SelectionChangedEventArgs ea);
	/// <summary>
	/// This handler is for events that carry no data of their own; it gets a plain EventArgs.
	/// </summary>
	public delegate void SimpleEventHandler(EventArgs ea);
	public delegate void LanguageOptionsChangedEventHandler(LanguageOptionsChangedEventArgs ea);
	public delegate void KeyPressedEventHandler(KeyPressedEventArgs ea);
	public delegate void EditorPaintEventHandler(EditorPaintEventArgs ea);
	public delegate void EditorScrolledEventHandler(EditorScrolledEventArgs ea);
	public delegate void TextViewHandler(TextViewEventArgs ea);
	public delegate void TextChangedEventHandler(TextChangedEventArgs ea);
	public delegate void HookWindowEventHandler(HookWindowEventArgs ea);
	public delegate void LinkedIdentifierEventHandler(LinkedIdentifierEventArgs ea);
	public delegate void PopupMemberMenuEventHandler(PopupMemberMenuEventArgs ea);
	public delegate void UndoRedoActionExecutingEventHandler(UndoRedoActionExecutingEventArgs ea);
	public delegate void UndoRedoActionExecutedEventHandler(UndoRedoActionExecutedEventArgs ea);
	public delegate void UndoRedoActionCancelledEventHandler(UndoRedoActionCancelledEventArgs ea);
	/// <summary>
	/// Size changes and zoom changes share EditorEventArgs, so one method with that signature can
	/// be attached to either event.
	/// </summary>
	public delegate void EditorSizeChangedEventHandler(EditorEventArgs ea);
	public delegate void EditorZoomLevelChangedEventHandler(EditorEventArgs ea);
	/// <summary>
	/// The handler gets the edit pane's raw window handle as an IntPtr, not a managed window
	/// object.
	/// </summary>
	public delegate void VsTextEditPaneEventHandler(IntPtr handle);

	/// <summary>The kinds of change a text editor line event reports (vsTextChanged values).</summary>
	[Flags]
	public enum LineChangedHints { None = 0, MultiLine = 1, Save = 2, CaretMoved = 4, OneLine = 8 }
}
