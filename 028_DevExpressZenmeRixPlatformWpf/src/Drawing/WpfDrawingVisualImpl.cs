using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using DevExpress.ZenmeRix.Platform.Drawing;
namespace DevExpress.ZenmeRix.Platform.Wpf.Drawing {
	/// <summary>
	/// The element a hosted visual object becomes: the drawing visuals its surface recorded, under
	/// the bound elements (lines, text, shapes) the surface added, which it lays out as a Canvas.
	/// </summary>
	class WpfDrawingVisualImpl : Canvas {
		IVisualObject _VisualObject;
		List<DrawingVisual> _DrawingVisuals = new List<DrawingVisual>();
		public WpfDrawingVisualImpl(IVisualObject visualObject) {
			_VisualObject = visualObject;
		}
		public void AddDrawingVisual(DrawingVisual visual) {
			_DrawingVisuals.Add(visual);
			AddVisualChild(visual);
		}
		public void AddChild(UIElement element) {
			Children.Add(element);
		}
		public IVisualObject VisualObject {
			get { return _VisualObject; }
		}
		protected override int VisualChildrenCount {
			get { return _DrawingVisuals.Count + base.VisualChildrenCount; }
		}
		/// <summary>
		/// The drawing visuals come first, so the child elements are painted over them.
		/// </summary>
		protected override Visual GetVisualChild(int index) {
			if(index < _DrawingVisuals.Count)
				return _DrawingVisuals[index];
			return base.GetVisualChild(index - _DrawingVisuals.Count);
		}
	}
}
