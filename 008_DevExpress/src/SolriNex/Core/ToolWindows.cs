// The core's tool-window framework that plug-ins' tool windows (011) build on: the plug-in window base, the contracts
// the tool-window service calls, and the service that keeps each tool window's frame by its type and shows or hides it.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualStudio.Shell.Interop;

namespace DevExpress.SolriNex.Core {
	/// <summary>The base of a plug-in's window: a user control with an image, a plug-in the loader creates.</summary>
	public class WindowPlugin : UserControl, IPlugIn {
		protected Bitmap _Image;
		public virtual void InitializePlugIn() {
		}
		public virtual void FinalizePlugIn() {
		}
		protected virtual void SetImage(Bitmap value) {
			_Image = value;
		}
	}
	/// <summary>A tool window a plug-in shows in the host.</summary>
	public interface IToolWindowPlugIn {
		UserControl PlugInControl { get; }
		EnvDTE.Window Window { get; }
		string Title { get; set; }
		bool IsAutoHides { get; }
		bool IsShowing { get; }
		void OnProcessArgs(ToolWindowArgs args);
	}
	/// <summary>What the tool-window service calls once the host made the window and its frame.</summary>
	public interface IToolWindowPlugInSetUp {
		void Initialize(EnvDTE.Window window, IVsWindowFrame frame);
		bool SetTabPicture(EnvDTE.Window window);
	}
	/// <summary>The arguments a tool window is shown with.</summary>
	public class ToolWindowArgs : EventArgs {
		public ToolWindowArgs(object args) {
			Args = args;
		}
		public object Args { get; private set; }
	}
	public delegate void ProcessArgsHandler(ToolWindowArgs args);
	/// <summary>The view pane of a document window a plug-in shows.</summary>
	public class ViewPaneBase : UserControl {
	}
	public static class WindowFrameUtils {
		/// <summary>The frame's size as the host reports it; empty when it reports none.</summary>
		public static Size GetSize(IVsWindowFrame frame) {
			if (frame == null)
				return Size.Empty;
			Guid relativeTo;
			VSSETFRAMEPOS[] position = new VSSETFRAMEPOS[1];
			int x, y, cx, cy;
			if (frame.GetFramePos(position, out relativeTo, out x, out y, out cx, out cy) != 0)
				return Size.Empty;
			return new Size(cx, cy);
		}
	}
	/// <summary>
	/// The plug-ins' tool windows: each is set up with the window and frame the host made for it, and shown or hidden
	/// through its frame by its type.
	/// </summary>
	public class ToolWindowsServices {
		readonly Dictionary<Type, KeyValuePair<IToolWindowPlugIn, IVsWindowFrame>> _Windows = new Dictionary<Type, KeyValuePair<IToolWindowPlugIn, IVsWindowFrame>>();
		/// <summary>Whether the frames' notifications go to the tool-windows log.</summary>
		public static bool LogToolWindowInfo { get; set; }
		public void Register(IToolWindowPlugIn plugIn, EnvDTE.Window window, IVsWindowFrame frame) {
			IToolWindowPlugInSetUp setUp = plugIn as IToolWindowPlugInSetUp;
			if (setUp != null) {
				setUp.Initialize(window, frame);
				setUp.SetTabPicture(window);
			}
			_Windows[plugIn.GetType()] = new KeyValuePair<IToolWindowPlugIn, IVsWindowFrame>(plugIn, frame);
		}
		public IToolWindowPlugIn this[Type type] {
			get {
				KeyValuePair<IToolWindowPlugIn, IVsWindowFrame> entry;
				return _Windows.TryGetValue(type, out entry) ? entry.Key : null;
			}
		}
		IVsWindowFrame GetFrame(Type type) {
			KeyValuePair<IToolWindowPlugIn, IVsWindowFrame> entry;
			return _Windows.TryGetValue(type, out entry) ? entry.Value : null;
		}
		public void Show(Type type) {
			IVsWindowFrame frame = GetFrame(type);
			if (frame != null)
				frame.Show();
		}
		public void Hide(Type type) {
			IVsWindowFrame frame = GetFrame(type);
			if (frame != null)
				frame.Hide();
		}
	}
}
