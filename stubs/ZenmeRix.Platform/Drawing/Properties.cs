// Stand-in of the platform's bindable properties: a value that pushes each change to the providers the back-ends register.
using System.Collections.Generic;

namespace DevExpress.ZenmeRix.Platform.Drawing {
	public interface IPropertyValueProvider {
		object GetValue();
		void SetValue(object value);
		void SetInitialValue(object value);
		object Object { get; }
	}

	public abstract class Property {
		object _Value;
		List<IPropertyValueProvider> _Providers;
		protected Property(object value) {
			_Value = value;
		}
		protected object GetValueCore() {
			return _Value;
		}
		protected void SetValueCore(object value) {
			_Value = value;
			OnValueChanged(value);
		}
		protected virtual void OnValueChanged(object value) {
			if(_Providers == null) return;
			foreach(IPropertyValueProvider provider in _Providers.ToArray())
				provider.SetValue(value);
		}
		protected static void Register(ref List<IPropertyValueProvider> providers, IPropertyValueProvider provider, object initialValue) {
			if(provider == null) return;
			provider.SetInitialValue(initialValue);
			if(providers == null)
				providers = new List<IPropertyValueProvider>();
			providers.Add(provider);
		}
		/// <summary>
		/// The provider gets the current value at once and every later one.
		/// </summary>
		public void RegisterValueProvider(IPropertyValueProvider provider) {
			Register(ref _Providers, provider, _Value);
		}
	}

	public class DoubleProperty : Property {
		public DoubleProperty(double value) : base(value) {
		}
		public double Value {
			get { return (double)GetValueCore(); }
			set { SetValueCore(value); }
		}
		public static implicit operator DoubleProperty(double value) {
			return new DoubleProperty(value);
		}
	}

	public class ColorProperty : Property {
		public ColorProperty(Color value) : base(value) {
		}
		public Color Value {
			get { return (Color)GetValueCore(); }
			set { SetValueCore(value); }
		}
		public static implicit operator ColorProperty(Color value) {
			return new ColorProperty(value);
		}
	}

	public class PointProperty : Property {
		public PointProperty(Point value) : base(value) {
		}
		public Point Value {
			get { return (Point)GetValueCore(); }
			set { SetValueCore(value); }
		}
		public double X { get { return Value.X; } }
		public double Y { get { return Value.Y; } }
	}

	/// <summary>
	/// A point whose X and Y can also be bound apart, each to its own provider.
	/// </summary>
	public class ConvertablePointProperty : PointProperty {
		List<IPropertyValueProvider> _XProviders;
		List<IPropertyValueProvider> _YProviders;
		public ConvertablePointProperty(Point value) : base(value) {
		}
		public void RegisterXValueProvider(IPropertyValueProvider provider) {
			Register(ref _XProviders, provider, X);
		}
		public void RegisterYValueProvider(IPropertyValueProvider provider) {
			Register(ref _YProviders, provider, Y);
		}
		protected override void OnValueChanged(object value) {
			base.OnValueChanged(value);
			Point point = (Point)value;
			if(_XProviders != null)
				foreach(IPropertyValueProvider provider in _XProviders.ToArray())
					provider.SetValue(point.X);
			if(_YProviders != null)
				foreach(IPropertyValueProvider provider in _YProviders.ToArray())
					provider.SetValue(point.Y);
		}
	}
}
