// Stand-in for the engine's small utilities (argument guards, colour helpers, typed service lookup).
using System;
using System.Drawing;

namespace DevExpress.Utils {
	public static class Guard {
		public static void ArgumentNotNull(object value, string name) {
			if(value == null)
				throw new ArgumentNullException(name);
		}
		public static void ArgumentIsNotNullOrEmpty(string value, string name) {
			if(string.IsNullOrEmpty(value))
				throw new ArgumentException("The string is null or empty.", name);
		}
	}
	public static class DXColor {
		public static Color FromArgb(int argb) { return Color.FromArgb(argb); }
		public static int ToArgb(Color color) { return color.ToArgb(); }
	}
	public static class ServiceProviderExtensions {
		public static T GetService<T>(this IServiceProvider provider) where T : class {
			return provider == null ? null : (T)provider.GetService(typeof(T));
		}
	}
}
