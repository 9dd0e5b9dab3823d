/*
 * Keeps one subclasser per window handle for VsTextEditPane and VsEditPane windows, created when
 * EventNexus reports a window creation while started. Start installs the GDI adornment engine and
 * collapsible-region provider into SolriNex and subscribes the hook; Stop undoes both. The
 * dictionary is created lazily and dropped when its last entry is removed by a subclasser
 * unhooking.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Win32;
using DevExpress.ZenmeRix.Adornments;
using DevExpress.ZenmeRix.Gdi.Adornments;

namespace DevExpress.ZenmeRix.Gdi.TextViews {
	using SolriNex = DevExpress.SolriNex.Core.SolriNex;
	internal static class WindowSubClassManager {
		private const string CLS_VsTextEditPane = "VsTextEditPane";
		private const string CLS_VsEditPane = "VsEditPane";

		private static Dictionary<IntPtr, WindowSubClasser> g_SubClasses = null;
		private static bool _IsStarted = false;
		private static GdiAdornmentEngine _Engine;

		public static void Start() {
			if (_IsStarted)
				return;
			_Engine = new GdiAdornmentEngine();
			SolriNex.Adornments.Engine = _Engine;
			SolriNex.Documents.CollapsibleRegionsProvider = new VSIPCollapsibleRegionsProvider();
			EventNexus.HookWindowCreate += new HookWindowEventHandler(ehHookWindowCreate);
			_IsStarted = true;
		}
		public static void Stop() {
			if (!_IsStarted)
				return;
			_Engine.Clear();
			_Engine = null;
			SolriNex.Adornments.Engine = null;
			SolriNex.Documents.CollapsibleRegionsProvider = null;
			// Removing a new delegate for the same static method still unsubscribes the earlier
			// handler, since delegates compare by target and method.
			EventNexus.HookWindowCreate -= new HookWindowEventHandler(ehHookWindowCreate);
			_IsStarted = false;
		}
		public static WindowSubClasser GetSubClass(IntPtr handle) {
			// Repeated calls for the same handle return the existing subclasser, so a window is
			// not hooked twice through here.
			lock (g_Lock) {
				if (g_SubClasses == null)
					g_SubClasses = new Dictionary<IntPtr, WindowSubClasser>();
				else if (g_SubClasses.ContainsKey(handle))
					return g_SubClasses[handle];
				WindowSubClasser sc = WindowSubClasserFactory.GetNew((HWND)handle);
				g_SubClasses.Add(handle, sc);
				return sc;
			}
		}
		public static void RemoveSubClass(IntPtr handle) {
			lock (g_Lock) {
				if (g_SubClasses == null || !g_SubClasses.ContainsKey(handle))
					return;
				g_SubClasses.Remove(handle);
				if (g_SubClasses.Count == 0)
					g_SubClasses = null;
			}
		}


		private static void ehHookWindowCreate(HookWindowEventArgs ea) {
			if (ea.ClassName == CLS_VsTextEditPane || ea.ClassName == CLS_VsEditPane)
				GetSubClass((IntPtr)ea.Handle);
		}

		private static object g_Lock = new object();
	}
}
