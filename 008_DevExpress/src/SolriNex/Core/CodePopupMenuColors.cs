/*
 * Supplies the "Code" subgroup of smart-tag popup menu colors. The base class reads user colors
 * from the "ZenmeRix Smart Tag Menu.Code" setting group and falls back to the Light or Dark set
 * returned here. The shared Instance is created on first read, and the base constructor then
 * subscribes to the group and loads its values. Light and Dark are each built once and cached,
 * while the static builders return a new ColorSet on every call.
 */
using System.Drawing;

namespace DevExpress.SolriNex.Core {
	public class CodePopupMenuColors : SmartTagPopupMenuColors {
		public const string STR_SubGroupName = "Code";
		private static CodePopupMenuColors _Instance;
		private ColorSet _Light;
		private ColorSet _Dark;
		/// <summary>
		/// Creating the instance runs the base constructor, which calls GetSubGroupName to look up
		/// and subscribe to the color group, so the first read can touch the color settings.
		/// </summary>
		public static CodePopupMenuColors Instance {
			get {
				if(_Instance ==  null)
					_Instance = new CodePopupMenuColors();
				return _Instance;
			}
		}
		static CodePopupMenuColors() {
		}
		/// <summary>
		/// Combined by the base class with the smart-tag prefix into the group name "ZenmeRix Smart
		/// Tag Menu.Code".
		/// </summary>
		protected override string GetSubGroupName() {
			return STR_SubGroupName;
		}
		/// <summary>
		/// Every color property read in the base class passes both Light and Dark to SelectColor,
		/// so caching keeps those reads from building new ColorSets.
		/// </summary>
		protected override ColorSet Light {
			get {
				if(_Light == null)
					_Light = GetLightColorSet();
				return _Light;
			}
		}
		protected override ColorSet Dark {
			get {
				if(_Dark == null)
					_Dark = GetDarkColorSet();
				return _Dark;
			}
		}
		/// <summary>
		/// A fresh object is returned on each call, so changing its fields leaves the cached Light
		/// set as it was.
		/// </summary>
		public static ColorSet GetLightColorSet() {
			ColorSet result = new ColorSet() {
				_MenuTextColor = Color.FromArgb(85, 95, 113),
				_MenuBackgroundColor = Color.FromArgb(249, 250, 251),
				_MenuSelectedTextColor = Color.FromArgb(255, 255, 255),
				_MenuSelectedBackgroundColor = Color.FromArgb(118, 146, 194),

				_MenuSelectedBorderColor = Color.FromArgb(65, 89, 131),

				_MenuBorderRightOuterColor = Color.FromArgb(125, 162, 215),
				_MenuBorderRightInnerColor = Color.FromArgb(178, 201, 232),
				_MenuBorderLeftOuterColor = Color.FromArgb(195, 212, 240),
				_MenuBorderLeftInnerColor = Color.FromArgb(186, 205, 238),
				_MenuBorderTopColor = Color.FromArgb(186, 205, 238),
				_MenuBorderBottomColor = Color.FromArgb(200, 217, 242),
				_TitleTextColor = Color.FromArgb(159, 180, 211),
				_TitleActiveTextColor = Color.FromArgb(118, 146, 194),
				_TitleBackgroundColor = Color.FromArgb(233, 245, 255),
				_TitleActiveBackgroundColor = Color.FromArgb(241, 248, 255)
			};
			return result;
		}
		public static ColorSet GetDarkColorSet() {
			ColorSet result = new ColorSet() {
				_MenuTextColor = Color.FromArgb(85, 95, 113),
				_MenuBackgroundColor = Color.FromArgb(249, 250, 251),
				_MenuSelectedTextColor = Color.FromArgb(255, 255, 255),
				_MenuSelectedBackgroundColor = Color.FromArgb(118, 146, 194),
				_MenuSelectedBorderColor = Color.FromArgb(65, 89, 131),
				_MenuBorderRightOuterColor = Color.FromArgb(125, 162, 215),
				_MenuBorderRightInnerColor = Color.FromArgb(178, 201, 232),
				_MenuBorderLeftOuterColor = Color.FromArgb(195, 212, 240),
				_MenuBorderLeftInnerColor = Color.FromArgb(186, 205, 238),
				_MenuBorderTopColor = Color.FromArgb(186, 205, 238),
				_MenuBorderBottomColor = Color.FromArgb(200, 217, 242),
				_TitleTextColor = Color.FromArgb(159, 180, 211),
				_TitleActiveTextColor = Color.FromArgb(118,146,194),
				_TitleBackgroundColor = Color.FromArgb(233, 245, 255),
				_TitleActiveBackgroundColor = Color.FromArgb(241, 248, 255),
			};
			return result;
		}
	}
}
