/*
 * Draws an arrow between two source ranges as a view adornment; each property setter invalidates
 * the view, and each rebuild hands the current ranges and color to a new RangeArrowDocAdornment.
 */
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Adornments;
using DevExpress.ZenmeRix.Platform;
using DevExpress.ZenmeRix.Platform.Adornments;
using DevExpress.ZenmeRix.Platform.Drawing;

namespace DevExpress.SolriNex.Core
{
	public class RangeArrow : SimpleViewAdornment
	{
		private SourceRange _StartRange;
		private SourceRange _EndRange;
		private Color _Color;

		public RangeArrow(SourceRange startRange, SourceRange endRange)
		{
			_StartRange = startRange;
			_EndRange = endRange;
			_Color = Colors.Red;
		}
		/// <summary>
		/// Sets only FillColor; the ranges and Color stay unassigned until their properties are
		/// set.
		/// </summary>
		public RangeArrow()
		{
			FillColor = Color.FromArgb(186, 255, 19, 19);
		}
		
		protected override CodeViewAdornment CreateCodeViewAdornment(TextView textView)
		{
			RangeArrowDocAdornment Adornment = new RangeArrowDocAdornment(_StartRange, _EndRange, _Color);
			// The as cast yields null if the created adornment is not a CodeViewAdornment.
			return Adornment.CreateTextViewAdornment(textView) as CodeViewAdornment;
		}
		public Color Color
		{
			get { return _Color; }
			set
			{
				_Color = value;
				Invalidate();
			}
		}

		public SourceRange StartRange
		{
			get { return _StartRange; }
			set
			{
				_StartRange = value;
				Invalidate();
			}
		}
		
		public SourceRange EndRange
		{
			get { return _EndRange; }
			set
			{
				_EndRange = value;
				Invalidate();
			}
		}
	}
}
