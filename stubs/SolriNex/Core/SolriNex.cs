// Stand-in of the add-in's static facade SolriNex: the load state and the options service.
using System;

namespace DevExpress.SolriNex.Core {
	public static class SolriNex {
		static SolriNexState _State = SolriNexState.Unloaded;
		static readonly OptionsServices _Options = new OptionsServices();

		/// <summary>
		/// Set by the loader as it loads and unloads the add-in.
		/// </summary>
		public static SolriNexState State {
			get { return _State; }
			internal set { _State = value; }
		}
		public static bool IsLoaded { get { return _State == SolriNexState.Loaded; } }
		public static bool IsUnloaded { get { return _State == SolriNexState.Unloaded; } }
		/// <summary>
		/// True while the add-in is loaded because an auto-load UI context became active.
		/// </summary>
		public static bool LoadedAsAutoLoadContext { get; internal set; }
		public static OptionsServices Options { get { return _Options; } }
	}
}
