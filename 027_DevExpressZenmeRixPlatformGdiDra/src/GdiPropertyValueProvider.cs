/*
 * Holds one property value on behalf of a GdiDrawingVisual. SetInitialValue stores the value
 * silently, while SetValue also invalidates the visual so the change is repainted.
 */
using System;

using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions;

namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing { 
	class GdiPropertyValueProvider : IPropertyValueProvider{
		GdiDrawingVisual _VisualObject;
		object _Value;
		public GdiPropertyValueProvider(GdiDrawingVisual visualObject) {
			_VisualObject = visualObject;
		}
		public object GetValue() {
			return _Value;
		}
		public void SetInitialValue(object value) {
			_Value = value;
		}
		public void SetValue(object value) {
			_Value = value;
			if(_VisualObject != null)
				_VisualObject.Invalidate();
		}
		public object Object {
			get { return _VisualObject; }
		}
	}
}
