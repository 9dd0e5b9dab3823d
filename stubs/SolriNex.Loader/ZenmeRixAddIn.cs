// Stand-in of the add-in's connection object as the host knows it (EnvDTE.AddIn): the host runs the add-in's
// named commands through it (IDTCommandTarget), and it hands each one to the core's action of that name.
using System;
using DevExpress.SolriNex.Core;
using EnvDTE;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.ZenmeRix.Loader {
	public sealed class ZenmeRixAddIn : AddIn, IDTCommandTarget {
		public const string STR_ProgID = "SolriNex.Connect";
		readonly DTE _DTE;

		public ZenmeRixAddIn(DTE dte) {
			_DTE = dte;
		}
		public string ProgID { get { return STR_ProgID; } }
		public string Name { get { return "SolriNex"; } }
		public string Description { get { return "SolriNex"; } set { } }
		public string Guid { get { return "{A2B65B2B-4E73-4FDE-9A2D-3C35F86A3D1D}"; } }
		public bool Connected { get { return Facade.IsLoaded; } set { } }
		public object Object { get { return this; } set { } }
		public DTE DTE { get { return _DTE; } }
		public AddIns Collection { get { return null; } }
		public string SatelliteDllPath { get { return string.Empty; } }
		public void Remove() { }

		/// <summary>The action a command of the add-in stands for: "SolriNex.Connect.Name" is the action Name.</summary>
		static DevExpress.SolriNex.Core.Action FindAction(string commandName) {
			string prefix = STR_ProgID + ".";
			if (commandName == null || !commandName.StartsWith(prefix, StringComparison.Ordinal))
				return null;
			return Facade.Command.Find(commandName.Substring(prefix.Length));
		}
		public void QueryStatus(string CmdName, vsCommandStatusTextWanted NeededText, ref vsCommandStatus StatusOption, ref object CommandText) {
			DevExpress.SolriNex.Core.Action action = FindAction(CmdName);
			if (action == null) {
				StatusOption = vsCommandStatus.vsCommandStatusUnsupported;
				return;
			}
			action.DoQueryStatus(NeededText, ref StatusOption, ref CommandText);
		}
		public void Exec(string CmdName, vsCommandExecOption ExecuteOption, ref object VariantIn, ref object VariantOut, ref bool Handled) {
			DevExpress.SolriNex.Core.Action action = FindAction(CmdName);
			if (action == null)
				return;
			// The command's arguments are the action's parameters, as in DoExecute(string).
			if (VariantIn is string)
				action.Parameters.AssignValues((string)VariantIn);
			else
				action.Parameters.ClearValues();
			action.DoExecute(ExecuteOption, ref VariantIn, ref VariantOut, ref Handled);
		}
	}
}
