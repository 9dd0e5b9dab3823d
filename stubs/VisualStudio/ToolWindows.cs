// Stand-in of the shell's tool windows (IVsUIShell.CreateToolWindow): a tool window's frame is a window of the main
// window that holds the pane's control, hidden until shown; showing, hiding and closing it tell the frame's view
// helper, and its automation window (EnvDTE.Window) carries its caption.
using System;
using System.Windows.Forms;
using Microsoft.VisualStudio.Shell.Interop;
using VisualStudio.Automation;

namespace VisualStudio {
	/// <summary>The shell's UI service: it makes the tool windows' frames.</summary>
	public sealed class UIShell : HostObject {
		readonly Dte _DTE;
		public UIShell(Dte dte) : base(typeof(IVsUIShell)) {
			_DTE = dte;
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = 0;
			if (name != "CreateToolWindow")
				return false;
			args[9] = new ToolWindowFrame(_DTE.HostMainWindow.Form, (Control)args[2], (string)args[7]).Proxy;
			return true;
		}
	}

	/// <summary>A tool window's frame: a window docked at the main window's right side, with its caption above the pane.</summary>
	public sealed class ToolWindowFrame : HostObject {
		readonly Panel _Frame = new Panel { Dock = DockStyle.Right, Width = 250, Visible = false };
		readonly Label _Caption = new Label { Dock = DockStyle.Top };
		readonly ToolWindow _Window;
		object _ViewHelper;

		public ToolWindowFrame(Form mainWindow, Control pane, string caption) : base(typeof(IVsWindowFrame)) {
			pane.Dock = DockStyle.Fill;
			_Frame.Controls.Add(pane);
			_Frame.Controls.Add(_Caption);
			_Caption.Text = caption;
			mainWindow.Controls.Add(_Frame);
			_Window = new ToolWindow(this);
		}
		public Control Frame { get { return _Frame; } }
		internal Label Caption { get { return _Caption; } }
		void Notify(__FRAMESHOW show) {
			IVsWindowFrameNotify notify = _ViewHelper as IVsWindowFrameNotify;
			if (notify != null)
				notify.OnShow((int)show);
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = 0;
			switch (name) {
				case "SetProperty":
					if ((int)args[0] == (int)__VSFPROPID.VSFPROPID_ViewHelper)
						_ViewHelper = args[1];
					return true;
				case "GetProperty":
					args[1] = (int)args[0] == (int)__VSFPROPID.VSFPROPID_ExtWindowObject ? _Window.Proxy : (int)args[0] == (int)__VSFPROPID.VSFPROPID_ViewHelper ? _ViewHelper : null;
					return true;
				case "Show":
				case "ShowNoActivate":
					_Frame.Visible = true;
					Notify(__FRAMESHOW.FRAMESHOW_WinShown);
					return true;
				case "Hide":
					_Frame.Visible = false;
					Notify(__FRAMESHOW.FRAMESHOW_WinHidden);
					return true;
				case "CloseFrame":
					Notify(__FRAMESHOW.FRAMESHOW_WinClosed);
					_Frame.Dispose();
					return true;
				case "IsVisible":
					result = _Frame.Visible ? 0 : 1;
					return true;
				case "GetFramePos":
					args[1] = Guid.Empty;
					args[2] = _Frame.Left;
					args[3] = _Frame.Top;
					args[4] = _Frame.Visible ? _Frame.Width : 0;
					args[5] = _Frame.Visible ? _Frame.Height : 0;
					return true;
			}
			return false;
		}
	}

	/// <summary>A tool window as the automation model sees it: its caption is the frame's.</summary>
	public sealed class ToolWindow : HostObject {
		readonly ToolWindowFrame _Frame;
		public ToolWindow(ToolWindowFrame frame) : base(typeof(EnvDTE.Window)) {
			_Frame = frame;
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = null;
			switch (name) {
				case "get_Caption": result = _Frame.Caption.Text; return true;
				case "set_Caption": _Frame.Caption.Text = (string)args[0]; return true;
				case "get_Visible": result = _Frame.Frame.Visible; return true;
				case "get_Type": result = EnvDTE.vsWindowType.vsWindowTypeToolWindow; return true;
			}
			return false;
		}
	}
}
