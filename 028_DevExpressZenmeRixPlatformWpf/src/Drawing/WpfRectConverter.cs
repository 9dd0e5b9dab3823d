/*
 * Converts between the WPF System.Windows.Rect and the platform Rect through WpfUtils; each method
 * casts its argument and throws if it is of the other type.
 */
using System;
using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.XtraCharts.Native;
namespace DevExpress.ZenmeRix.Platform.Wpf.Drawing {
	public class WpfRectConverter : IPropertyConverter {
		#region IPropertyConverter Members
		public object Convert(object src) {			
			return WpfUtils.FromWpfRect((System.Windows.Rect)src);
		}
		public object ConvertBack(object dst) {
			return WpfUtils.ToWpfRect((Rect)dst);
		}
		#endregion
	}
}
