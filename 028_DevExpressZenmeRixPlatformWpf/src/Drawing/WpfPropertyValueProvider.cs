/*
 * Links a platform Property to one dependency property on one WPF object. Reads cast the WPF value
 * to TWpfType and pass it through PlatformEngine.Convert. Writes pass the value through
 * PlatformEngine.ConvertBack before SetValue. Register wraps the object and dependency property in
 * a new provider and attaches it to the property; for a null property it does nothing.
 */
using System;
using System.Windows;
using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.XtraCharts.Native;
namespace DevExpress.ZenmeRix.Platform.Wpf.Drawing {
	internal class WpfPropertyValueProvider<TWpfType> : IPropertyValueProvider {
		public static WpfPropertyValueProvider<TWpfType> Create(DependencyObject obj, DependencyProperty property) {
			return new WpfPropertyValueProvider<TWpfType>(obj, property);
		}
		public static void Register(Property property, DependencyObject obj, DependencyProperty wpfProperty) {
			if(property == null) return;
			WpfPropertyValueProvider<TWpfType> provider = new WpfPropertyValueProvider<TWpfType>(obj, wpfProperty);
			property.RegisterValueProvider(provider);
		}
		DependencyProperty _DependencyProperty;
		DependencyObject _Object;
		public WpfPropertyValueProvider(DependencyObject obj, DependencyProperty property) {
			_Object = obj;
			_DependencyProperty = property;
		}
		public object GetValue() {
			// Without an object or a dependency property, reads give null and writes are ignored.
			if(_Object == null || _DependencyProperty == null) return null;			
			// The cast throws if the stored value is not a TWpfType.
			TWpfType value = (TWpfType)_Object.GetValue(_DependencyProperty);
			return PlatformEngine.Convert<TWpfType>(value);
		}
		public void SetValue(object value) {
			if(_Object == null || _DependencyProperty == null) return;
			TWpfType wpfvalue = PlatformEngine.ConvertBack<TWpfType>(value);
			_Object.SetValue(_DependencyProperty, wpfvalue);
		}
		/// <summary>
		/// Initial values take the ordinary SetValue path.
		/// </summary>
		public void SetInitialValue(object value) {
			SetValue(value);
		}		
		public object Object {
			get { return _Object; }
		}
	}
}
