// Stand-in of the add-in's Win32 wrappers: window rectangles and device contexts (GDI calls of user32/gdi32, which
// exist on Windows only; a window of this process answers its rectangle through Windows Forms anywhere).
using System;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace DevExpress.SolriNex.Win32 {
	[StructLayout(LayoutKind.Sequential)]
	public partial struct RECT {
		public int Left;
		public int Top;
		public int Right;
		public int Bottom;
		public static explicit operator Rectangle(RECT rect) { return Rectangle.FromLTRB(rect.Left, rect.Top, rect.Right, rect.Bottom); }
	}
	/// <summary>A device context of a window (or one compatible with it).</summary>
	public struct HDC {
		readonly IntPtr _Handle;
		public HDC(IntPtr handle) {
			_Handle = handle;
		}
		public IntPtr Handle { get { return _Handle; } }
		public HDC CreateCompatible() { return new HDC(NativeMethods.CreateCompatibleDC(_Handle)); }
		public IntPtr CreateCompatibleBitmap(Rectangle rect) { return NativeMethods.CreateCompatibleBitmap(_Handle, rect.Width, rect.Height); }
		public IntPtr SelectObject(IntPtr gdiObject) { return NativeMethods.SelectObject(_Handle, gdiObject); }
		/// <summary>Copies the source's pixels from the point into the destination rectangle.</summary>
		public bool BitBlt(Rectangle dest, HDC source, Point sourceLocation) {
			return NativeMethods.BitBlt(_Handle, dest.X, dest.Y, dest.Width, dest.Height, source._Handle, sourceLocation.X, sourceLocation.Y, NativeMethods.SRCCOPY);
		}
	}
	public static partial class NativeMethods {
		static readonly Color[] _SystemColors = new Color[] {
			SystemColors.ScrollBar, SystemColors.Desktop, SystemColors.ActiveCaption, SystemColors.InactiveCaption,
			SystemColors.Menu, SystemColors.Window, SystemColors.WindowFrame, SystemColors.MenuText,
			SystemColors.WindowText, SystemColors.ActiveCaptionText, SystemColors.ActiveBorder, SystemColors.InactiveBorder,
			SystemColors.AppWorkspace, SystemColors.Highlight, SystemColors.HighlightText, SystemColors.Control,
			SystemColors.ControlDark, SystemColors.GrayText, SystemColors.ControlText, SystemColors.InactiveCaptionText,
			SystemColors.ControlLightLight, SystemColors.ControlDarkDark, SystemColors.ControlLight, SystemColors.InfoText,
			SystemColors.Info, SystemColors.Control, SystemColors.HotTrack, SystemColors.GradientActiveCaption,
			SystemColors.GradientInactiveCaption, SystemColors.MenuHighlight, SystemColors.MenuBar
		};
		/// <summary>The host's system colour of the index (COLOR_*), as GetSysColor gives it (0x00BBGGRR).</summary>
		public static uint GetSysColor(int index) {
			if (index < 0 || index >= _SystemColors.Length)
				return 0;
			return (uint)ColorTranslator.ToWin32(_SystemColors[index]);
		}
		public const int SRCCOPY = 0x00CC0020;
		[DllImport("user32.dll", EntryPoint = "GetWindowRect")]
		static extern bool GetWindowRectCore(IntPtr hWnd, out RECT rect);
		[DllImport("user32.dll")]
		public static extern IntPtr GetWindowDC(IntPtr hWnd);
		[DllImport("user32.dll", EntryPoint = "ReleaseDC")]
		static extern int ReleaseDCCore(IntPtr hWnd, IntPtr hDC);
		[DllImport("gdi32.dll")]
		public static extern IntPtr CreateCompatibleDC(IntPtr hdc);
		[DllImport("gdi32.dll")]
		public static extern IntPtr CreateCompatibleBitmap(IntPtr hdc, int width, int height);
		[DllImport("gdi32.dll")]
		public static extern IntPtr SelectObject(IntPtr hdc, IntPtr gdiObject);
		[DllImport("gdi32.dll")]
		public static extern bool BitBlt(IntPtr hdcDest, int xDest, int yDest, int width, int height, IntPtr hdcSource, int xSource, int ySource, int rop);
		[DllImport("gdi32.dll", EntryPoint = "DeleteDC")]
		static extern bool DeleteDCCore(IntPtr hdc);
		[DllImport("gdi32.dll")]
		public static extern bool DeleteObject(IntPtr gdiObject);

		/// <summary>The window's rectangle on the screen: a Windows Forms window of this process answers it itself.</summary>
		public static RECT GetWindowRect(HWND window) {
			RECT rect;
			Control control = Control.FromHandle(window.Handle);
			if (control != null) {
				Rectangle bounds = control.Parent == null ? control.Bounds : control.Parent.RectangleToScreen(control.Bounds);
				rect = new RECT { Left = bounds.Left, Top = bounds.Top, Right = bounds.Right, Bottom = bounds.Bottom };
				return rect;
			}
			GetWindowRectCore(window.Handle, out rect);
			return rect;
		}
		const int MK_LBUTTON = 0x1, MK_RBUTTON = 0x2, MK_MBUTTON = 0x10, MK_XBUTTON1 = 0x20, MK_XBUTTON2 = 0x40;
		/// <summary>The buttons a mouse message's key flags (low word of WParam) hold down.</summary>
		public static MouseButtons TranslateMouseButtons(IntPtr wParam) {
			int flags = wParam.ToInt32() & 0xFFFF;
			MouseButtons result = MouseButtons.None;
			if ((flags & MK_LBUTTON) != 0) result |= MouseButtons.Left;
			if ((flags & MK_RBUTTON) != 0) result |= MouseButtons.Right;
			if ((flags & MK_MBUTTON) != 0) result |= MouseButtons.Middle;
			if ((flags & MK_XBUTTON1) != 0) result |= MouseButtons.XButton1;
			if ((flags & MK_XBUTTON2) != 0) result |= MouseButtons.XButton2;
			return result;
		}
		public static int ReleaseDC(HWND window, HDC dc) { return ReleaseDCCore(window.Handle, dc.Handle); }
		public static bool DeleteDC(HDC dc) { return DeleteDCCore(dc.Handle); }
	}
}

namespace DevExpress.ZenmeRix.Utils {
	/// <summary>Whether a number is the value of a member of the enum T.</summary>
	public static class EnumEx<T> where T : struct {
		public static bool IsDefined(int value) {
			foreach (object member in Enum.GetValues(typeof(T)))
				if (Convert.ToInt64(member) == value)
					return true;
			return false;
		}
	}
	public static class Unmanaged {
		/// <summary>A Win32 BOOL: any value but 0 is true.</summary>
		public static bool Int32ToBool(int value) { return value != 0; }
	}
}
