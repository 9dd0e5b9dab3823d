/*
 * Wraps editor commands as features that can be checked for availability and run.
 * VSFeature.Execute hides any active refactoring or smart tag UI and turns off action hints while
 * the subclass's ExecuteCore runs. It logs and swallows any exception as a false result, then
 * restores the previous hint setting. VSCodeGenFeature runs a command by its name and judges
 * availability by mapping that name to a command GUID and id and looking the command up. The four
 * concrete classes only supply a command name.
 */
using System;

using EnvDTE;
using EnvDTE80;

using static DevExpress.ZenmeRix.Interop.VisualStudioServices;
using DevExpress.SolriNex.Diagnostics.General;

using System.ComponentModel;

namespace DevExpress.SolriNex.Core.Content {
	[EditorBrowsable(EditorBrowsableState.Never)]
	public abstract class VSFeature {
		public bool Execute() {
			if(SolriNex.Refactoring.IsSmartTagActive)
				SolriNex.Refactoring.HideSmartTag();

			if(SolriNex.SmartTags.IsSmartTagVisible)
				SolriNex.SmartTags.HideSmartTag();

			// The previous value is saved so the finally block restores it whether ExecuteCore
			// returns normally or throws.
			bool oldActionHint = SolriNex.Refactoring.SuppressActionHints;
			try {
				SolriNex.Refactoring.SuppressActionHints = true;
				return ExecuteCore();
			} catch (Exception ex) {
				Log.SendException(ex);
			}
			finally {
				SolriNex.Refactoring.SuppressActionHints = oldActionHint;
			}
			// Reached only when ExecuteCore threw; the exception has been logged and the feature
			// reports failure.
			return false;
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public virtual bool ExecuteCore() {
			return false;
		}
		public virtual bool IsAvailable() {
			return false;
		}
	}

	[EditorBrowsable(EditorBrowsableState.Never)]
	public abstract class VSCodeGenFeature : VSFeature {
		public abstract string CommandName { get; }

		public override bool ExecuteCore() {
			return SolriNex.Command.Execute(CommandName);
		}
		public override bool IsAvailable() {
			Guid guid;
			uint commandId;

			// A result of 0 (S_OK) means the name was mapped; any other code makes the command
			// unavailable.
			int result = VsCmdNameMapping.MapNameToGUIDID(CommandName, out guid, out commandId);
			if(result == 0) {
				// The command collection is queried with a braced, upper-case GUID string plus the
				// numeric command id.
				string strguid = "{" + guid.ToString().ToUpper() + "}";
				EnvDTE.Command cmd = SolriNex.ApplicationObject.Commands.Item(strguid, (int)commandId);
				return cmd != null && cmd.IsAvailable;
			} else
				return false;
		}
	}

	[EditorBrowsable(EditorBrowsableState.Never)]
	public class VSGenerateConstructor : VSCodeGenFeature {
		public override string CommandName { get { return "Edit.GenerateConstructor"; } }
	}
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class VSGenerateEnumMember : VSCodeGenFeature {
		public override string CommandName { get { return "Edit.GenerateEnumMember"; } }
	}
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class VSGenerateField : VSCodeGenFeature {
		public override string CommandName { get { return "Edit.GenerateField"; } }
	}
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class VSGenerateMethod : VSCodeGenFeature {
		public override string CommandName { get { return "Edit.GenerateMethod"; } }
	}
}
