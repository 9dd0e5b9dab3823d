/*
 * Declares the contracts the pivot grid view info layer depends on: an appearance owner used
 * during custom drawing, an owner of the data view info, and the control abstraction that view
 * info draws into. It also declares a drag-completion callback and the enum for the view info
 * state.
 */
using System.Drawing;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo;
using DevExpress.ZenmeRix.Controls.Utils.Controls;
using DevExpress.ZenmeRix.Controls.XtraEditors.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraEditors.Drawing;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data;
using System.Drawing.Text;
using System.Drawing.Drawing2D;
using DevExpress.ZenmeRix.Controls.Utils.Drawing;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository.EditorPainters;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
using System.Windows.Forms;

namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid {
	public interface IPivotCustomDrawAppearanceOwner {
		/// <summary>
		/// The appearance has a setter as well as a getter, so custom drawing code can replace the
		/// appearance object and not just change it.
		/// </summary>
		AppearanceObject Appearance { get; set; }
	}
	public interface IPivotGridViewInfoDataOwner {
		PivotGridViewInfoData DataViewInfo { get; }
	}
}

namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo {
	public delegate void DragCompletedCallback();
	public enum PivotGridViewInfoState { Normal, FieldResizing }
	/// <summary>
	/// Lets view info invalidate a region, force an update and invalidate or update scroll bars
	/// without depending on a concrete control type. ControlOwner exposes the underlying WinForms
	/// control when one is needed, and IsDesignMode reports whether the control runs in a designer.
	/// </summary>
	public interface IViewInfoControl {
		Rectangle ClientRectangle { get; }
		void Invalidate(Rectangle bounds);
		void Update();
		Control ControlOwner { get; }
		void InvalidateScrollBars();
		void UpdateScrollBars();
		bool IsDesignMode { get; }
	}
}
