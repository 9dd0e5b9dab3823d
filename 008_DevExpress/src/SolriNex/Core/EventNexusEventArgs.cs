// The event arguments that the other half of EventNexus raises, and those its raisers' callers create.
using System;
using System.Collections.Generic;
using System.Drawing;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.TextBuffers;

namespace DevExpress.SolriNex.Core {
	public class SolutionBuildStartingEventArgs : EventArgs { }
	public class SolutionBuildDoneEventArgs : EventArgs { }
	public class SolutionConfigurationChangedEventArgs : EventArgs {
		public SolutionConfigurationChangedEventArgs(string name) { Name = name; }
		public string Name { get; private set; }
	}
	public class SelectionChangedEventArgs : EventArgs {
		public SelectionChangedEventArgs(TextView textView) { TextView = textView; }
		public TextView TextView { get; private set; }
	}
	public class TextViewEventArgs : EventArgs {
		public TextViewEventArgs(TextView textView) { TextView = textView; }
		public TextView TextView { get; private set; }
	}
	/// <summary>The range a change replaced, with its height in lines.</summary>
	public struct DeletedRange {
		public DeletedRange(SourceRange range) : this() { Range = range; }
		public SourceRange Range { get; private set; }
		public int Height { get { return Range.IsEmpty ? 0 : Range.LineCount; } }
	}
	public class TextChangedEventArgs : EventArgs {
		public TextChangedEventArgs(TextDocument textDocument, SourceRange range, string oldText, string newText) {
			TextDocument = textDocument;
			Range = range;
			Deletion = new DeletedRange(range);
			OldText = oldText;
			NewText = newText;
		}
		public TextDocument TextDocument { get; private set; }
		public SourceRange Range { get; private set; }
		public string OldText { get; private set; }
		public string NewText { get; private set; }
		public DeletedRange Deletion { get; private set; }
	}
	public class LanguageOptionsChangedEventArgs : EventArgs {
		public LanguageOptionsChangedEventArgs(string language) { Language = language; }
		public string Language { get; private set; }
	}
	public class KeyPressedEventArgs : EventArgs {
		public KeyPressedEventArgs(int keyCode, bool shiftPressed, bool ctrlPressed, bool altPressed) {
			KeyCode = keyCode;
			ShiftPressed = shiftPressed;
			CtrlPressed = ctrlPressed;
			AltPressed = altPressed;
		}
		public int KeyCode { get; private set; }
		public bool ShiftPressed { get; private set; }
		public bool CtrlPressed { get; private set; }
		public bool AltPressed { get; private set; }
		public bool Cancel { get; set; }
	}
	public class HookWindowEventArgs : EventArgs {
		public HookWindowEventArgs(IntPtr handle, string className) { Handle = handle; ClassName = className; }
		public IntPtr Handle { get; private set; }
		public string ClassName { get; private set; }
	}
	public class HintsAppearanceChangedEventArgs : EventArgs {
		public HintsAppearanceChangedEventArgs(object appearance, object destination) { Appearance = appearance; Destination = destination; }
		public object Appearance { get; private set; }
		public object Destination { get; private set; }
	}
	public class EditorScrolledEventArgs : EventArgs {
		public EditorScrolledEventArgs(TextView textView) { TextView = textView; }
		public TextView TextView { get; private set; }
	}
	public class PopupMemberMenuEventArgs : EventArgs {
		readonly MenuItemCollection _MenuItems = new MenuItemCollection();
		public void SetValues(LanguageElement element) {
			Element = element;
			_MenuItems.Clear();
		}
		public LanguageElement Element { get; private set; }
		/// <summary>The items plug-ins added for the member.</summary>
		public MenuItemCollection MemberItems { get { return _MenuItems; } }
		public void ClearValues() {
			Element = null;
			_MenuItems.Clear();
		}
	}
	public class UndoRedoActionExecutingEventArgs : EventArgs {
		public UndoRedoActionExecutingEventArgs(TextBufferUndoManager undoManager, IUndoRedoAction[] actions) { UndoManager = undoManager; Actions = actions; }
		public TextBufferUndoManager UndoManager { get; private set; }
		public IUndoRedoAction[] Actions { get; private set; }
		public bool Cancel { get; set; }
	}
	public class UndoRedoActionExecutedEventArgs : EventArgs {
		public UndoRedoActionExecutedEventArgs(TextBufferUndoManager undoManager, string description) { UndoManager = undoManager; Description = description; }
		public TextBufferUndoManager UndoManager { get; private set; }
		public string Description { get; private set; }
	}
	public class UndoRedoActionCancelledEventArgs : EventArgs {
		public UndoRedoActionCancelledEventArgs(TextBufferUndoManager undoManager, IUndoRedoAction[] actions) { UndoManager = undoManager; Actions = actions; }
		public TextBufferUndoManager UndoManager { get; private set; }
		public IUndoRedoAction[] Actions { get; private set; }
	}
	public class TileEventArgs : EventArgs {
		public TileEventArgs(Tile tile) { Tile = tile; }
		public Tile Tile { get; private set; }
	}
	public class TileMouseEventArgs : TileEventArgs {
		public TileMouseEventArgs(Tile tile, EditorMouseEventArgs mouseArgs) : base(tile) { MouseArgs = mouseArgs; }
		public EditorMouseEventArgs MouseArgs { get; private set; }
	}
	public class TileSetCursorEventArgs : TileEventArgs {
		public TileSetCursorEventArgs(Tile tile, EditorSetCursorEventArgs cursorArgs) : base(tile) { CursorArgs = cursorArgs; }
		public EditorSetCursorEventArgs CursorArgs { get; private set; }
	}
	public class TileVisualMouseEventArgs : TileVisualEventArgs {
		public TileVisualMouseEventArgs(TileVisual tile, EditorMouseEventArgs mouseArgs) : base(tile) { MouseArgs = mouseArgs; }
		public EditorMouseEventArgs MouseArgs { get; private set; }
	}
	public class PositionMenuButtonEventArgs : EventArgs {
		public PositionMenuButtonEventArgs(DevExpress.SolriNex.Menus.IMenuContainer container, DevExpress.SolriNex.Menus.IMenuButton button) { Container = container; Button = button; }
		public DevExpress.SolriNex.Menus.IMenuContainer Container { get; private set; }
		public DevExpress.SolriNex.Menus.IMenuButton Button { get; private set; }
	}
	public class GetSmartTagItemsEventArgs : EventArgs {
		public GetSmartTagItemsEventArgs(bool breakOnFirstAvailable) { BreakOnFirstAvailable = breakOnFirstAvailable; Items = new ISmartTagItem[0]; }
		public bool BreakOnFirstAvailable { get; private set; }
		public ISmartTagItem[] Items { get; set; }
	}
	public class GetSmartTagItemColorsEventArgs : EventArgs {
		public SmartTagPopupMenuColors PopupMenuColors { get; set; }
	}
}

namespace DevExpress.ZenmeRix.Achievements {
	public class CheckAchievementsEventArgs : EventArgs {
		readonly List<Achievement> _Achievements = new List<Achievement>();
		public List<Achievement> Achievements { get { return _Achievements; } }
	}
}
