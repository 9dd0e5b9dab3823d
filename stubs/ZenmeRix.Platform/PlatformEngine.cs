// Stand-in of the platform engine: the registry of back-end providers and converters that the drawing API goes through.
using System;
using System.Collections.Generic;
using System.Reflection;
using DevExpress.ZenmeRix.Platform.Drawing;

namespace DevExpress.ZenmeRix.Platform {
	public interface IPlatformEngineRegistration {
		void Register();
	}

	public static class PlatformEngine {
		static readonly List<IVisualObjectHostProvider> _HostProviders = new List<IVisualObjectHostProvider>();
		static readonly List<IDrawingSurfaceProvider> _SurfaceProviders = new List<IDrawingSurfaceProvider>();
		static readonly Dictionary<Type, IPropertyConverter> _Converters = new Dictionary<Type, IPropertyConverter>();
		static readonly List<KeyValuePair<Type, IPropertyConverter>> _DescendantConverters = new List<KeyValuePair<Type, IPropertyConverter>>();
		static readonly List<Assembly> _Platforms = new List<Assembly>();

		/// <summary>
		/// Runs each registration a back-end assembly holds (they may be internal), once per assembly.
		/// </summary>
		public static void Initialize(Assembly platformAssembly) {
			lock(_Platforms) {
				if(_Platforms.Contains(platformAssembly)) return;
				_Platforms.Add(platformAssembly);
			}
			foreach(Type type in platformAssembly.GetTypes()) {
				if(type.IsAbstract || !typeof(IPlatformEngineRegistration).IsAssignableFrom(type)) continue;
				((IPlatformEngineRegistration)Activator.CreateInstance(type, true)).Register();
			}
		}
		public static void RegisterVisualObjectHostProvider(IVisualObjectHostProvider provider) {
			_HostProviders.Add(provider);
		}
		public static void RegisterSurfaceProvider(IDrawingSurfaceProvider provider) {
			_SurfaceProviders.Add(provider);
		}
		public static void RegisterConverter<T>(IPropertyConverter converter) {
			RegisterConverter<T>(converter, false);
		}
		/// <summary>
		/// With forDescendants the converter also serves every type derived from T (Bitmap for Image).
		/// </summary>
		public static void RegisterConverter<T>(IPropertyConverter converter, bool forDescendants) {
			_Converters[typeof(T)] = converter;
			if(forDescendants)
				_DescendantConverters.Add(new KeyValuePair<Type, IPropertyConverter>(typeof(T), converter));
		}
		static IPropertyConverter FindConverter(Type type) {
			IPropertyConverter converter;
			if(_Converters.TryGetValue(type, out converter))
				return converter;
			foreach(KeyValuePair<Type, IPropertyConverter> pair in _DescendantConverters)
				if(pair.Key.IsAssignableFrom(type))
					return pair.Value;
			return null;
		}
		/// <summary>
		/// A toolkit value to its platform value; a type with no converter passes unchanged.
		/// </summary>
		public static object Convert<T>(T value) {
			IPropertyConverter converter = FindConverter(typeof(T));
			return converter != null ? converter.Convert(value) : value;
		}
		/// <summary>
		/// A platform value to the toolkit type T; a type with no converter passes unchanged.
		/// </summary>
		public static T ConvertBack<T>(object value) {
			IPropertyConverter converter = FindConverter(typeof(T));
			object result = converter != null ? converter.ConvertBack(value) : value;
			if(result == null) return default(T);
			return (T)result;
		}
		internal static object ConvertFromObject(object value) {
			if(value == null) return null;
			IPropertyConverter converter = FindConverter(value.GetType());
			if(converter == null)
				throw new InvalidOperationException("No platform converter is registered for " + value.GetType().FullName + ".");
			return converter.Convert(value);
		}
		public static IVisualObjectHost CreateVisualObjectHost<T>(T context) {
			foreach(IVisualObjectHostProvider provider in _HostProviders) {
				IVisualObjectHost host = provider.CreateVisualObjectHost<T>(context);
				if(host != null) return host;
			}
			return null;
		}
		public static IDrawingSurface CreateDrawingSurface<T>(T context) {
			foreach(IDrawingSurfaceProvider provider in _SurfaceProviders) {
				IDrawingSurface surface = provider.CreateDrawingSurface<T>(context);
				if(surface != null) return surface;
			}
			return null;
		}
	}
}
