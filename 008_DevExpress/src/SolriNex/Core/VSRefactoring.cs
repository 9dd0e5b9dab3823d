/*
 * Wraps the host IDE's own refactoring commands as features. Each subclass supplies a name and a
 * numeric command ID, and all of them share one command-group GUID. Execution goes through
 * SolriNex.Command.Execute with that GUID and ID. Availability is read from the EnvDTE command
 * found under the same pair, except for Rename, which defers to VsRenameCommand, and
 * PromoteLocalVariable, which is turned off on newer versions.
 */
using System;
using System.ComponentModel;

using EnvDTE;

using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core {
	#region VS commands

	[EditorBrowsable(EditorBrowsableState.Never)]
	public abstract class VSRefactoring : Content.VSFeature {
		/// <summary>
		/// Every subclass's CommandID is resolved within this one group. The same string is used
		/// for both Execute and the Commands.Item lookup.
		/// </summary>
		public const string Guid = "{1496A755-94DE-11D0-8C3F-00C04FC2AAE2}";
		#region Interface
		public abstract string Name { get; }
		public abstract int CommandID { get; }
		#endregion
		/// <summary>
		/// Returns whatever SolriNex.Command.Execute reports for this group and ID.
		/// </summary>
		public override bool ExecuteCore() {
			return SolriNex.Command.Execute(CommandGUID, CommandID);
		}
		public override bool IsAvailable() {
			// Looks up the command on the DTE by group GUID and ID and returns its IsAvailable
			// flag, so every subclass that keeps this method depends on the command being
			// registered.
			EnvDTE.Command command = ((EnvDTE._DTE)SolriNex.ApplicationObject).Commands.Item(Guid, CommandID);
			return command.IsAvailable;
		}
		public static System.Guid CommandGUID { 
			// Parses the constant string into a new Guid on each read.
			get { return new System.Guid(Guid); }
		}
	}
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class VSRefactorRename : VSRefactoring {
		const string STR_Name = "Refactor.Rename";
		/// <summary>
		/// Availability comes from VsRenameCommand rather than the DTE lookup, and the command ID
		/// is fetched from VsRenameCommand on each read instead of being a constant.
		/// </summary>
		public override bool IsAvailable() {
			return VsRenameCommand.IsAvailable;
		}
		public override string Name { get { return STR_Name; } }
		public override  int CommandID { get { return VsRenameCommand.GetCommandID(); } }
	}
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class VSRefactorExtractMethod : VSRefactoring {
		const string STR_Name = "Refactor.ExtractMethod";
		public const int CmdID = 1551;
		public override string Name { get { return STR_Name; } }
		public override int CommandID { get { return CmdID; } }
	}
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class VSRefactorEncapsulateField : VSRefactoring {
		const string STR_Name = "Refactor.EncapsulateField";
		public const int CmdID = 1552;
		public override string Name { get { return STR_Name; } }
		public override int CommandID { get { return CmdID; } }
	}
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class VSRefactorExtractInterface : VSRefactoring {
		const string STR_Name = "Refactor.ExtractInterface";
		public const int CmdID = 1553;
		public override string Name { get { return STR_Name; } }
		public override int CommandID { get { return CmdID; } }
	}
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class VSRefactorPromoteLocalVariable : VSRefactoring {
		const string STR_Name = "Refactor.PromoteLocalVariable";
		public const int CmdID = 1554;
		public override string Name { get { return STR_Name; } }
		public override int CommandID { get { return CmdID; } }
		public override bool IsAvailable() {
			// Returns false on VS2010 and later versions before any command lookup, and uses the
			// base DTE check otherwise.
			if(SolriNex.VSSettings.VersionAtLeast(VisualStudioVersion.VS2010))
				return false;
			return base.IsAvailable();
		}
	}
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class VSRefactorRemoveParameters : VSRefactoring {
		const string STR_Name = "Refactor.RemoveParameters";
		public const int CmdID = 1555;
		public override string Name { get { return STR_Name; } }
		public override int CommandID { get { return CmdID; } }
	}
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class VSRefactorReorderParameters : VSRefactoring {
		const string STR_Name = "Refactor.ReorderParameters";
		public const int CmdID = 1556;
		public override string Name { get { return STR_Name; } }
		public override int CommandID { get { return CmdID; } }
	}
	#endregion
}
