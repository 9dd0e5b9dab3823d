/*
 * Enums for selector arrow shapes, button visual states, and the control button identifiers.
 */
namespace DevExpress.SolriNex.PlugInCore
{
	public enum SelectorArrowType { Direct, Bezier };
	public enum ButtonState { Normal, Hover, Down, Disabled };
	public enum ControlButton { Replace, PrevCall, NextCall, Suspend, Stop, ReplaceAll };
}
