/*
 * Lays out and styles rows of a vertical grid. Category rows stretch their header across the
 * values area and only add vertical separator sides, while editor rows build one value cell per
 * visible record. Editor header and value cells grow their appearance arrays with disabled,
 * read-only and modified styles, checked in that order. Hit testing for category rows reports
 * either the header cell or its image.
 */
#region Using directives

using System;
using System.Drawing;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows;
using DevExpress.ZenmeRix.Controls.XtraEditors.Drawing;
using DevExpress.ZenmeRix.Controls.XtraEditors.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Drawing;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Editors;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Utils;
#endregion

namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.ViewInfo {
    public class CategoryRowViewInfo : BaseRowViewInfo {
        public CategoryRowViewInfo(BaseRow row) : base(row) { }
        /// <summary>
        /// The header is first enlarged by the values rectangle, and then the values rectangle
        /// shrinks to zero width at the header's new right edge. The order matters, because reading
        /// HeaderRect.Right before the enlargement would put the values area at the old edge. Both
        /// steps run before the base calculation, so it already sees the collapsed values area.
        /// </summary>
        protected override void CalcRowHeaderInfo(BaseViewInfo vi, BaseRow nextRow) {
            CategoryRowHeaderInfo headerInfo = this.HeaderInfo as CategoryRowHeaderInfo;
            headerInfo.EnlargeHeaderBounds(this.ValuesRect);
            this.ValuesRect.X = this.HeaderInfo.HeaderRect.Right;
            this.ValuesRect.Width = 0;
            base.CalcRowHeaderInfo(vi, nextRow);
        }

        protected override void CalcValuesInfo(BaseViewInfo vi, BaseRow nextRow) {
            // When separators are allowed, one vertical side is added per visible value, and each
            // is stretched upward by the horizontal line width. With 3 visible values, n=0 is
            // flagged first and n=2 last. Otherwise a single side spanning ValuesRect is added,
            // flagged as both first and last.
            if(vi.CanAddCategoryValuesSeparatorLines) {
                for(int n = 0; n < vi.VisibleValuesCount; n++) {
                    Rectangle r = vi.GetValueRect(n, this);
                    vi.AddVertValueSide(RectUtils.IncreaseFromTop(r, vi.RC.HorzLineWidth), n == 0, n == vi.VisibleValuesCount - 1, HeaderInfo.GetVertLineBrush(vi.RC), Row);
                }
                return;
            }
            vi.AddVertValueSide(RectUtils.IncreaseFromTop(ValuesRect, vi.RC.HorzLineWidth), true, true, HeaderInfo.GetVertLineBrush(vi.RC), Row);
        }
        /// <summary>
        /// Only the first caption is examined. A point outside HeaderRect returns ht untouched, and
        /// a point on the caption image overrides HeaderCell with HeaderCellImage.
        /// </summary>
        protected internal override VGridHitTest CalcHeaderHitTest(Point pt, VGridHitTest ht) {
            RowCaptionInfo caption;
            if(HeaderInfo.HeaderRect.Contains(pt)) {
                caption = (RowCaptionInfo)HeaderInfo.CaptionsInfo[0];
                ht.CaptionInfo = caption;
                ht.HitInfoType = HitInfoTypeEnum.HeaderCell;
                if(caption.ImageRect.Contains(pt)) {
                    ht.HitInfoType = HitInfoTypeEnum.HeaderCellImage;
                    return ht;
                }
            }
            return ht;
        }
        protected CategoryRow Row { get { return (CategoryRow)base.Row; } }
    }

    public class EditorRowHeaderInfo : BaseRowHeaderInfo {
        public EditorRowHeaderInfo(BaseRow row) : base(row) { }
        /// <summary>
        /// A disabled row's indent takes the same style as its header.
        /// </summary>
        protected override void CalcStyles(BaseViewInfo vi, bool allowFocus, BaseRowViewInfo rowViewInfo) {
            base.CalcStyles(vi, allowFocus, rowViewInfo);
            if(!this.Row.Enabled) {
                IndentStyle = this.Style;
            }
        }
        /// <summary>
        /// Each extra state style is inserted at index 1 after the array gains a head slot. The
        /// first entry from the base list therefore stays in front, and the state styles follow it.
        /// With both disabled and modified true, the order becomes base[0], Modified, Disabled,
        /// base[1], and so on.
        /// </summary>
        protected override DevExpress.ZenmeRix.Controls.Utils.AppearanceObject[] GetRowHeaderAppearanceList(BaseViewInfo vi, bool allowFocus, RowProperties properties, BaseRowViewInfo rowViewInfo) {
            DevExpress.ZenmeRix.Controls.Utils.AppearanceObject[] styles = base.GetRowHeaderAppearanceList(vi, allowFocus, properties, rowViewInfo);
            if(!this.Row.Enabled) {
                styles = DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Utils.MemoryUtils.IncreazeFromHead(styles, 1);
                styles[0] = styles[1];
                styles[1] = vi.PaintAppearance.DisabledRow;
            }
            if(properties != null && DrawReadOnly(properties, rowViewInfo)) {
                styles = DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Utils.MemoryUtils.IncreazeFromHead(styles, 1);
                styles[0] = styles[1];
                styles[1] = vi.PaintAppearance.ReadOnlyRow;
            }
            if(!this.Grid.IsCellDefaultValue(Row, -1)) {
                styles = DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Utils.MemoryUtils.IncreazeFromHead(styles, 1);
                styles[0] = styles[1];
                styles[1] = vi.PaintAppearance.ModifiedRow;
            }
            return styles;
        }
        protected EditorRow Row { get { return (EditorRow)base.Row; } }
    }
    public class EditorRowViewInfo : BaseRowViewInfo {
        public EditorRowViewInfo(BaseRow row) : base(row) { }
        /// <summary>
        /// Unlike the header list, each state style here goes straight to index 0. When disabled
        /// and modified both apply, ModifiedRecordValue ends up first, then DisabledRecordValue,
        /// then the base styles.
        /// </summary>
        protected internal override DevExpress.ZenmeRix.Controls.Utils.AppearanceObject[] GetRowValueAppearanceList(BaseViewInfo vi, RowValueInfo rv) {
            DevExpress.ZenmeRix.Controls.Utils.AppearanceObject[] styles = base.GetRowValueAppearanceList(vi, rv);
            if(!this.Row.Enabled) {
                styles = DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Utils.MemoryUtils.IncreazeFromHead(styles, 1);
                styles[0] = vi.PaintAppearance.DisabledRecordValue;
            }
            if(Row.Properties != null && DrawReadOnly(rv)) {
                styles = DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Utils.MemoryUtils.IncreazeFromHead(styles, 1);
                styles[0] = vi.PaintAppearance.ReadOnlyRecordValue;
            }
            if(!IsRowCellDefaultValue(rv)) {
                styles = DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Utils.MemoryUtils.IncreazeFromHead(styles, 1);
                styles[0] = vi.PaintAppearance.ModifiedRecordValue;
            }
            return styles;
        }
        /// <summary>
        /// ValuesInfo is rebuilt from scratch on every call. Slot n maps to its drawn record
        /// through GetDrawnRecordIndex, and cell lines get first/last flags plus nextRow.
        /// </summary>
        protected override void CalcValuesInfo(BaseViewInfo vi, BaseRow nextRow) {
            ValuesInfo.Clear();
            for(int n = 0; n < vi.VisibleValuesCount; n++) {
                Rectangle r = vi.GetValueRect(n, this);
                RowValueInfo rvi = CalcRowValueInfo(Row.Properties, r, vi, vi.GetDrawnRecordIndex(n));
                ValuesInfo.Add(rvi);
                AddRectValueLines(r, vi, n == 0, n == vi.VisibleValuesCount - 1, nextRow);
            }
        }
        protected EditorRow Row { get { return (EditorRow)base.Row; } }
    }
}
