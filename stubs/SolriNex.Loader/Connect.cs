// Stand-in of the add-in's Connect events: raised by the loader around loading and unloading.
using System;
using DevExpress.SolriNex.Core;

namespace DevExpress.ZenmeRix {
	public class ConnectEventArgs : EventArgs {
		readonly SolriNexStateCause _Cause;
		public ConnectEventArgs(SolriNexStateCause cause) {
			_Cause = cause;
		}
		public SolriNexStateCause Cause { get { return _Cause; } }
	}
	public class LoadingEventArgs : ConnectEventArgs {
		public LoadingEventArgs(SolriNexStateCause cause) : base(cause) { }
	}
	public class LoadedEventArgs : ConnectEventArgs {
		public LoadedEventArgs(SolriNexStateCause cause) : base(cause) { }
	}
	public class UnloadingEventArgs : ConnectEventArgs {
		public UnloadingEventArgs(SolriNexStateCause cause) : base(cause) { }
	}
	public class UnloadedEventArgs : ConnectEventArgs {
		public UnloadedEventArgs(SolriNexStateCause cause) : base(cause) { }
	}
	public delegate void LoadingEventHandler(LoadingEventArgs ea);
	public delegate void LoadedEventHandler(LoadedEventArgs ea);
	public delegate void UnloadingEventHandler(UnloadingEventArgs ea);
	public delegate void UnloadedEventHandler(UnloadedEventArgs ea);
}

namespace DevExpress.ZenmeRix.Loader {

	public static class Connect {
		public static event LoadingEventHandler Loading;
		public static event LoadedEventHandler Loaded;
		public static event UnloadingEventHandler Unloading;
		public static event UnloadedEventHandler Unloaded;

		internal static void OnLoading(SolriNexStateCause cause) {
			if (Loading != null)
				Loading(new LoadingEventArgs(cause));
		}
		internal static void OnLoaded(SolriNexStateCause cause) {
			if (Loaded != null)
				Loaded(new LoadedEventArgs(cause));
		}
		internal static void OnUnloading(SolriNexStateCause cause) {
			if (Unloading != null)
				Unloading(new UnloadingEventArgs(cause));
		}
		internal static void OnUnloaded(SolriNexStateCause cause) {
			if (Unloaded != null)
				Unloaded(new UnloadedEventArgs(cause));
		}
	}
}
