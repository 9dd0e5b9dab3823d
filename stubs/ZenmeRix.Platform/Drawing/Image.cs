// Stand-in of the platform image: one picture held in the forms of the toolkits that have converted it.
using System;
using System.Collections.Generic;
using System.Reflection;

namespace DevExpress.ZenmeRix.Platform.Drawing {
	public class Image {
		List<object> _SpecificImages = new List<object>();
		public Image(object specificImage) {
			AddSpecificImage(specificImage);
		}
		/// <summary>
		/// Keeps one form per toolkit type: a form of the same type replaces the earlier one.
		/// </summary>
		public void AddSpecificImage(object image) {
			if(image == null) return;
			_SpecificImages.RemoveAll(delegate(object item) { return item.GetType() == image.GetType(); });
			_SpecificImages.Add(image);
		}
		public object GetSpecificImage<T>() {
			foreach(object image in _SpecificImages)
				if(image is T)
					return image;
			return null;
		}
		double GetDimension(string name) {
			foreach(object image in _SpecificImages) {
				PropertyInfo property = image.GetType().GetProperty(name, typeof(double)) ?? image.GetType().GetProperty(name, typeof(int));
				if(property != null)
					return Convert.ToDouble(property.GetValue(image, null));
			}
			return 0;
		}
		public double Width { get { return GetDimension("Width"); } }
		public double Height { get { return GetDimension("Height"); } }
		public T ConvertTo<T>() {
			return PlatformEngine.ConvertBack<T>(this);
		}
		public static Image ConvertFrom(object image) {
			return PlatformEngine.ConvertFromObject(image) as Image;
		}
	}
}
