/*
 * Delegate types for alert window events. Each one pairs a sender with its own event-args type, so
 * handlers for form loading, closing, width queries, general alert events, button clicks, button
 * pressed-state changes and alert clicks keep distinct signatures.
 */
namespace DevExpress.ZenmeRix.Controls.XtraBars.Alerter {
	public delegate void AlertFormClosingEventHandler(object sender, AlertFormClosingEventArgs e);	
	public delegate void AlertFormLoadEventHandler(object sender, AlertFormLoadEventArgs e);
	public delegate void GetDesiredFormWidthEventHandler(object sender, AlertFormWidthEventArgs e);
	public delegate void AlertFormEventHandler(object sender, AlertFormEventArgs e);
	public delegate void AlertButtonClickEventHandler(object sender, AlertButtonClickEventArgs e);
	public delegate void AlertButtonDownChangedEventHandler(object sender, AlertButtonDownChangedEventArgs e);
	public delegate void AlertClickEventHandler(object sender, AlertClickEventArgs e);
	public delegate void AlertEventHandler(object sender, AlertEventArgs e);	
}
