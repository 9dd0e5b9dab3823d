/*
 * Holds one base color and lazily builds GDI+ brushes and derived emphasis brushes from it,
 * caching each until its inputs change. The opaque brush is made once, while the transparent brush
 * is disposed and rebuilt whenever a different opacity is requested. The decreased and increased
 * emphasis variants are CodeBrush instances themselves. They are recomputed only when the text
 * layer or the relevant fields of the shared CodeEmphasisSettings.Instance differ from the values
 * recorded at the last build. Dispose releases the two brushes this instance created.
 */
namespace DevExpress.SolriNex.UserControls {
	using System;
	using System.Drawing;

	public class CodeBrush : IDisposable {
		/// <summary>
		/// Opacity the cached transparent brush was built with; GetTransparentBrush compares
		/// against it on every call.
		/// </summary>
		int _LastBrushOpacity;
		
		Brush _TransparentBrush;
		Brush _OpaqueBrush;
		
		Color _Color;

		/// <summary>
		/// Snapshot of the highlight colors at the last increase build;
		/// EmphasisSettingsChangedSinceLastIncrease compares the live settings against these.
		/// </summary>
		Color _LastIncreaseBackColor = Color.Empty;
		Color _LastIncreaseTextColor = Color.Empty;

		/// <summary>
		/// Layer and style are recorded separately for each direction, so each variant tracks its
		/// own inputs.
		/// </summary>
		TextLayer _LastDecreaseTextLayer;
		TextLayer _LastIncreaseTextLayer;
		EmphasisStyle _LastDecreaseEmphasisStyle;
		EmphasisStyle _LastIncreaseEmphasisStyle;
		byte _LastDecreaseLowContrastBlendPercent;

		CodeBrush _DecreaseEmphasisBrush;
		CodeBrush _IncreaseEmphasisBrush;

		public CodeBrush(Color color) {
			_Color = color;
		}
		/// <summary>
		/// True when the layer, the style or the blend percent differs from what the cached
		/// decreased brush was built with. The increase check compares the two highlight colors
		/// instead of the blend percent.
		/// </summary>
		bool EmphasisSettingsChangedSinceLastDecrease(TextLayer textLayer) {
			return (_LastDecreaseTextLayer != textLayer) ||
				(_LastDecreaseEmphasisStyle != CodeEmphasisSettings.Instance.Style) ||
				(_LastDecreaseLowContrastBlendPercent != CodeEmphasisSettings.Instance.LowContrastBlendPercent);
		}
		bool EmphasisSettingsChangedSinceLastIncrease(TextLayer textLayer) {
			return (_LastIncreaseTextLayer != textLayer) ||
					(_LastIncreaseEmphasisStyle != CodeEmphasisSettings.Instance.Style) ||
					(_LastIncreaseBackColor != CodeEmphasisSettings.Instance.BackgroundHighlightColor) ||
					(_LastIncreaseTextColor != CodeEmphasisSettings.Instance.ForegroundHighlightColor);
		}
		public Brush GetOpaqueBrush() {
			if (_OpaqueBrush == null)
				_OpaqueBrush = new SolidBrush(_Color);
			return _OpaqueBrush;
		}
		public Brush GetTransparentBrush(int opacity) {
			// Example: two calls with 128 share one brush, and a following call with 64 disposes
			// it and builds a new one. Color.FromArgb throws for opacity outside 0 to 255.
			if (_TransparentBrush == null || _LastBrushOpacity != opacity) {
				DisposeBrush(ref _TransparentBrush);
				_LastBrushOpacity = opacity;
				Color transparentColor = Color.FromArgb(opacity, _Color);
				_TransparentBrush = new SolidBrush(transparentColor);
			}
			return _TransparentBrush;
		}
		public CodeBrush GetDecreasedEmphasisBrush(TextLayer textLayer) {
			if (_DecreaseEmphasisBrush == null || EmphasisSettingsChangedSinceLastDecrease(textLayer)) {
				_LastDecreaseTextLayer = textLayer;
				_LastDecreaseEmphasisStyle = CodeEmphasisSettings.Instance.Style;
				_LastDecreaseLowContrastBlendPercent = CodeEmphasisSettings.Instance.LowContrastBlendPercent;
				
				Color newDecreaseColor;
				// Only UseContrast alters the color; every other style yields a brush with the
				// same color as this one.
				if (CodeEmphasisSettings.Instance.Style == EmphasisStyle.UseContrast)
					newDecreaseColor = Contrast.Lower(_Color);
				else
					newDecreaseColor = _Color;

				_DecreaseEmphasisBrush = new CodeBrush(newDecreaseColor);
			}
			return _DecreaseEmphasisBrush;
		}
		public CodeBrush GetIncreasedEmphasisBrush(TextLayer textLayer) {
			if (_IncreaseEmphasisBrush == null || EmphasisSettingsChangedSinceLastIncrease(textLayer)) {
				_LastIncreaseTextLayer = textLayer;
				_LastIncreaseEmphasisStyle = CodeEmphasisSettings.Instance.Style;
				_LastIncreaseBackColor = CodeEmphasisSettings.Instance.BackgroundHighlightColor;
				_LastIncreaseTextColor = CodeEmphasisSettings.Instance.ForegroundHighlightColor;
				Color newIncreaseColor = _Color;
				if (CodeEmphasisSettings.Instance.Style == EmphasisStyle.Highlight) {
					// Under Highlight, the background layer takes the background highlight color
					// and every other layer takes the foreground one.
					if (textLayer == TextLayer.Background)
						newIncreaseColor = CodeEmphasisSettings.Instance.BackgroundHighlightColor;
					else
						newIncreaseColor = CodeEmphasisSettings.Instance.ForegroundHighlightColor;
					// An unset highlight color falls back to the base color instead of producing
					// an empty-color brush.
					if (newIncreaseColor == Color.Empty)
						newIncreaseColor = _Color;
				}
				_IncreaseEmphasisBrush = new CodeBrush(newIncreaseColor);
			}
			return _IncreaseEmphasisBrush;
		}

		/// <summary>
		/// Takes the field by ref so it is nulled, which lets GetOpaqueBrush and
		/// GetTransparentBrush rebuild after disposal.
		/// </summary>
		static void DisposeBrush(ref Brush brush) {
			if (brush == null)
				return;
			brush.Dispose();
			brush = null;
		}
		#region IDisposable
		public void Dispose() {
			DisposeBrush(ref _TransparentBrush);
			DisposeBrush(ref _OpaqueBrush);
		}
		#endregion
		public Color Color { 
			get { return _Color; }
			set { _Color = value; }
		}
	}
}
