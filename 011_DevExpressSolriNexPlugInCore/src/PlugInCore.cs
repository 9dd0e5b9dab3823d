/*
 * Shared option enums and event-handler delegates for the plug-in core. The enums select where
 * something is located, selector position, iteration mode, movement direction, where code is
 * inserted, picker position, and text-change actions and panel states. Each delegate takes the
 * sender and one data argument; most pass an args object, but LocationChangedEventHandler passes
 * the new TargetPickerLocation directly. FillTriangleDirection is the only internal type here.
 */
using DevExpress.SolriNex.Core;

namespace DevExpress.SolriNex.PlugInCore
{
   public enum LocationMode { Define, BeforeActiveElement, AfterActiveElement };
   public enum SelectorPosition { None, Left, Middle, Right };
   public enum IterationMode { Default, ByRequest };
   public enum MoveDirection { None, Forward, Back };
   public enum InsertCode { BeforeTarget, AfterTarget, UsePicker };
   public enum PickerPosition { None, Before, After };
   public enum TextChangeAction { Commit, FocusNext, FocusPrevious }
   public enum TextChangePanelState { Normal, Error, ErrorWithIcon }
   public delegate void TextChangeSelectorMovedEventHandler(object sender, TextChangeArgs ea);
   public delegate void LocationChangedEventHandler(object sender, TargetPickerLocation newLocation);
   public delegate void StuckHintHidingEventHandler(object sender, HideHintArgs ea);
   public delegate void TargetSelectedEventHandler(object sender, TargetSelectedEventArgs ea);
   public delegate void SelectorMovedEventHandler(object sender, SelectorMovedEventArgs ea);
   public delegate void IterateElementEventHandler(object sender, IterateElementEventArgs ea);
   internal enum FillTriangleDirection { LeftCorner, RightCorner };
}
