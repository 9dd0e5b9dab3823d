using System.Windows;
using System.Windows.Media;

namespace DevExpress.SolriNex.WPFUserControls {
	/// <summary>
	/// A preset of the colour palette: the badge brush it shows and its main colour.
	/// </summary>
	public class ColorFrame : DependencyObject {
		public static readonly DependencyProperty BrushProperty = DependencyProperty.Register("Brush", typeof(Brush), typeof(ColorFrame), null);
		public static readonly DependencyProperty ColorProperty = DependencyProperty.Register("Color", typeof(Color), typeof(ColorFrame), null);
		public Brush Brush {
			get { return (Brush)GetValue(BrushProperty); }
			set { SetValue(BrushProperty, value); }
		}
		public Color Color {
			get { return (Color)GetValue(ColorProperty); }
			set { SetValue(ColorProperty, value); }
		}
	}
}
