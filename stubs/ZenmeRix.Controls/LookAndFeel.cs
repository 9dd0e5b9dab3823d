// Stand-in of the framework's look and feel (DevExpress.ZenmeRix.Controls.LookAndFeel): a style name inherited from a parent, no skin painting.
using System;
namespace DevExpress.ZenmeRix.Controls.LookAndFeel {
	public enum LookAndFeelStyle { Flat, UltraFlat, Style3D, Office2003, WindowsXP, Skin }
	public enum ActiveLookAndFeelStyle { Flat, UltraFlat, Style3D, Office2003, WindowsXP, Skin }
	public interface ISupportLookAndFeel {
		bool IgnoreChildren { get; }
		UserLookAndFeel LookAndFeel { get; }
	}
	public class UserLookAndFeel : IDisposable {
		static readonly UserLookAndFeel defaultLookAndFeel = new UserLookAndFeel(null);
		UserLookAndFeel parentLookAndFeel;
		LookAndFeelStyle style = LookAndFeelStyle.Skin;
		string skinName = "DevExpress Style";
		bool useDefaultLookAndFeel = true;
		public UserLookAndFeel(object owner) { Owner = owner; }
		public static UserLookAndFeel Default { get { return defaultLookAndFeel; } }
		public event EventHandler StyleChanged;
		public object Owner { get; private set; }
		public UserLookAndFeel ParentLookAndFeel {
			get { return parentLookAndFeel; }
			set {
				if(parentLookAndFeel == value) return;
				if(parentLookAndFeel != null) parentLookAndFeel.StyleChanged -= OnParentStyleChanged;
				parentLookAndFeel = value;
				if(parentLookAndFeel != null) parentLookAndFeel.StyleChanged += OnParentStyleChanged;
				OnStyleChanged();
			}
		}
		public bool UseDefaultLookAndFeel { get { return useDefaultLookAndFeel; } set { useDefaultLookAndFeel = value; OnStyleChanged(); } }
		public LookAndFeelStyle Style { get { return style; } set { style = value; useDefaultLookAndFeel = false; OnStyleChanged(); } }
		public string SkinName { get { return skinName; } set { skinName = value; OnStyleChanged(); } }
		public UserLookAndFeel ActiveLookAndFeel {
			get {
				if(!UseDefaultLookAndFeel) return this;
				if(ParentLookAndFeel != null) return ParentLookAndFeel.ActiveLookAndFeel;
				return this == defaultLookAndFeel ? this : defaultLookAndFeel.ActiveLookAndFeel;
			}
		}
		public ActiveLookAndFeelStyle ActiveStyle { get { return (ActiveLookAndFeelStyle)Enum.Parse(typeof(ActiveLookAndFeelStyle), ActiveLookAndFeel.style.ToString()); } }
		public void SetWindowsXPStyle() { Style = LookAndFeelStyle.WindowsXP; }
		public bool ShouldSerialize() { return !UseDefaultLookAndFeel; }
		public void Reset() { useDefaultLookAndFeel = true; style = LookAndFeelStyle.Skin; OnStyleChanged(); }
		void OnParentStyleChanged(object sender, EventArgs e) { OnStyleChanged(); }
		protected virtual void OnStyleChanged() { if(StyleChanged != null) StyleChanged(this, EventArgs.Empty); }
		public virtual void Dispose() { ParentLookAndFeel = null; }
	}
}
namespace DevExpress.ZenmeRix.Controls.LookAndFeel {
	public class DefaultLookAndFeel : System.ComponentModel.Component {
		public UserLookAndFeel LookAndFeel { get { return UserLookAndFeel.Default; } }
	}
}
namespace DevExpress.ZenmeRix.Controls.LookAndFeel.Helpers {
	public class ControlUserLookAndFeel : UserLookAndFeel {
		public ControlUserLookAndFeel(System.Windows.Forms.Control owner) : base(owner) { }
	}
	public class EmbeddedLookAndFeel : UserLookAndFeel {
		public EmbeddedLookAndFeel() : base(null) { }
	}
}
