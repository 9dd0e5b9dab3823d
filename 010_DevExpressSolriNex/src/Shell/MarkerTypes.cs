/*
 * Adapts the Visual Studio text-marker COM interfaces to a set of protected virtual hooks.
 * MarkerType implements each interface method by calling the matching hook, copying its result
 * into the out parameter or the first element of the array, and returning S_OK. The one exception
 * is GetColorData, which rejects unknown elements. Each subclass overrides only names, colors,
 * line style, priority and the required visual style. Package.GetTextMarkerType creates a new
 * subclass instance for each marker GUID that it recognises.
 */
using System;
using System.Drawing;
using SD = System.Drawing;
using SDD = System.Drawing.Design;
using CT = Microsoft.VisualStudio.TextManager.Interop;
using CTI = Microsoft.VisualStudio.TextManager.Interop;
using OLE = Microsoft.VisualStudio.OLE.Interop;
using DevExpress.SolriNex.TextMarkers;
using DevExpress.ZenmeRix.Win32;

namespace DevExpress.SolriNex.Shell {
	/// <summary>
	/// Base class for all marker types; subclasses must supply GetVisualStyle and may override any
	/// other hook to replace its default.
	/// </summary>
	abstract class MarkerType	: CT.IVsPackageDefinedTextMarkerType, CT.IVsMergeableUIItem, CT.IVsHiColorItem {
		#region CT.IVsPackageDefinedTextMarkerType Implementation
		/// <summary>
		/// Delegates to the virtual hook, which draws nothing by default because no subclass here
		/// overrides it.
		/// </summary>
		int CT.IVsPackageDefinedTextMarkerType.DrawGlyphWithColors(IntPtr hdc, OLE.RECT[] pRect, int iMarkerType, CT.IVsTextMarkerColorSet pMarkerColors, uint dwGlyphDrawFlags, int iLineHeight) {
			DrawGlyphWithColors(hdc,pRect,iMarkerType,pMarkerColors,dwGlyphDrawFlags,iLineHeight);
			return HResult.S_OK;
		}

		int CT.IVsPackageDefinedTextMarkerType.GetBehaviorFlags(out uint pdwFlags) {
			pdwFlags = GetBehaviorFlags();
			return HResult.S_OK;
		}

		int CT.IVsPackageDefinedTextMarkerType.GetDefaultColors(CT.COLORINDEX[] piForeground, CT.COLORINDEX[] piBackground) {
			// The caller's arrays may be null or empty; in that case nothing is written for that
			// slot, and only element 0 is ever filled.
			if( !IsNullOrEmpty( piForeground ) )
				piForeground[0] = GetForegroundColor();
			if( !IsNullOrEmpty( piBackground ) )
				piBackground[0] = GetBackgroundColor();
			return HResult.S_OK;
		}

		int CT.IVsPackageDefinedTextMarkerType.GetDefaultFontFlags(out uint pdwFontFlags) {
			pdwFontFlags = GetFontFlags();
			return HResult.S_OK;
		}

		int CT.IVsPackageDefinedTextMarkerType.GetDefaultLineStyle(CT.COLORINDEX[] piLineColor, CT.LINESTYLE[] piLineIndex) {
			if( !IsNullOrEmpty( piLineColor ) )
				piLineColor[0] = GetLineColor();
			if( !IsNullOrEmpty( piLineIndex ) )
				piLineIndex[0] = GetLineStyle();
			return HResult.S_OK;
		}

		int CT.IVsPackageDefinedTextMarkerType.GetPriorityIndex(out int piPriorityIndex) {
			piPriorityIndex = GetPriorityIndex();
			return HResult.S_OK;
		}

		int CT.IVsPackageDefinedTextMarkerType.GetVisualStyle(out uint pdwVisualFlags) {
			pdwVisualFlags = GetVisualStyle();
			return HResult.S_OK;
		}
		#endregion

		#region CT.IVsMergeableUIItem Implementation
		public int GetCanonicalName(out string pbstrNonLocalizeName) {
			pbstrNonLocalizeName = GetCanonoicalName();
			return HResult.S_OK;
		}

		public int GetDescription(out string pbstrDesc) {
			pbstrDesc = GetDescription();
			return HResult.S_OK;
		}

		public int GetDisplayName(out string pbstrDisplayName) {
			pbstrDisplayName = GetDisplayName();
			return HResult.S_OK;
		}

		public int GetMergingPriority(out int piMergingPriority) {
			piMergingPriority = GetMergingPriority();
			return HResult.S_OK;
		}
		#endregion
		
		#region CT.IVsHiColorItem Implementation
		/// <summary>
		/// cdElement selects which pair of colors is used: the high-color hook and the COLORINDEX
		/// hook for background, foreground or line.
		/// </summary>
		int CT.IVsHiColorItem.GetColorData(int cdElement, out uint pcrColor) {
			Color color;
			CT.COLORINDEX defaultColor;
			switch( cdElement ) {
				case (int)CTI.__tagVSCOLORDATA.CD_BACKGROUND: {
					color = GetHiBackgroundColor();
					defaultColor = GetBackgroundColor();
					break;
				} case (int)CTI.__tagVSCOLORDATA.CD_FOREGROUND: {
					color = GetHiForegroundColor();
					defaultColor = GetForegroundColor();
					break;
				} case (int)CTI.__tagVSCOLORDATA.CD_LINECOLOR: {
					color = GetHiLineColor();
					defaultColor = GetLineColor();
					break;
				} default: {
					// Any other element returns E_INVALIDARG with a zero color.
					pcrColor = 0;
					return HResult.E_INVALIDARG;
				}
			}
			// An empty high color falls back to the index: a default index of 5 gives 0x01000005.
			// A set color goes through ToWin32, so RGB(160,160,160) gives 0x00A0A0A0.
			pcrColor = color.IsEmpty ? unchecked( (uint)( 0x01000000 | (Int32) defaultColor ) ) : (uint)ColorTranslator.ToWin32( color );

			return HResult.S_OK;
		}
		#endregion
		
			
		#region Supporting Methods
		/// <summary>
		/// A null array and a zero-length array are treated the same, so neither is written to.
		/// </summary>
		static bool IsNullOrEmpty( Array array ) {
			return null == array || 0 == array.Length;
		}
		#endregion

		#region To Override
		protected virtual void DrawGlyphWithColors( IntPtr hdc, OLE.RECT[] pRect, int iMarkerType, CT.IVsTextMarkerColorSet pMarkerColors, uint dwGlyphDrawFlags, int iLineHeight ) { }
		/// <summary>
		/// Abstract, so every subclass must choose a style; the subclasses here return 0x18, except
		/// DeadCodeMarkerType, which returns 0x12.
		/// </summary>
		protected abstract uint GetVisualStyle();
		protected virtual uint GetBehaviorFlags() { return 0; }	// Do nothing
		/// <summary>
		/// Default priority index is 10000; DeadCodeMarkerType lowers it to 100.
		/// </summary>
		protected virtual int GetPriorityIndex() { return 10000; }
		protected virtual CT.COLORINDEX GetForegroundColor() {
			return CT.COLORINDEX.CI_USERTEXT_FG;
		}
		protected virtual CT.COLORINDEX GetBackgroundColor() {
			return CT.COLORINDEX.CI_USERTEXT_BK;
		}
		protected virtual uint GetFontFlags() { return 0; }	// Do nothing

		protected virtual CT.COLORINDEX GetLineColor() {
			return CT.COLORINDEX.CI_USERTEXT_FG;
		}
		protected virtual CT.LINESTYLE GetLineStyle() {
			return CT.LINESTYLE.LI_NONE;
		}
		/// <summary>
		/// Overrides must use this exact spelling, because the public GetCanonicalName calls this
		/// method.
		/// </summary>
		protected virtual string GetCanonoicalName() {
			return string.Empty;
		}
		protected virtual string GetDescription() {
			return string.Empty;
		}
		protected virtual string GetDisplayName() {
			return string.Empty;
		}
		/// <summary>
		/// No subclass here overrides this, so every marker reports a merging priority of 8192.
		/// </summary>
		protected virtual int GetMergingPriority() {
			return 8192;
		}
		
		/// <summary>
		/// Color.Empty means GetColorData reports the COLORINDEX fallback instead of an RGB value.
		/// </summary>
		protected virtual Color GetHiForegroundColor() {
			return Color.Empty;
		}
		protected virtual Color GetHiBackgroundColor() {
			return Color.Empty;
		}
		protected virtual Color GetHiLineColor() {
			return Color.Empty;
		}
		#endregion
	}

	/// <summary>
	/// Purple squiggle under the text; the high-color line comes from CRTextMarkerColors.
	/// </summary>
	class DuplicateCodeSmellMarkerType : MarkerType {
		protected override string GetCanonoicalName() {
			return "CR - Duplicate Code";
		}
		protected override string GetDisplayName() {
			return "CR - Duplicate Code";
		}
		protected override System.Drawing.Color GetHiLineColor() {
			return CRTextMarkerColors.DuplicateCodeIssueColor;
		}
		protected override CT.COLORINDEX GetLineColor() {
			return CT.COLORINDEX.CI_PURPLE;
		}
		protected override CT.LINESTYLE GetLineStyle() {
			return CT.LINESTYLE.LI_SQUIGGLY;
		}
		protected override uint GetVisualStyle() {
			return 0x18;
		}
	}
	/// <summary>
	/// Same blue squiggle as the warning marker; the two differ only in name and in the
	/// CRTextMarkerColors entry used.
	/// </summary>
	class OnTheFlyHintMarkerType : MarkerType {
		protected override string GetCanonoicalName() {
			return "CR - Hint";
		}
		protected override string GetDisplayName() {
			return "CR - Hint";
		}
		protected override System.Drawing.Color GetHiLineColor() {
			return CRTextMarkerColors.OnTheFlyHintIssueColor;
		}
		protected override CT.COLORINDEX GetLineColor() {
			return CT.COLORINDEX.CI_BLUE;
		}
		protected override CT.LINESTYLE GetLineStyle() {
			return CT.LINESTYLE.LI_SQUIGGLY;
		}
		protected override uint GetVisualStyle() {
			return 0x18;
		}
	}
	/// <summary>
	/// The only marker that changes text color instead of drawing a line: the line style stays
	/// LI_NONE, the text is light gray at RGB(160,160,160), and the priority is 100.
	/// </summary>
	class DeadCodeMarkerType : MarkerType {
		protected override string GetCanonoicalName() {
			return "Dead Code";
		}
		protected override string GetDisplayName() {
			return "Dead Code";
		}
		protected override CT.COLORINDEX GetForegroundColor() {
			return CT.COLORINDEX.CI_LIGHTGRAY;
		}
		protected override Color GetHiForegroundColor() {
			return Color.FromArgb( 160, 160, 160 ); // light gray
		}
		protected override int GetPriorityIndex() {
			return 100;
		}
		protected override uint GetVisualStyle() {
			return 0x12;
		}
	}
	/// <summary>
	/// The light, moderate and severe design-issue markers all use a dark green squiggle and differ
	/// only in name and in the CRTextMarkerColors entry.
	/// </summary>
	class LightCodeSmellMarkerType : MarkerType {
		protected override string GetCanonoicalName() {
			return "CR - Design Issue (light)";
		}
		protected override string GetDisplayName() {
			return "CR - Design Issue (light)";
		}
		protected override System.Drawing.Color GetHiLineColor() {
			return CRTextMarkerColors.LightCodeSmellIssueColor;
		}
		protected override CT.COLORINDEX GetLineColor() {
			return CT.COLORINDEX.CI_DARKGREEN;
		}
		protected override CT.LINESTYLE GetLineStyle() {
			return CT.LINESTYLE.LI_SQUIGGLY;
		}
		protected override uint GetVisualStyle() {
			return 0x18;
		}
	}
	class ModerateCodeSmellMarkerType : MarkerType {
		protected override string GetCanonoicalName() {
			return "CR - Design Issue (moderate)";
		}
		protected override string GetDisplayName() {
			return "CR - Design Issue (moderate)";
		}
		protected override System.Drawing.Color GetHiLineColor() {
			return CRTextMarkerColors.ModerateCodeSmellIssueColor;
		}
		protected override CT.COLORINDEX GetLineColor() {
			return CT.COLORINDEX.CI_DARKGREEN;
		}
		protected override CT.LINESTYLE GetLineStyle() {
			return CT.LINESTYLE.LI_SQUIGGLY;
		}
		protected override uint GetVisualStyle() {
			return 0x18;
		}
	}
	/// <summary>
	/// Red squiggle for errors, with the high color from
	/// CRTextMarkerColors.OnTheFlyErrorIssueColor.
	/// </summary>
	class OnTheFlyErrorMarkerType : MarkerType {
		protected override string GetCanonoicalName() {
			return "CR - Error";
		}
		protected override string GetDisplayName() {
			return "CR - Error";
		}
		protected override System.Drawing.Color GetHiLineColor() {
			return CRTextMarkerColors.OnTheFlyErrorIssueColor;
		}
		protected override CT.COLORINDEX GetLineColor() {
			return CT.COLORINDEX.CI_RED;
		}
		protected override CT.LINESTYLE GetLineStyle() {
			return CT.LINESTYLE.LI_SQUIGGLY;
		}
		protected override uint GetVisualStyle() {
			return 0x18;
		}
	}
	/// <summary>
	/// Blue squiggle, the same line color as the hint marker.
	/// </summary>
	class OnTheFlyWarningMarkerType	: MarkerType {
		protected override string GetCanonoicalName() {
			return "CR - Warning";
		}
		protected override string GetDisplayName() {
			return "CR - Warning";
		}
		protected override System.Drawing.Color GetHiLineColor() {
			return CRTextMarkerColors.OnTheFlyWarningIssueColor;
		}
		protected override CT.COLORINDEX GetLineColor() {
			return CT.COLORINDEX.CI_BLUE;
		}
		protected override CT.LINESTYLE GetLineStyle() {
			return CT.LINESTYLE.LI_SQUIGGLY;
		}
		protected override uint GetVisualStyle() {
			return 0x18;
		}
	}
	class SevereCodeSmellMarkerType : MarkerType {
		protected override string GetCanonoicalName() {
			return "CR - Design Issue (severe)";
		}
		protected override string GetDisplayName() {
			return "CR - Design Issue (severe)";
		}
		protected override System.Drawing.Color GetHiLineColor() {
			return CRTextMarkerColors.SevereCodeSmellIssueColor;
		}
		protected override CT.COLORINDEX GetLineColor() {
			return CT.COLORINDEX.CI_DARKGREEN;
		}
		protected override CT.LINESTYLE GetLineStyle() {
			return CT.LINESTYLE.LI_SQUIGGLY;
		}
		protected override uint GetVisualStyle() {
			return 0x18;
		}
	}
}
