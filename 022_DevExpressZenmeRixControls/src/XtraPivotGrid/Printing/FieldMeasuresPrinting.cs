/*
 * Measures field headers for printed pivot grids. Header offsets are zero, and the default header
 * height reuses the field value height. Each header's height comes from its own header appearance.
 */
namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.Printing {
	using DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo;
	using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data;
	using DevExpress.ZenmeRix.Controls.Utils;
	public class FieldMeasuresPrinting : FieldMeasures {
		public FieldMeasuresPrinting(PivotGridViewInfoData data, PivotGridAppearancesBase appearances)
			: base(data, appearances) {
		}
		/// <summary>
		/// Zero offsets leave no extra width or height around printed headers.
		/// </summary>
		public override int HeaderWidthOffset { get { return 0; } }
		public override int HeaderHeightOffset { get { return 0; } }
		protected override int CalculateDefaultHeaderHeight() {
			return DefaultFieldValueHeight;
		}
		protected override int CalculateHeaderHeight(PivotFieldItemBase field) {
			PivotFieldItem resultField = field as PivotFieldItem;
			// When shared appearances exist, the field's header appearance is combined with the
			// common field header appearance before measuring.
			AppearanceObject fieldAppearance = Appearances != null ? new AppearanceObject(resultField.Appearance.Header, Appearances.FieldHeader) : resultField.Appearance.Header;
			return CalculateHeaderHeightCore(false, 1, fieldAppearance);
		}
	}
}
