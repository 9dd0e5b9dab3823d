/*
 * A Windows Forms tool window plug-in that turns Visual Studio frame notifications into
 * WindowShow, WindowHide and WindowClose events. Initialize stores the DTE window and frame, then
 * registers a nested notifier as the frame's view helper, and that notifier is what receives the
 * frame callbacks. The callbacks, which are logged when tool-window logging is on, call
 * WindowShown, WindowHidden or WindowClosed. The _IsShowing flag collapses repeated show or hide
 * notifications so that only real state changes raise events, while close is raised on every call.
 * Title, Show and Hide work through the attached window, or through the ToolWindows service keyed
 * by the runtime type.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.Drawing;

using EnvDTE;

using Microsoft.VisualStudio.Shell.Interop;

using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;

using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Interop;
using DevExpress.ZenmeRix.Utils;

using DevExpress.SolriNex.Diagnostics;
using Log = DevExpress.SolriNex.Diagnostics.ToolWindows.Log;

namespace DevExpress.SolriNex.PlugInCore
{
	[ComVisible(true), ToolboxItem(false)]
	public partial class ToolWindowPlugIn : WindowPlugin, IToolWindowPlugIn, IToolWindowPlugInSetUp
	{
		/// <summary>
		/// Stays null until Initialize runs, so Title and IsAutoHides fall back to other values
		/// when it is null.
		/// </summary>
		private EnvDTE.Window _Window;
		private IVsWindowFrame _Frame;
		private ToolWindowNotifier _Notifier;
		/// <summary>
		/// The last visibility reported to subscribers; it starts false and changes only in
		/// WindowShown and WindowHidden.
		/// </summary>
		private bool _IsShowing;
		/// <summary>
		/// Cached caption, used by Title while no window is attached.
		/// </summary>
		private string _Title;

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public ImageCollectionBase Images16x16;

		public ToolWindowPlugIn()
		{
			Images16x16 = SharedImages.Images16x16;
		}

		#region IToolWindowPlugInSetUp Members
		/// <summary>
		/// Assigns _Frame before the notifier is built, because the notifier's constructor throws
		/// ArgumentNullException when the frame is null. Setting VSFPROPID_ViewHelper is what
		/// routes the frame's notifications to the notifier, so no show, hide or close event fires
		/// before this call.
		/// </summary>
		void IToolWindowPlugInSetUp.Initialize(EnvDTE.Window window, IVsWindowFrame frame)
		{
			this._Window = window;
			this._Frame = frame;
			this._Notifier = new ToolWindowNotifier(this, _Frame);
			_Frame.SetProperty((int)__VSFPROPID.VSFPROPID_ViewHelper, _Notifier);

			this._Title = _Window.Caption;
		}
		/// <summary>
		/// Forwards to the virtual SetTabPicture; the base version returns false.
		/// </summary>
		bool IToolWindowPlugInSetUp.SetTabPicture(EnvDTE.Window window)
		{
			return SetTabPicture(window);
		}
		#endregion

		/// <summary>
		/// Receives the frame notifications through all three notify interfaces and forwards
		/// visibility changes to the owning plug-in. Each callback returns 0 (S_OK) and leaves any
		/// ref argument unchanged.
		/// </summary>
		private class ToolWindowNotifier :
			IVsWindowFrameNotify,
			IVsWindowFrameNotify2,
			IVsWindowFrameNotify3
		{
			private ToolWindowPlugIn _PlugIn;
			private IVsWindowFrame _Frame;
			public ToolWindowNotifier(ToolWindowPlugIn plugIn, IVsWindowFrame frame)
			{
				if (plugIn == null)
					throw new ArgumentNullException("plugIn");
				if (frame == null)
					throw new ArgumentNullException("frame");

				_PlugIn = plugIn;
				_Frame = frame;
			}

			/// <summary>
			/// Tries the __FRAMESHOW names first, then __FRAMESHOW2, and falls back to lowercase
			/// hex, so an undefined value of 255 prints as "ff". It is used only to format log
			/// messages.
			/// </summary>
			private static string PrettyPrintShowFlag(int fShow)
			{
				if (EnumEx<__FRAMESHOW>.IsDefined(fShow))
					return ((__FRAMESHOW)fShow).ToString();
				else if (EnumEx<__FRAMESHOW2>.IsDefined(fShow))
					return ((__FRAMESHOW2)fShow).ToString();
				else
					return fShow.ToString("x");
			}

			#region IVsWindowFrameNotify Members
			int IVsWindowFrameNotify.OnDockableChange( int fDockable )
			{
				if (ToolWindowsServices.LogToolWindowInfo)
					Log.SendMsg(ImageTypeClass.Window, "IVsWindowFrameNotify.OnDockableChange( fDockable = {0} )",
						Unmanaged.Int32ToBool(fDockable));
				return 0;
			}

			int IVsWindowFrameNotify.OnMove( )
			{
				if (ToolWindowsServices.LogToolWindowInfo)
					Log.SendMsg(ImageTypeClass.Window, "IVsWindowFrameNotify.OnMove( )");
				return 0;
			}

			/// <summary>
			/// AutoHideSlideBegin counts as shown, so sliding out an auto-hidden window raises
			/// WindowShow. DestroyMultInst and any value not listed fall through the switch without
			/// an effect.
			/// </summary>
			int IVsWindowFrameNotify.OnShow( int fShow )
			{
				if (ToolWindowsServices.LogToolWindowInfo)
					Log.SendMsg(ImageTypeClass.Window, "IVsWindowFrameNotify.OnShow( fShow = {0} )",
						PrettyPrintShowFlag(fShow));

				switch ((__FRAMESHOW)fShow)
				{
					case __FRAMESHOW.FRAMESHOW_AutoHideSlideBegin:
					case __FRAMESHOW.FRAMESHOW_WinShown:
						_PlugIn.WindowShown();
						break;

					case __FRAMESHOW.FRAMESHOW_WinHidden:
						_PlugIn.WindowHidden();
						break;

					case __FRAMESHOW.FRAMESHOW_WinClosed:
						_PlugIn.WindowClosed();
						break;

					case __FRAMESHOW.FRAMESHOW_DestroyMultInst:
						break;
				}
				return 0;
			}

			int IVsWindowFrameNotify.OnSize( )
			{
				if (ToolWindowsServices.LogToolWindowInfo)
					Log.SendMsg(ImageTypeClass.Window, "IVsWindowFrameNotify.OnSize( )");
				
				// An empty frame size is treated as hidden. Nothing here reports shown again; only
				// OnShow does.
				if (WindowFrameUtils.GetSize(_Frame).IsEmpty)
					_PlugIn.WindowHidden();
				return 0;
			}
			#endregion
			#region IVsWindowFrameNotify2 Members
			/// <summary>
			/// Raises WindowClose whenever it is called. WindowClosed has no guard, so the same
			/// window may also raise WindowClose from an OnShow call carrying WinClosed.
			/// </summary>
			int IVsWindowFrameNotify2.OnClose( ref uint pgrfSaveOptions )
			{
				if (ToolWindowsServices.LogToolWindowInfo)
					Log.SendMsg(ImageTypeClass.Window, "IVsWindowFrameNotify2.OnClose( pgrfSaveOptions = {0} )",
						(__FRAMECLOSE)pgrfSaveOptions);
				_PlugIn.WindowClosed();
				return 0;
			}
			#endregion
			#region IVsWindowFrameNotify3 Members
			int IVsWindowFrameNotify3.OnClose( ref uint pgrfSaveOptions )
			{
				if (ToolWindowsServices.LogToolWindowInfo)
					Log.SendMsg(ImageTypeClass.Window, "IVsWindowFrameNotify3.OnClose( pgrfSaveOptions = {0} )",
						(__FRAMECLOSE)pgrfSaveOptions);
				_PlugIn.WindowClosed();
				return 0;
			}
			#region IVsWindowFrameNotify3.OnDockableChange
			int IVsWindowFrameNotify3.OnDockableChange( int fDockable, int x, int y, int w, int h )
			{
				if (ToolWindowsServices.LogToolWindowInfo)
					Log.SendMsg(ImageTypeClass.Window, "IVsWindowFrameNotify3.OnDockableChange( fDockable = {0}, x = {1}, y = {2}, w = {3}, h = {4} )",
						Unmanaged.Int32ToBool(fDockable), x, y, w, h);
				return 0;
			}
			#endregion
			#region IVsWindowFrameNotify3.OnMove
			int IVsWindowFrameNotify3.OnMove( int x, int y, int w, int h )
			{
				if (ToolWindowsServices.LogToolWindowInfo)
					Log.SendMsg(ImageTypeClass.Window, "IVsWindowFrameNotify3.OnMove( x = {0}, y = {1}, w = {2}, h = {3} )", x, y, w, h);
				return 0;
			}
			#endregion
			#region IVsWindowFrameNotify3.OnShow
			/// <summary>
			/// The same mapping as IVsWindowFrameNotify.OnShow, so either interface reaches the
			/// same plug-in methods.
			/// </summary>
			int IVsWindowFrameNotify3.OnShow( int fShow )
			{
				if (ToolWindowsServices.LogToolWindowInfo)
					Log.SendMsg(ImageTypeClass.Window, "IVsWindowFrameNotify3.OnShow( fShow = {0} )",
						PrettyPrintShowFlag(fShow));
				switch ((__FRAMESHOW)fShow)
				{
					case __FRAMESHOW.FRAMESHOW_AutoHideSlideBegin:
					case __FRAMESHOW.FRAMESHOW_WinShown:
						_PlugIn.WindowShown();
						break;

					case __FRAMESHOW.FRAMESHOW_WinHidden:
						_PlugIn.WindowHidden();
						break;

					case __FRAMESHOW.FRAMESHOW_WinClosed:
						_PlugIn.WindowClosed();
						break;

					case __FRAMESHOW.FRAMESHOW_DestroyMultInst:
						break;
				}
				return 0;
			}
			#endregion
			#region IVsWindowFrameNotify3.OnSize
			int IVsWindowFrameNotify3.OnSize( int x, int y, int w, int h )
			{
				if (ToolWindowsServices.LogToolWindowInfo)
					Log.SendMsg(ImageTypeClass.Window, "IVsWindowFrameNotify3.OnSize( x = {0}, y = {1}, w = {2}, h = {3} )", x, y, w, h);
				// Matches the Size.IsEmpty test in the other OnSize, since that is true exactly
				// when width and height are both zero.
				if (w == 0 && h == 0)
					_PlugIn.WindowHidden();
				return 0;
			}
			#endregion
			#endregion
		}

		/// <summary>
		/// Returns early when already hidden, so OnShow(WinHidden) followed by OnSize with 0×0
		/// raises WindowHide only once.
		/// </summary>
		private void WindowHidden()
		{
			if (!_IsShowing)
				return;

			_IsShowing = false;

			if (WindowHide != null)
				WindowHide(this, EventArgs.Empty);
		}

		/// <summary>
		/// Returns early when already showing, so WinShown after AutoHideSlideBegin does not raise
		/// WindowShow a second time.
		/// </summary>
		private void WindowShown()
		{
			if (_IsShowing)
				return;

			_IsShowing = true;

			if (WindowShow != null)
				WindowShow(this, EventArgs.Empty);
		}

		private void WindowClosed()
		{
			if (WindowClose != null)
				WindowClose(this, EventArgs.Empty);
		}

		/// <summary>
		/// Hook for derived windows to set their tab picture; the base version reports false.
		/// </summary>
		protected virtual bool SetTabPicture(EnvDTE.Window window)
		{
			return false;
		}

		/// <summary>
		/// Looks the window up by GetType(), so a derived plug-in is hidden or shown as its own
		/// concrete type.
		/// </summary>
		public void Hide()
		{
			DevExpress.SolriNex.Core.SolriNex.ToolWindows.Hide(this.GetType());
		}

		public void Show()
		{
			DevExpress.SolriNex.Core.SolriNex.ToolWindows.Show(this.GetType());
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public string Title
		{
			// While a window is attached, returns its live caption rather than the cached one.
			get
			{
                if (_Window != null)
                    return _Window.Caption;
                else
                    return _Title;
			}
			set
			{
				// Null becomes an empty string, so the cache and the window caption never hold
				// null.
				if (value == null)
					value = string.Empty;

				if (_Window != null)
					_Window.Caption = value;

				// Always caches the value, so a title set before Initialize is kept, although
				// Initialize then overwrites it with the window's caption.
				_Title = value;
			}
		}

		[Category("Tool Window")]
		[Description("Occurs when this tool window is hidden in Visual Studio.")]
		public event EventHandler WindowHide;
		[Category("Tool Window")]
		[Description("Occurs when this tool window is shown in Visual Studio.")]
		public event EventHandler WindowShow;
		[Category("Tool Window")]
		[Description("Occurs when this tool window is closed in Visual Studio.")]
		public event EventHandler WindowClose;
		[Description("Load a 16x16 image, 16-bit depth, using only the standard 16 Windows colors (for compatibility with VS 2002 and VS 2003). The background (transparent) color should be RGB (0, 254, 0).")]
		[Category("Tool Window")]
		public Bitmap Image
		{
			get { return _Image; }
			set { SetImage(value); }
		}

		[Category("Tool Window")]
		[Description("Occurs when this tool window processes additional arguments.")]
		public event ProcessArgsHandler ProcessArgs;

		#region IToolWindowPlugIn Members
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public UserControl PlugInControl
		{
			// The plug-in is itself the UserControl that gets hosted.
			get { return this; }
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public EnvDTE.Window Window
		{
			get { return _Window; }
		}

		/// <summary>
		/// Raises ProcessArgs only when there are subscribers; otherwise the args are dropped.
		/// </summary>
		public void OnProcessArgs(ToolWindowArgs args)
		{
			if (ProcessArgs != null)
				ProcessArgs(args);
		}

		[Browsable(false)]
		public bool IsAutoHides
		{
			get
			{
				// Reports false before Initialize instead of touching a null window.
				if (_Window == null)
					return false;
				else
					return _Window.AutoHides;
			}
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		public bool IsShowing
		{
			// Reflects the deduplicated state, so it stays false until the first shown
			// notification arrives.
			get { return _IsShowing; }
		}
		#endregion
	}
}
