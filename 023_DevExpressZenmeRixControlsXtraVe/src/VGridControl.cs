// Missing own logic of the vertical grid: the grid and property-grid controls as far as this part's rows, view infos,
// scroll bars, states and Coded UI handler call them.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Utils.Controls;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.ViewInfo;
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid {
	/// <summary>
	/// Holds the vertical grid's rows, data source and scroll bars, and reads cell values for the
	/// row view infos. Rows run top to bottom and records left to right. A row's FieldName is
	/// looked up with TypeDescriptor on the record at an index: VGridControl takes that record from
	/// an IList data source, and PropertyGridControl from its one selected object. Changing
	/// DataSource, SelectedObject or the size calls LayoutChanged, which sets scroll-bar visibility
	/// and invalidates the control. The row, row property, option, scroll style and
	/// saved-rows-state types used by those callers are declared alongside, with two small array
	/// and rectangle helpers.
	/// </summary>
	public enum VGridControlTypesSupported { VGridControl = 1, PropertyGridControl = 2, CustomizationForm = 3, CustomizationFormRowsListBox = 4, PropertyGridDescriptionControl = 5 }
	public class VGridControl : Control {
		readonly List<BaseRow> rows = new List<BaseRow>();
		readonly ScrollInfo scrollInfo = new ScrollInfo();
		object dataSource;
		int topVisibleRowIndex;
		/// <summary>
		/// The scroll bars are child controls from the start, and LayoutChanged later decides
		/// whether they show.
		/// </summary>
		public VGridControl() {
			Controls.Add(scrollInfo.HScroll);
			Controls.Add(scrollInfo.VScroll);
			RowHeaderWidth = 100;
			RecordWidth = 100;
			RowHeight = 18;
		}
		readonly Drawing.VGridAppearanceCollection paintAppearance = new Drawing.VGridAppearanceCollection();
		public Drawing.VGridAppearanceCollection PaintAppearance { get { return paintAppearance; } }
		public List<BaseRow> Rows { get { return rows; } }
		public ScrollInfo ScrollInfo { get { return scrollInfo; } }
		public int RowHeaderWidth { get; set; }
		public int RecordWidth { get; set; }
		public int RowHeight { get; set; }
		public BaseRow FocusedRow { get; set; }
		public int TopVisibleRowIndex {
			get { return topVisibleRowIndex; }
			// Clamped to the row range: with 5 rows, 9 becomes 4 and -3 becomes 0; with no rows
			// Min gives -1 and Max turns it into 0.
			set { topVisibleRowIndex = Math.Max(0, Math.Min(value, rows.Count - 1)); }
		}
		public object DataSource { get { return dataSource; } set { dataSource = value; LayoutChanged(); } }
		/// <summary>
		/// A data source that is not an IList, including null, counts as zero records.
		/// </summary>
		public virtual int RecordCount { get { IList list = dataSource as IList; return list == null ? 0 : list.Count; } }
		/// <summary>
		/// Rows are appended without a duplicate check. Setting Grid links the row back for the
		/// default-value and focus checks in the view infos.
		/// </summary>
		public BaseRow AddRow(BaseRow row) {
			rows.Add(row);
			row.Grid = this;
			return row;
		}
		/// <summary>
		/// Null for an index outside the list or a source that is not an IList, so such cells read
		/// as empty.
		/// </summary>
		protected virtual object GetRecord(int recordIndex) {
			IList list = dataSource as IList;
			return list != null && recordIndex >= 0 && recordIndex < list.Count ? list[recordIndex] : null;
		}
		PropertyDescriptor GetProperty(BaseRow row, int recordIndex) {
			object record = GetRecord(recordIndex);
			// Null when there is no record or the row has no field name, as in a CategoryRow; an
			// unknown field name also yields null from the descriptor collection.
			return record == null || row.Properties.FieldName == null ? null : TypeDescriptor.GetProperties(record)[row.Properties.FieldName];
		}
		public object GetCellValue(BaseRow row, int recordIndex) {
			PropertyDescriptor property = GetProperty(row, recordIndex);
			return property == null ? null : property.GetValue(GetRecord(recordIndex));
		}
		// A cell holds its default value when its property has a DefaultValue that equals it, or nothing to serialize.
		public virtual bool IsCellDefaultValue(BaseRow row, int recordIndex) {
			// A negative index is read as record 0. A cell with no property, as in a category row
			// or an empty grid, counts as default.
			if(recordIndex < 0) recordIndex = 0;
			PropertyDescriptor property = GetProperty(row, recordIndex);
			if(property == null) return true;
			DefaultValueAttribute attribute = property.Attributes[typeof(DefaultValueAttribute)] as DefaultValueAttribute;
			object value = property.GetValue(GetRecord(recordIndex));
			if(attribute != null) return Equals(attribute.Value, value);
			return !property.ShouldSerializeValue(GetRecord(recordIndex));
		}
		/// <summary>
		/// Builds a new view info on every call, laid out over the whole client area with
		/// TopRecordIndex at 0.
		/// </summary>
		public BaseViewInfo CalcViewInfo() {
			BaseViewInfo viewInfo = new BaseViewInfo(this);
			viewInfo.Calc(ClientRectangle);
			return viewInfo;
		}
		public virtual void LayoutChanged() {
			// Row count times RowHeight against the client height: 10 rows of 18 need 180, so a
			// 150-high control shows the vertical bar. Likewise, header 100 plus 3 records of 100
			// is 400, which is over a 350 width.
			scrollInfo.VScrollVisible = rows.Count * RowHeight > ClientSize.Height;
			scrollInfo.HScrollVisible = RowHeaderWidth + RecordCount * RecordWidth > ClientSize.Width;
			scrollInfo.UpdateScrollerLocation(ClientRectangle);
			Invalidate();
		}
		protected override void OnResize(EventArgs e) {
			base.OnResize(e);
			LayoutChanged();
		}
		protected override void WndProc(ref Message m) {
			base.WndProc(ref m);
			// The Coded UI handler sees each message only after the base control has processed it.
			CodedUISupport.CodedUIMessagesHandler.ProcessCodedUIMessage(ref m, this);
		}
	}
	public class PropertyGridControl : VGridControl {
		object selectedObject;
		public object SelectedObject { get { return selectedObject; } set { selectedObject = value; LayoutChanged(); } }
		/// <summary>
		/// A property grid has one record, the selected object, or none when it is null; GetRecord
		/// answers only index 0.
		/// </summary>
		public override int RecordCount { get { return selectedObject == null ? 0 : 1; } }
		protected override object GetRecord(int recordIndex) { return recordIndex == 0 ? selectedObject : null; }
	}
	public class PropertyDescriptionControl : Control { }
	public interface IScrollStyleChangeListener {
		void OnScrollStyleChanged(VGridScrollStylesController styleController);
	}
	public class VGridScrollStylesController {
		readonly List<IScrollStyleChangeListener> listeners = new List<IScrollStyleChangeListener>();
		Color foreColor = SystemColors.ControlText, backColor = SystemColors.ScrollBar;
		public Color ForeColor { get { return foreColor; } set { foreColor = value; Changed(); } }
		public Color BackColor { get { return backColor; } set { backColor = value; Changed(); } }
		public void AddListener(IScrollStyleChangeListener listener) { listeners.Add(listener); }
		/// <summary>
		/// Each setter notifies every listener in the order added, even when the color is
		/// unchanged; a listener added twice is notified twice.
		/// </summary>
		void Changed() { foreach(IScrollStyleChangeListener listener in listeners) listener.OnScrollStyleChanged(this); }
	}
	// A saved position of the rows: restoring it scrolls the grid so that the state's top row comes first.
	public abstract class RowsStateBase {
		protected RowsStateBase(BaseRow row) { Row = row; }
		public BaseRow Row { get; private set; }
		public int TopVisibleRowIndex { get; set; }
		public void Save(PropertyGridControl grid) { TopVisibleRowIndex = grid.TopVisibleRowIndex; }
		/// <summary>
		/// Restore ignores the saved index and recomputes it from Row through
		/// GetTopVisibleRowIndex.
		/// </summary>
		public void Restore(PropertyGridControl grid) { grid.TopVisibleRowIndex = GetTopVisibleRowIndex(grid, Row); }
		/// <summary>
		/// A row not in the grid gives -1, which the TopVisibleRowIndex setter turns into 0.
		/// </summary>
		protected virtual int GetTopVisibleRowIndex(PropertyGridControl grid, BaseRow row) { return grid.Rows.IndexOf(row); }
	}
	public class BaseVGridOptions : BaseOptions {
		protected void BooleanChanged(string name, bool value) {
			// The old value is reported as the opposite of the new one, which holds only when this
			// is called on an actual change.
			OnChanged(new BaseOptionChangedEventArgs(name, !value, value));
		}
		public event BaseOptionChangedEventHandler Changed {
			add { ChangedCore += value; }
			remove { ChangedCore -= value; }
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows {
	public class VGridOptionsMenu : BaseVGridOptions { }
	public class RowProperties {
		/// <summary>
		/// New properties are editable, not read-only and imageless (-1), so DrawReadOnly is false
		/// and the header reserves no image space.
		/// </summary>
		public RowProperties(string fieldName, string caption) { FieldName = fieldName; Caption = caption; AllowEdit = true; ImageIndex = -1; }
		public string FieldName { get; set; }
		public string Caption { get; set; }
		public bool AllowEdit { get; set; }
		public bool ReadOnly { get; set; }
		public int ImageIndex { get; set; }
	}
	/// <summary>
	/// Each row kind supplies its own row view info and header info, created afresh on every
	/// BaseViewInfo.Calc.
	/// </summary>
	public abstract class BaseRow {
		readonly VGridOptionsRow optionsRow = new VGridOptionsRow();
		protected BaseRow(string fieldName, string caption) { Properties = new RowProperties(fieldName, caption); }
		public VGridControl Grid { get; internal set; }
		public RowProperties Properties { get; private set; }
		public VGridOptionsRow OptionsRow { get { return optionsRow; } }
		public virtual bool Enabled { get; set; }
		protected internal abstract BaseRowViewInfo CreateViewInfo();
		protected internal abstract BaseRowHeaderInfo CreateHeaderInfo();
	}
	public class CategoryRow : BaseRow {
		/// <summary>
		/// With no field name, a category row's cells read as null and count as default values.
		/// </summary>
		public CategoryRow(string caption) : base(null, caption) { Enabled = true; }
		protected internal override BaseRowViewInfo CreateViewInfo() { return new CategoryRowViewInfo(this); }
		protected internal override BaseRowHeaderInfo CreateHeaderInfo() { return new CategoryRowHeaderInfo(this); }
	}
	public class EditorRow : BaseRow {
		public EditorRow(string fieldName) : base(fieldName, fieldName) { Enabled = true; }
		protected internal override BaseRowViewInfo CreateViewInfo() { return new EditorRowViewInfo(this); }
		protected internal override BaseRowHeaderInfo CreateHeaderInfo() { return new EditorRowHeaderInfo(this); }
	}
	public class VGridCustomizationForm : Form {
		public class RowsListBox : ListBox { }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Blending {
	public delegate void CheckSerializeEventHandler(object sender, CheckSerializeEventArgs e);
}
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Utils {
	public static class MemoryUtils {
		// A copy of the array with count empty places in front.
		public static T[] IncreazeFromHead<T>(T[] array, int count) {
			// For [a, b] and count 2 the result is [default, default, a, b].
			T[] result = new T[array.Length + count];
			Array.Copy(array, 0, result, count, array.Length);
			return result;
		}
	}
	public static class RectUtils {
		public static Rectangle IncreaseFromTop(Rectangle rect, int height) {
			// Grows upward with the bottom fixed: Y 20 and height 10 grown by 5 become Y 15 and
			// height 15, bottom still 30.
			return new Rectangle(rect.X, rect.Y - height, rect.Width, rect.Height + height);
		}
	}
}
