/*
 * Extends the gesture client contract with a two-finger selection given by a start point and an
 * end point.
 */
using DevExpress.ZenmeRix.Controls.Utils.Gesture;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo;
using System.Drawing;

namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid {
	interface IPivotGestureClient : IGestureClient {
		void OnTwoFingerSelection(Point start, Point end);
	}
}
