// Missing own logic of the pivot grid: its data and options, fields, field items and appearances, the view infos that
// this part's printing and header classes derive from, header measuring, and the event argument classes its delegates name.
using System;
using System.Collections.Generic;
using System.Drawing;
using DevExpress.ZenmeRix.Controls.LookAndFeel;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Drawing;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo;
namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid {
	public enum PivotGroupInterval { Default, Date, DateDay, DateMonth, DateYear, DateTime, Alphabetical, Numeric }
	public class PivotGridField {
		/// <summary>
		/// Name is always derived from the field name, so fieldName "Price" gives Name
		/// "fieldPrice"; GetFieldByNameOrDataControllerColumnName relies on both forms.
		/// </summary>
		public PivotGridField(string fieldName, string caption) { FieldName = fieldName; Name = "field" + fieldName; Caption = caption; }
		public string Name { get; set; }
		public string FieldName { get; set; }
		public string Caption { get; set; }
		public string ValueFormat { get; set; }
		public PivotGroupInterval GroupInterval { get; set; }
		public readonly PivotFieldAppearances Appearance = new PivotFieldAppearances();
		/// <summary>
		/// Null gives an empty string. A non-empty ValueFormat wins next and is used as a composite
		/// format with the value as {0}. Otherwise a DateTime under the DateTime interval uses the
		/// "g" pattern (short date plus short time in the current culture), and anything else goes
		/// through Convert.ToString.
		/// </summary>
		public string GetDisplayText(object value) {
			if(value == null) return string.Empty;
			if(!string.IsNullOrEmpty(ValueFormat)) return string.Format(ValueFormat, value);
			return GroupInterval == PivotGroupInterval.DateTime && value is DateTime ? ((DateTime)value).ToString("g") : Convert.ToString(value);
		}
		/// <summary>
		/// Falls back to FieldName when Caption is null or empty.
		/// </summary>
		public override string ToString() { return string.IsNullOrEmpty(Caption) ? FieldName : Caption; }
	}
	/// <summary>
	/// Field value items return this same instance through PivotFieldItem.Appearance, so every item
	/// of one field shares its header appearance.
	/// </summary>
	public class PivotFieldAppearances {
		public readonly AppearanceObject Header = new AppearanceObject("Header");
	}
	public class PivotGridAppearancesBase {
		public readonly AppearanceObject FieldHeader = new AppearanceObject("FieldHeader");
	}
	public class PivotGridOptionsPrint {
		/// <summary>
		/// Both line settings start as the tri-state Default.
		/// </summary>
		public PivotGridOptionsPrint() { PrintVertLines = PrintHorzLines = DefaultBoolean.Default; }
		public DefaultBoolean PrintVertLines { get; set; }
		public DefaultBoolean PrintHorzLines { get; set; }
		public bool UsePrintAppearance { get; set; }
	}
	public class PivotGridOptionsView {
		/// <summary>
		/// Both grid lines are shown unless turned off; PivotCellsViewInfo reads these flags
		/// through its virtual properties.
		/// </summary>
		public PivotGridOptionsView() { ShowVertLines = ShowHorzLines = true; }
		public bool ShowVertLines { get; set; }
		public bool ShowHorzLines { get; set; }
	}
	public class ResFinder { }
	public interface IPrefilterOwnerBase { }
	public class EditValueChangedEventArgs : EventArgs { }
	public class CustomEditValueEventArgs : EventArgs { }
	public class PopupMenuShowingEventArgs : EventArgs { }
	public class PivotCellEventArgs : EventArgs { }
	public class PivotCellDisplayTextEventArgs : EventArgs { }
	public class PivotCustomAppearanceEventArgs : EventArgs { }
	public class PivotCustomChartDataSourceDataEventArgs : EventArgs { }
	public class PivotCustomChartDataSourceRowsEventArgs : EventArgs { }
	public class PivotCustomDrawEventArgs : EventArgs { }
	public class PivotCustomDrawCellEventArgs : EventArgs { }
	public class PivotCustomDrawFieldHeaderEventArgs : EventArgs { }
	public class PivotCustomDrawFieldValueEventArgs : EventArgs { }
	public class PivotCustomDrawHeaderAreaEventArgs : EventArgs { }
	public class PivotCustomFieldValueCellsEventArgs : EventArgs { }
	public class PivotCustomFilterPopupItemsEventArgs : EventArgs { }
	public class PivotCustomGroupIntervalEventArgs : EventArgs { }
	public class PivotFieldDisplayTextEventArgs : EventArgs { }
	public class PivotFieldEventArgs : EventArgs { }
	public class PivotFieldFilterChangingEventArgs : EventArgs { }
	public class PivotFieldImageIndexEventArgs : EventArgs { }
	public class PivotFieldPropertyChangedEventArgs : EventArgs { }
	public class PivotFieldTooltipShowingEventArgs : EventArgs { }
	public class PivotFieldValueCancelEventArgs : EventArgs { }
	public class PivotFieldValueEventArgs : EventArgs { }
	public class PivotGridCustomFieldSortEventArgs : EventArgs { }
	public class PivotGridCustomSummaryEventArgs : EventArgs { }
	public class PivotGridMenuEventArgs : EventArgs { }
	public class PivotGridMenuItemClickEventArgs : EventArgs { }
	public class PivotGroupEventArgs : EventArgs { }
	public class PivotOlapExceptionEventArgs : EventArgs { }
	public class PivotAreaChangingEventArgs : EventArgs { }
	public class CustomFieldDataEventArgs : EventArgs { }
	public class CustomizationFormShowingEventArgs : EventArgs { }
}
namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data {
	public interface IPivotGridEventsImplementorBase { }
	public class PivotGridData {
		/// <summary>
		/// Fields are matched by a linear search in list order, so with duplicates the first match
		/// is returned.
		/// </summary>
		readonly List<PivotGridField> fields = new List<PivotGridField>();
		public PivotGridData() {
			OptionsPrint = new PivotGridOptionsPrint();
			OptionsView = new PivotGridOptionsView();
		}
		public List<PivotGridField> Fields { get { return fields; } }
		public PivotGridOptionsPrint OptionsPrint { get; private set; }
		public PivotGridOptionsView OptionsView { get; private set; }
		/// <summary>
		/// Name is tried before FieldName. For a field built with "Price", looking up "fieldPrice"
		/// hits Name and "Price" falls through to FieldName. Null is returned when neither matches.
		/// </summary>
		public object GetFieldByNameOrDataControllerColumnName(string name) {
			PivotGridField byName = fields.Find(f => f.Name == name);
			return byName ?? fields.Find(f => f.FieldName == name);
		}
	}
	public class PivotGridViewInfoData : PivotGridData {
		public PivotGridViewInfoData() {
			ActiveLookAndFeel = new UserLookAndFeel(this);
			PaintAppearancePrint = new PivotGridAppearancesBase();
			PaintAppearance = new PivotGridAppearancesBase();
		}
		public UserLookAndFeel ActiveLookAndFeel { get; private set; }
		public PivotGridAppearancesBase PaintAppearance { get; private set; }
		public PivotGridAppearancesBase PaintAppearancePrint { get; private set; }
	}
	public class PivotFieldItemBase {
		public PivotFieldItemBase(PivotGridField field) { Field = field; }
		public PivotGridField Field { get; private set; }
	}
	public class PivotFieldItem : PivotFieldItemBase {
		public PivotFieldItem(PivotGridField field) : base(field) { }
		public PivotFieldAppearances Appearance { get { return Field.Appearance; } }
	}
	public class PivotFieldValueItem {
		public PivotFieldValueItem(PivotGridField field, object value) { Field = field; Value = value; }
		public PivotGridField Field { get; private set; }
		public object Value { get; private set; }
		/// <summary>
		/// Recomputed on every read from the owning field's current formatting settings.
		/// </summary>
		public string Text { get { return Field.GetDisplayText(Value); } }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo {
	public class PivotPrefilterPanelViewInfoBase {
		/// <summary>
		/// Counts calls to Invalidate, whether or not anyone handles Invalidated.
		/// </summary>
		public int InvalidateCount { get; private set; }
		public event EventHandler Invalidated;
		public void Invalidate() {
			// The counter is raised before the event, so handlers already see the count that
			// includes the current call.
			InvalidateCount++;
			if(Invalidated != null) Invalidated(this, EventArgs.Empty);
		}
	}
	public class PivotGridViewInfo {
		public PivotGridViewInfo(PivotGridViewInfoData data) { Data = data; }
		public PivotGridViewInfoData Data { get; private set; }
		/// <summary>
		/// The base view info always paints with PaintAppearance; only the print view info below
		/// can switch sets.
		/// </summary>
		public virtual PivotGridAppearancesBase PrintAndPaintAppearance { get { return Data.PaintAppearance; } }
	}
	public class PivotGridPrintViewInfo : PivotGridViewInfo {
		public PivotGridPrintViewInfo(PivotGridViewInfoData data) : base(data) { }
		/// <summary>
		/// PaintAppearancePrint is chosen only when OptionsPrint.UsePrintAppearance is true;
		/// otherwise printing uses the screen appearances.
		/// </summary>
		public override PivotGridAppearancesBase PrintAndPaintAppearance { get { return Data.OptionsPrint.UsePrintAppearance ? Data.PaintAppearancePrint : Data.PaintAppearance; } }
	}
	public class PivotCellViewInfo { }
	public class PivotCellsViewInfo {
		public PivotCellsViewInfo(PivotGridViewInfo viewInfo) { ViewInfo = viewInfo; }
		public PivotGridViewInfo ViewInfo { get; private set; }
		public PivotGridViewInfoData Data { get { return ViewInfo.Data; } }
		protected virtual bool DrawFocusedCellRect { get { return true; } }
		/// <summary>
		/// Public read of the protected virtual, so derived cell view infos can turn the focus
		/// rectangle off by overriding DrawFocusedCellRect.
		/// </summary>
		public bool ShowFocusedCellRect { get { return DrawFocusedCellRect; } }
		public virtual bool ShowVertLines { get { return Data.OptionsView.ShowVertLines; } }
		public virtual bool ShowHorzLines { get { return Data.OptionsView.ShowHorzLines; } }
	}
	public class PivotHeaderViewInfoBase { }
	public class PivotHeadersViewInfoBase { }
	public class PivotHeaderObjectPainter : HeaderObjectPainter { }
	public class PivotFieldsAreaCellViewInfoBase {
		public PivotFieldsAreaCellViewInfoBase(PivotGridViewInfo viewInfo, PivotFieldValueItem item) { ViewInfo = viewInfo; Item = item; }
		public PivotGridViewInfo ViewInfo { get; private set; }
		public PivotFieldValueItem Item { get; private set; }
		public PivotGridViewInfoData Data { get { return ViewInfo.Data; } }
	}
	// A field value cell: its header text measured in the appearance the view info gives, with text offsets on both sides.
	public class PivotFieldsAreaCellViewInfo : PivotFieldsAreaCellViewInfoBase {
		public PivotFieldsAreaCellViewInfo(PivotGridViewInfo viewInfo, PivotFieldValueItem item) : base(viewInfo, item) { }
		/// <summary>
		/// Builds the header arguments from the field's own header appearance and the FieldHeader
		/// appearance of the set that GetViewInfoAppearances returns. Under a print view info with
		/// UsePrintAppearance set, that set is the print one.
		/// </summary>
		protected HeaderObjectInfoArgs CreateHeaderInfoArgs(GraphicsCache graphicsCache) {
			HeaderObjectInfoArgs e = new HeaderObjectInfoArgs();
			e.Cache = graphicsCache;
			e.Caption = Item.Text;
			e.Appearance = new AppearanceObject(Item.Field.Appearance.Header, GetViewInfoAppearances().FieldHeader);
			return e;
		}
		protected int GetBestWidthCore(HeaderObjectInfoArgs e) {
			// SizeF.ToSize truncates, and the two side offsets are added afterwards. A caption
			// measured at 50.7 pixels gives 50 + 4 + 4 = 58.
			return e.Appearance.CalcTextSize(e.Graphics, e.Caption, 0).ToSize().Width + GetLeftHeaderTextOffset() + GetRightHeaderTextOffset();
		}
		/// <summary>
		/// Creates fresh header arguments on each call, so the width reflects the current caption
		/// and appearances.
		/// </summary>
		public virtual int GetBestWidth(GraphicsCache graphicsCache) { return GetBestWidthCore(CreateHeaderInfoArgs(graphicsCache)); }
		protected virtual int GetLeftHeaderTextOffset() { return 4; }
		protected virtual int GetRightHeaderTextOffset() { return 4; }
		/// <summary>
		/// Derived cells can override this to measure with a different appearance set than the view
		/// info's.
		/// </summary>
		protected virtual PivotGridAppearancesBase GetViewInfoAppearances() { return ViewInfo.PrintAndPaintAppearance; }
	}
	// Header sizes of the fields: the text height of the header appearance for the given line count, plus the offsets.
	public class FieldMeasures {
		public FieldMeasures(PivotGridViewInfoData data, PivotGridAppearancesBase appearances) { Data = data; Appearances = appearances; }
		public PivotGridViewInfoData Data { get; private set; }
		protected PivotGridAppearancesBase Appearances { get; private set; }
		/// <summary>
		/// Declared alongside the height offset but not used by any calculation in this class.
		/// </summary>
		public virtual int HeaderWidthOffset { get { return 4; } }
		public virtual int HeaderHeightOffset { get { return 4; } }
		/// <summary>
		/// Measures one line of the shared FieldHeader appearance with no offset, falling back to a
		/// new default appearance when no appearance set was given.
		/// </summary>
		public int DefaultFieldValueHeight { get { return CalculateHeaderHeightCore(false, 1, Appearances != null ? Appearances.FieldHeader : new AppearanceObject()); } }
		public int DefaultHeaderHeight { get { return CalculateDefaultHeaderHeight(); } }
		public int GetHeaderHeight(PivotFieldItemBase field) { return CalculateHeaderHeight(field); }
		/// <summary>
		/// Adds HeaderHeightOffset once to the one-line value height, so a 14-pixel line gives 18.
		/// </summary>
		protected virtual int CalculateDefaultHeaderHeight() { return DefaultFieldValueHeight + HeaderHeightOffset; }
		protected virtual int CalculateHeaderHeight(PivotFieldItemBase field) {
			// The item must be a PivotFieldItem, because the cast is needed to reach the field's
			// header appearance. Appearances must be non-null here, since unlike
			// DefaultFieldValueHeight there is no fallback.
			return CalculateHeaderHeightCore(true, 1, new AppearanceObject(((PivotFieldItem)field).Appearance.Header, Appearances.FieldHeader));
		}
		protected int CalculateHeaderHeightCore(bool addOffset, int lineCount, AppearanceObject appearance) {
			// The font height is rounded up once per line and then multiplied. A 13.2-pixel font
			// gives 14 per line, so two lines give 28 rather than ceiling(26.4) = 27. The optional
			// offset adds 4.
			int height = (int)Math.Ceiling(appearance.Font.GetHeight()) * lineCount;
			return addOffset ? height + HeaderHeightOffset : height;
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.Chart { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.Services { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo.Tree { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data.Implementation.Sql { class NamespacePlaceholder { } }
