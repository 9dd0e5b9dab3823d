// Stand-in of the add-in's Win32 wrappers of windows: class names, parents and rectangles of window handles,
// points, invalidation and window messages. A window of this process (a Windows Forms control) answers through
// Windows Forms, where its class name is its control's class name; other windows through user32 (Windows only).
using System;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Text;
using System.Windows.Forms;

namespace DevExpress.SolriNex.Win32 {
	public partial struct HWND {
		public static readonly HWND Empty = new HWND(IntPtr.Zero);
		public bool IsEmpty { get { return _Handle == IntPtr.Zero; } }
		Control Control { get { return IsEmpty ? null : Control.FromHandle(_Handle); } }
		/// <summary>The window's class name.</summary>
		public string ClassName {
			get {
				if (IsEmpty)
					return string.Empty;
				// For a Windows Forms control this stub gives its .NET type name, unlike Win32
				// GetClassName, which gives the registered window class.
				Control control = Control;
				if (control != null)
					return control.GetType().Name;
				StringBuilder name = new StringBuilder(256);
				return NativeMethods.GetClassName(_Handle, name, name.Capacity) > 0 ? name.ToString() : string.Empty;
			}
		}
		public HWND ParentHandle {
			get {
				// A control whose parent window is no Windows Forms control gives Empty here,
				// where Win32 GetParent would give that parent.
				Control control = Control;
				if (control != null)
					return control.Parent == null ? Empty : new HWND(control.Parent.Handle);
				return IsEmpty ? Empty : new HWND(NativeMethods.GetParent(_Handle));
			}
		}
		/// <summary>The window's client rectangle (from 0, 0).</summary>
		public RECT ClientRect {
			get {
				// A window that is no Windows Forms control of this process gets an empty
				// rectangle here, unlike Win32 GetClientRect.
				Control control = Control;
				Rectangle bounds = control != null ? control.ClientRectangle : Rectangle.Empty;
				return new RECT(bounds.Left, bounds.Top, bounds.Right, bounds.Bottom);
			}
		}
		public static bool operator ==(HWND a, HWND b) { return a._Handle == b._Handle; }
		public static bool operator !=(HWND a, HWND b) { return a._Handle != b._Handle; }
		public override bool Equals(object obj) { return obj is HWND && (HWND)obj == this; }
		public override int GetHashCode() { return _Handle.GetHashCode(); }
	}
	public partial struct RECT {
		public RECT(int left, int top, int right, int bottom) {
			Left = left;
			Top = top;
			Right = right;
			Bottom = bottom;
		}
		public int Width { get { return Right - Left; } }
		public int Height { get { return Bottom - Top; } }
	}
	[StructLayout(LayoutKind.Sequential)]
	public struct POINT {
		public int X;
		public int Y;
		public POINT(int x, int y) {
			X = x;
			Y = y;
		}
		public static explicit operator POINT(Point point) { return new POINT(point.X, point.Y); }
		public static explicit operator Point(POINT point) { return new Point(point.X, point.Y); }
	}
	public static partial class NativeMethods {
		[DllImport("user32.dll", CharSet = CharSet.Auto)]
		internal static extern int GetClassName(IntPtr hWnd, StringBuilder className, int maxCount);
		[DllImport("user32.dll")]
		internal static extern IntPtr GetParent(IntPtr hWnd);
		[DllImport("user32.dll", EntryPoint = "InvalidateRect")]
		static extern bool InvalidateRectCore(IntPtr hWnd, ref RECT rect, bool erase);
		[DllImport("user32.dll", EntryPoint = "ClientToScreen")]
		static extern bool ClientToScreenCore(IntPtr hWnd, ref POINT point);
		[DllImport("user32.dll", EntryPoint = "ScreenToClient")]
		static extern bool ScreenToClientCore(IntPtr hWnd, ref POINT point);
		[DllImport("user32.dll", EntryPoint = "MoveWindow")]
		static extern bool MoveWindowCore(IntPtr hWnd, int x, int y, int width, int height, bool repaint);
		/// <summary>Asks the window to repaint the rectangle (client coordinates).</summary>
		public static bool InvalidateRect(HWND window, RECT rect, bool erase) {
			Control control = Control.FromHandle(window.Handle);
			// For a control this stub ignores erase and returns true, while Win32 InvalidateRect
			// uses erase to mark the background for erasing.
			if (control != null) {
				control.Invalidate(Rectangle.FromLTRB(rect.Left, rect.Top, rect.Right, rect.Bottom));
				return true;
			}
			return InvalidateRectCore(window.Handle, ref rect, erase);
		}
		public static POINT ClientToScreen(HWND window, POINT point) {
			Control control = Control.FromHandle(window.Handle);
			if (control != null)
				return (POINT)control.PointToScreen((Point)point);
			ClientToScreenCore(window.Handle, ref point);
			return point;
		}
		public static POINT ScreenToClient(HWND window, POINT point) {
			Control control = Control.FromHandle(window.Handle);
			if (control != null)
				return (POINT)control.PointToClient((Point)point);
			ScreenToClientCore(window.Handle, ref point);
			return point;
		}
		/// <summary>Moves the window within its parent (client coordinates of the parent).</summary>
		public static bool MoveWindow(HWND window, int x, int y, int width, int height, bool repaint) {
			Control control = Control.FromHandle(window.Handle);
			// For a control this stub ignores repaint and returns true, while Win32 MoveWindow
			// uses repaint to choose whether to repaint.
			if (control != null) {
				control.Bounds = new Rectangle(x, y, width, height);
				return true;
			}
			return MoveWindowCore(window.Handle, x, y, width, height, repaint);
		}
	}
	/// <summary>The window messages the add-in's window hooks look at.</summary>
	public enum WindowMessage {
		WM_NULL = 0x0000,
		WM_CREATE = 0x0001,
		WM_DESTROY = 0x0002,
		WM_MOVE = 0x0003,
		WM_SIZE = 0x0005,
		WM_SETFOCUS = 0x0007,
		WM_KILLFOCUS = 0x0008,
		WM_PAINT = 0x000F,
		WM_ERASEBKGND = 0x0014,
		WM_NCDESTROY = 0x0082,
		WM_NCPAINT = 0x0085,
		WM_HSCROLL = 0x0114,
		WM_VSCROLL = 0x0115
	}
	public delegate void PreWindowProcEventHandler(IntPtr hWnd, WindowMessage uMsg, IntPtr wParam, IntPtr lParam, ref IntPtr lResult, ref bool cancelDefault);
	public delegate void PostWindowProcEventHandler(IntPtr hWnd, WindowMessage uMsg, IntPtr wParam, IntPtr lParam, ref IntPtr lResult);
}

namespace DevExpress.SolriNex.Diagnostics.TextViews {
	using System.Drawing;
	public sealed class Log : LogBase<Log> {
		protected override string Category { get { return "TextViews"; } }
		protected override Color Color { get { return Color.FromArgb(0x40, 0x80, 0x00); } }
	}
}
