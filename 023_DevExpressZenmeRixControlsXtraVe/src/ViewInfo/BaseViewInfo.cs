// Missing own logic of the vertical grid: the grid's view info (rows laid out as header and one value cell per shown
// record, line rectangles, appearances) that this part's row view infos fill in.
using System;
using System.Collections.Generic;
using System.Drawing;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Drawing;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows;
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Drawing {
	/// <summary>
	/// Lays out the visible rows for painting and hit testing. BaseViewInfo.Calc works out how many
	/// record values fit beside the header column. It then creates a row view info for each row
	/// from the grid's top visible row onward. Each row view info splits its rectangle into header
	/// and values and has its header info compute the caption, image rectangle and style; its
	/// subclass fills in the value cells. Value cells take their value from the grid and their
	/// style from the paint appearances, and grid lines are gathered in LinesInfo.
	/// </summary>
	public class VGridResourceCache {
		public VGridResourceCache() { HorzLineWidth = 1; VertLineWidth = 1; VertLineBrush = SystemBrushes.ControlDark; }
		public int HorzLineWidth { get; set; }
		public int VertLineWidth { get; set; }
		public Brush VertLineBrush { get; set; }
	}
	public class VGridAppearanceCollection {
		public VGridAppearanceCollection() {
			RowHeaderPanel = new AppearanceObject("RowHeaderPanel");
			Category = new AppearanceObject("Category");
			RecordValue = new AppearanceObject("RecordValue");
			FocusedRow = new AppearanceObject("FocusedRow");
			DisabledRow = new AppearanceObject("DisabledRow");
			ReadOnlyRow = new AppearanceObject("ReadOnlyRow");
			ModifiedRow = new AppearanceObject("ModifiedRow");
			DisabledRecordValue = new AppearanceObject("DisabledRecordValue");
			ReadOnlyRecordValue = new AppearanceObject("ReadOnlyRecordValue");
			ModifiedRecordValue = new AppearanceObject("ModifiedRecordValue");
		}
		public AppearanceObject RowHeaderPanel { get; private set; }
		public AppearanceObject Category { get; private set; }
		public AppearanceObject RecordValue { get; private set; }
		public AppearanceObject FocusedRow { get; private set; }
		public AppearanceObject DisabledRow { get; private set; }
		public AppearanceObject ReadOnlyRow { get; private set; }
		public AppearanceObject ModifiedRow { get; private set; }
		public AppearanceObject DisabledRecordValue { get; private set; }
		public AppearanceObject ReadOnlyRecordValue { get; private set; }
		public AppearanceObject ModifiedRecordValue { get; private set; }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.ViewInfo {
	public enum HitInfoTypeEnum { None, HeaderCell, HeaderCellImage, ValueCell }
	public class VGridHitTest {
		public HitInfoTypeEnum HitInfoType { get; set; }
		public RowCaptionInfo CaptionInfo { get; set; }
		public BaseRow Row { get; set; }
	}
	public class RowCaptionInfo {
		public RowCaptionInfo(string caption, Rectangle captionRect, Rectangle imageRect) { Caption = caption; CaptionRect = captionRect; ImageRect = imageRect; }
		public string Caption { get; private set; }
		public Rectangle CaptionRect { get; private set; }
		public Rectangle ImageRect { get; private set; }
	}
	public class RowValueInfo {
		public Rectangle Bounds { get; set; }
		public int RecordIndex { get; set; }
		public object Value { get; set; }
		public AppearanceObject Style { get; set; }
	}
	public class LineInfo {
		public LineInfo(Rectangle bounds, Brush brush) { Bounds = bounds; Brush = brush; }
		public Rectangle Bounds { get; private set; }
		public Brush Brush { get; private set; }
	}
	public class BaseViewInfo {
		readonly List<BaseRowViewInfo> rowsViewInfo = new List<BaseRowViewInfo>();
		readonly List<LineInfo> linesInfo = new List<LineInfo>();
		public BaseViewInfo(VGridControl grid) {
			Grid = grid;
			RC = new VGridResourceCache();
		}
		public VGridControl Grid { get; private set; }
		public VGridResourceCache RC { get; private set; }
		public VGridAppearanceCollection PaintAppearance { get { return Grid.PaintAppearance; } }
		public List<BaseRowViewInfo> RowsViewInfo { get { return rowsViewInfo; } }
		public List<LineInfo> LinesInfo { get { return linesInfo; } }
		public int VisibleValuesCount { get; private set; }
		public int TopRecordIndex { get; set; }
		/// <summary>
		/// True only when more than one record value is shown beside the header.
		/// </summary>
		public virtual bool CanAddCategoryValuesSeparatorLines { get { return VisibleValuesCount > 1; } }
		public void Calc(Rectangle bounds) {
			// Both lists are cleared first, so a repeated Calc replaces the layout rather than
			// adding to it.
			rowsViewInfo.Clear();
			linesInfo.Clear();
			// At least one value column is assumed even when the width is below the header, and a
			// zero RecordWidth divides as 1. Width 350, header 100 and record width 100 give 2;
			// with 5 records and TopRecordIndex 4 only 1 is shown, and a TopRecordIndex past the
			// last record gives 0.
			int fit = Math.Max(1, (bounds.Width - Grid.RowHeaderWidth) / Math.Max(1, Grid.RecordWidth));
			VisibleValuesCount = Math.Max(0, Math.Min(fit, Grid.RecordCount - TopRecordIndex));
			int top = bounds.Top;
			// Rows are laid out while their top is inside the bounds, so the last one may be cut
			// off: with height 18, a one-pixel line and a 60-high area, rows start at 0, 19, 38
			// and 57.
			for(int i = Grid.TopVisibleRowIndex; i < Grid.Rows.Count && top < bounds.Bottom; i++) {
				BaseRowViewInfo rowViewInfo = Grid.Rows[i].CreateViewInfo();
				BaseRow nextRow = i + 1 < Grid.Rows.Count ? Grid.Rows[i + 1] : null;
				rowViewInfo.Calc(this, new Rectangle(bounds.Left, top, bounds.Width, Grid.RowHeight), nextRow);
				rowsViewInfo.Add(rowViewInfo);
				top += Grid.RowHeight + RC.HorzLineWidth;
			}
		}
		public int GetDrawnRecordIndex(int index) { return TopRecordIndex + index; }
		public Rectangle GetValueRect(int index, BaseRowViewInfo rowViewInfo) {
			Rectangle values = rowViewInfo.ValuesRect;
			// Cells sit side by side, each one line narrower than RecordWidth: with header and
			// record width 100, cell 1 starts at X 200 and is 99 wide, so its right line at X 299
			// fills the gap.
			return new Rectangle(values.X + index * Grid.RecordWidth, values.Y, Grid.RecordWidth - RC.VertLineWidth, values.Height);
		}
		// The line on the right of a value cell; the first cell also gets one on its left.
		public void AddVertValueSide(Rectangle rect, bool first, bool last, Brush brush, BaseRow row) {
			// With bounds starting at 0, the first cell is at X 100 and its left line at X 99, the
			// last column of the header rectangle.
			if(first) linesInfo.Add(new LineInfo(new Rectangle(rect.Left - RC.VertLineWidth, rect.Top, RC.VertLineWidth, rect.Height), brush));
			linesInfo.Add(new LineInfo(new Rectangle(rect.Right, rect.Top, RC.VertLineWidth, rect.Height), brush));
		}
		/// <summary>
		/// The first row containing the point wins. A point on the gap between rows or below the
		/// last row gives a result with no row and HitInfoType None.
		/// </summary>
		public VGridHitTest CalcHitTest(Point pt) {
			VGridHitTest ht = new VGridHitTest();
			foreach(BaseRowViewInfo rowViewInfo in rowsViewInfo) {
				if(!rowViewInfo.RowRect.Contains(pt)) continue;
				ht.Row = rowViewInfo.Row;
				// ValueCell is set first and may be replaced by HeaderCell where the header
				// rectangle overlaps the values, as after EnlargeHeaderBounds.
				if(rowViewInfo.ValuesRect.Contains(pt)) ht.HitInfoType = HitInfoTypeEnum.ValueCell;
				return rowViewInfo.CalcHeaderHitTest(pt, ht);
			}
			return ht;
		}
	}
	public abstract class BaseRowViewInfo {
		public Rectangle ValuesRect;
		readonly List<RowValueInfo> valuesInfo = new List<RowValueInfo>();
		protected BaseRowViewInfo(BaseRow row) {
			Row = row;
			HeaderInfo = row.CreateHeaderInfo();
		}
		public BaseRow Row { get; private set; }
		public BaseRowHeaderInfo HeaderInfo { get; private set; }
		public Rectangle RowRect { get; private set; }
		public List<RowValueInfo> ValuesInfo { get { return valuesInfo; } }
		public void Calc(BaseViewInfo vi, Rectangle rowRect, BaseRow nextRow) {
			RowRect = rowRect;
			// The header takes RowHeaderWidth from the row's left edge and the values the rest.
			// Header info is calculated before CalcValuesInfo, which each row kind supplies.
			HeaderInfo.HeaderRect = new Rectangle(rowRect.X, rowRect.Y, vi.Grid.RowHeaderWidth, rowRect.Height);
			ValuesRect = new Rectangle(rowRect.X + vi.Grid.RowHeaderWidth, rowRect.Y, rowRect.Width - vi.Grid.RowHeaderWidth, rowRect.Height);
			CalcRowHeaderInfo(vi, nextRow);
			CalcValuesInfo(vi, nextRow);
		}
		protected virtual void CalcRowHeaderInfo(BaseViewInfo vi, BaseRow nextRow) {
			HeaderInfo.Calc(vi, this);
		}
		protected abstract void CalcValuesInfo(BaseViewInfo vi, BaseRow nextRow);
		protected internal virtual VGridHitTest CalcHeaderHitTest(Point pt, VGridHitTest ht) {
			if(HeaderInfo.HeaderRect.Contains(pt)) {
				// Reads the first caption, so it relies on HeaderInfo.Calc having run during Calc.
				ht.CaptionInfo = (RowCaptionInfo)HeaderInfo.CaptionsInfo[0];
				ht.HitInfoType = HitInfoTypeEnum.HeaderCell;
			}
			return ht;
		}
		protected RowValueInfo CalcRowValueInfo(RowProperties properties, Rectangle bounds, BaseViewInfo vi, int recordIndex) {
			RowValueInfo rv = new RowValueInfo { Bounds = bounds, RecordIndex = recordIndex };
			rv.Value = vi.Grid.GetCellValue(Row, recordIndex);
			rv.Style = new AppearanceObject();
			// Each value gets a fresh appearance combined from GetRowValueAppearanceList, which in
			// the base class holds only RecordValue.
			AppearanceHelper.Combine(rv.Style, GetRowValueAppearanceList(vi, rv));
			return rv;
		}
		protected internal virtual AppearanceObject[] GetRowValueAppearanceList(BaseViewInfo vi, RowValueInfo rv) {
			return new AppearanceObject[] { vi.PaintAppearance.RecordValue };
		}
		protected void AddRectValueLines(Rectangle r, BaseViewInfo vi, bool first, bool last, BaseRow nextRow) {
			// The header's line brush draws the cell's side lines and a line along its bottom
			// edge, HorzLineWidth high and as wide as the cell.
			vi.AddVertValueSide(r, first, last, HeaderInfo.GetVertLineBrush(vi.RC), Row);
			vi.LinesInfo.Add(new LineInfo(new Rectangle(r.Left, r.Bottom, r.Width, vi.RC.HorzLineWidth), HeaderInfo.GetVertLineBrush(vi.RC)));
		}
		protected bool DrawReadOnly(RowValueInfo rv) {
			return Row.Properties.ReadOnly || !Row.Properties.AllowEdit;
		}
		protected bool IsRowCellDefaultValue(RowValueInfo rv) {
			// A row not yet added to a grid has all its cells treated as default.
			return Row.Grid == null || Row.Grid.IsCellDefaultValue(Row, rv.RecordIndex);
		}
	}
	public abstract class BaseRowHeaderInfo {
		readonly List<object> captionsInfo = new List<object>();
		protected BaseRowHeaderInfo(BaseRow row) { Row = row; }
		public BaseRow Row { get; private set; }
		protected VGridControl Grid { get { return Row.Grid; } }
		public Rectangle HeaderRect { get; set; }
		public List<object> CaptionsInfo { get { return captionsInfo; } }
		public AppearanceObject Style { get; protected set; }
		public AppearanceObject IndentStyle { get; protected set; }
		public Brush GetVertLineBrush(VGridResourceCache rc) { return rc.VertLineBrush; }
		public void Calc(BaseViewInfo vi, BaseRowViewInfo rowViewInfo) {
			captionsInfo.Clear();
			// The image slot is 16 wide only when the row has an image index: a 100-wide header
			// gives a caption offset by 16 and 84 wide with an image, and the full 100 without.
			Rectangle image = new Rectangle(HeaderRect.X, HeaderRect.Y, Row.Properties.ImageIndex >= 0 ? 16 : 0, HeaderRect.Height);
			captionsInfo.Add(new RowCaptionInfo(Row.Properties.Caption, new Rectangle(image.Right, HeaderRect.Y, HeaderRect.Width - image.Width, HeaderRect.Height), image));
			CalcStyles(vi, Row.OptionsRow.AllowFocus, rowViewInfo);
		}
		protected virtual void CalcStyles(BaseViewInfo vi, bool allowFocus, BaseRowViewInfo rowViewInfo) {
			Style = new AppearanceObject();
			AppearanceHelper.Combine(Style, GetRowHeaderAppearanceList(vi, allowFocus, Row.Properties, rowViewInfo));
			IndentStyle = vi.PaintAppearance.Category;
		}
		protected virtual AppearanceObject[] GetRowHeaderAppearanceList(BaseViewInfo vi, bool allowFocus, RowProperties properties, BaseRowViewInfo rowViewInfo) {
			// The focused appearance comes first only when focus is allowed, the row belongs to a
			// grid and is that grid's FocusedRow.
			if(allowFocus && Grid != null && Grid.FocusedRow == Row) return new AppearanceObject[] { vi.PaintAppearance.FocusedRow, vi.PaintAppearance.RowHeaderPanel };
			return new AppearanceObject[] { vi.PaintAppearance.RowHeaderPanel };
		}
		protected bool DrawReadOnly(RowProperties properties, BaseRowViewInfo rowViewInfo) {
			return properties.ReadOnly || !properties.AllowEdit;
		}
	}
	public class CategoryRowHeaderInfo : BaseRowHeaderInfo {
		public CategoryRowHeaderInfo(BaseRow row) : base(row) { }
		// A category header spreads over the value cells too.
		public void EnlargeHeaderBounds(Rectangle valuesRect) {
			// After this, hit tests over the value area report HeaderCell.
			HeaderRect = Rectangle.Union(HeaderRect, valuesRect);
		}
		protected override AppearanceObject[] GetRowHeaderAppearanceList(BaseViewInfo vi, bool allowFocus, RowProperties properties, BaseRowViewInfo rowViewInfo) {
			// Category headers use the Category appearance alone, whether focused or not.
			return new AppearanceObject[] { vi.PaintAppearance.Category };
		}
	}
}
