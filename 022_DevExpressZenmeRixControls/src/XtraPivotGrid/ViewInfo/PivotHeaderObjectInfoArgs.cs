/*
 * Holds extra drawing data for a pivot grid header on top of the base header arguments: a glyph
 * descriptor, two border colors, an indicator image and five position flags. Each value sits
 * behind a plain read-write property with no checks. Unset fields keep their defaults: null for
 * the glyph and image, Color.Empty for the colors, and false for the flags.
 */
using System.Drawing;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data;
using DevExpress.ZenmeRix.Controls.Utils.Drawing;
namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo {
	public class PivotHeaderObjectInfoArgs : HeaderObjectInfoArgs {
		GlyphElementInfoArgs glyphInfo;
		Color fieldValueTopBorderColor;
		Color fieldValueLeftRightBorderColor;
		Image indicatorImage;
		/// <summary>
		/// Nothing here keeps these flags consistent with each other. For example, IsLeftMostColumn
		/// and IsLeftMostVisibleColumn are set separately, so whoever fills this object must set
		/// each one.
		/// </summary>
		bool needsRowTreeBorder;
		bool isTopMostColumn;
		bool isLeftMostVisibleColumn;
		bool isAfterTopRowTree;
		bool isLeftMostColumn;
		#region Properties
		public GlyphElementInfoArgs GlyphInfo { get { return glyphInfo; } set { glyphInfo = value; } }
		public Color FieldValueTopBorderColor { get { return fieldValueTopBorderColor; } set { fieldValueTopBorderColor = value; } }
		public Color FieldValueLeftRightBorderColor { get { return fieldValueLeftRightBorderColor; } set { fieldValueLeftRightBorderColor = value; } }
		public Image IndicatorImage { get { return indicatorImage; } set { indicatorImage = value; } }
		public bool NeedsRowTreeBorder { get { return needsRowTreeBorder; } set { needsRowTreeBorder = value; } }
		public bool IsTopMostColumn { get { return isTopMostColumn; } set { isTopMostColumn = value; } }
		public bool IsLeftMostVisibleColumn { get { return isLeftMostVisibleColumn; } set { isLeftMostVisibleColumn = value; } }
		public bool IsAfterTopRowTree { get { return isAfterTopRowTree; } set { isAfterTopRowTree = value; } }
		public bool IsLeftMostColumn { get { return isLeftMostColumn; } set { isLeftMostColumn = value; } }
		#endregion
	}
}
