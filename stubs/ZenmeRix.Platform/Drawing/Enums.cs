// Stand-in of the platform drawing enums; the GDI and WPF back-ends name some members differently, so those are aliases.
using System;

namespace DevExpress.ZenmeRix.Platform.Drawing {
	public enum LineStyle {
		Solid,
		Normal = Solid,
		Dash,
		Dashed = Dash,
		DashDot,
		DashDotDot,
		Dot,
		Dotted = Dot
	}

	[Flags]
	public enum FontStyle {
		None = 0,
		Normal = None,
		Bold = 1,
		Italic = 2
	}

	public enum Cursor {
		Default,
		Arrow,
		Hand,
		IBeam
	}

	/// <summary>
	/// Where the two arms of a corner run from the corner point: RightBottom (the GDI name) and
	/// Left (the WPF name) both run right and down, and so on.
	/// </summary>
	public enum CornerDirection {
		None,
		Unknown = None,
		RightBottom,
		Left = RightBottom,
		LeftBottom,
		TopLeft = LeftBottom,
		LeftTop,
		BottomRight = LeftTop,
		RightTop,
		TopRight = RightTop
	}
}
