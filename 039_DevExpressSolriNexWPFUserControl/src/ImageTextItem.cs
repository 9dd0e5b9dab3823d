using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;

namespace DevExpress.SolriNex.WPFUserControls {
	/// <summary>
	/// An item shown as an image and a text: the base of achievements, categories and levels.
	/// </summary>
	public class ImageTextItem : Control {
		public static readonly DependencyProperty TextProperty = DependencyProperty.Register("Text", typeof(string), typeof(ImageTextItem), null);
		public static readonly DependencyProperty ImageProperty = DependencyProperty.Register("Image", typeof(ImageSource), typeof(ImageTextItem), null);
		static ImageTextItem() {
			DefaultStyleKeyProperty.OverrideMetadata(typeof(ImageTextItem), new FrameworkPropertyMetadata(typeof(ImageTextItem)));
		}
		public string Text {
			get { return (string)GetValue(TextProperty); }
			set { SetValue(TextProperty, value); }
		}
		public ImageSource Image {
			get { return (ImageSource)GetValue(ImageProperty); }
			set { SetValue(ImageProperty, value); }
		}
	}

	/// <summary>
	/// A level entry, converted to and from LevelInfo by ControlEx.
	/// </summary>
	public class LevelItem : ImageTextItem {
	}

	/// <summary>
	/// The strip of sharing icons an achievement's template shows while the tile is hovered.
	/// </summary>
	public class ShareIconsContainer : StackPanel {
		public ShareIconsContainer() {
			Orientation = Orientation.Horizontal;
		}
	}

	public class ItemEventArgs : System.EventArgs {
		object _Item;
		public ItemEventArgs(object item) {
			_Item = item;
		}
		public object Item {
			get { return _Item; }
		}
	}
}
