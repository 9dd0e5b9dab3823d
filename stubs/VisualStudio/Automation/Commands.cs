// Stand-in of the host's commands (EnvDTE.Commands, Command): the named commands add-ins add, each run through
// its add-in (IDTCommandTarget: the host asks for its status, then has it execute), with its key bindings, and
// those of a package's command table, which the package runs.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using EnvDTE;

namespace VisualStudio.Automation {
	public sealed partial class Dte {
		HostCommands _Commands;
		public Commands Commands {
			get {
				if (_Commands == null)
					_Commands = new HostCommands(this);
				return _Commands;
			}
		}
		/// <summary>
		/// Runs a command by name: its add-in is asked for the command's status and, when it is enabled, runs it
		/// with the arguments; an unknown or disabled command is refused, as the host refuses it.
		/// </summary>
		public void ExecuteCommand(string CommandName, string CommandArgs) {
			HostCommand command = ((HostCommands)Commands).Find(CommandName);
			if (command == null)
				throw new COMException("Command \"" + CommandName + "\" is not valid.", unchecked((int)0x80004005));
			if (!command.IsAvailable)
				throw new COMException("Command \"" + CommandName + "\" is not available.", unchecked((int)0x80004005));
			if (!HostEvents.OnCommandExecuting(command.Guid, command.ID))
				return;
			if (command.Target == null)
				command.RunBuiltIn();
			else {
				object variantIn = string.IsNullOrEmpty(CommandArgs) ? null : CommandArgs;
				object variantOut = null;
				bool handled = false;
				command.Target.Exec(CommandName, vsCommandExecOption.vsCommandExecOptionDoDefault, ref variantIn, ref variantOut, ref handled);
			}
			HostEvents.OnCommandExecuted(command.Guid, command.ID);
		}
	}

	public sealed partial class HostCommands : Commands {
		readonly Dte _DTE;
		readonly List<HostCommand> _Commands = new List<HostCommand>();
		int _NextID = 0x100;

		public HostCommands(Dte dte) {
			_DTE = dte;
		}
		/// <summary>A command of the shell itself (the standard command group), which the shell runs.</summary>
		public HostCommand AddBuiltIn(string name, int id, System.Action run) {
			HostCommand command = new HostCommand(this, name, name, null, id, run);
			_Commands.Add(command);
			return command;
		}
		/// <summary>A command of a package's command table, under the name the host gives it; the package runs it.</summary>
		public HostCommand AddPackageCommand(string name, Guid group, int id, Microsoft.VisualStudio.OLE.Interop.IOleCommandTarget package) {
			HostCommand command = AddBuiltIn(name, id, delegate { package.Exec(ref group, (uint)id, 0, IntPtr.Zero, IntPtr.Zero); });
			command.Group = group.ToString("B").ToUpperInvariant();
			return command;
		}
		public DTE DTE { get { return _DTE; } }
		public DTE Parent { get { return _DTE; } }
		public int Count { get { return _Commands.Count; } }
		internal HostCommand Find(string name) {
			foreach (HostCommand command in _Commands)
				if (string.Equals(command.Name, name, StringComparison.OrdinalIgnoreCase))
					return command;
			return null;
		}
		/// <summary>A command of the add-in, named AddInProgID.Name; the add-in's Object runs it.</summary>
		public Command AddNamedCommand(AddIn AddInInstance, string Name, string ButtonText, string Tooltip, bool MSOButton, int Bitmap, ref object[] ContextUIGUIDs, int vsCommandDisabledFlagsValue) {
			IDTCommandTarget target = AddInInstance == null ? null : AddInInstance.Object as IDTCommandTarget;
			if (target == null)
				throw new ArgumentException("The add-in runs no commands.", "AddInInstance");
			string fullName = AddInInstance.ProgID + "." + Name;
			if (Find(fullName) != null)
				throw new ArgumentException("A command of that name exists.", "Name");
			HostCommand command = new HostCommand(this, fullName, ButtonText, target, _NextID++);
			_Commands.Add(command);
			return command;
		}
		internal void Remove(HostCommand command) {
			_Commands.Remove(command);
		}
		public Command Item(object index, int ID) {
			if (index is int)
				return _Commands[(int)index - 1];
			foreach (HostCommand candidate in _Commands)
				if (string.Equals(candidate.Guid, index as string, StringComparison.OrdinalIgnoreCase) && candidate.ID == ID)
					return candidate;
			HostCommand command = Find(index as string);
			if (command == null)
				throw new ArgumentException("No such command", "index");
			return command;
		}
		public IEnumerator GetEnumerator() {
			return _Commands.GetEnumerator();
		}
	}

	public sealed partial class HostCommand : Command {
		readonly HostCommands _Commands;
		readonly string _Name;
		readonly string _ButtonText;
		readonly IDTCommandTarget _Target;
		readonly int _ID;
		object[] _Bindings = new object[0];
		readonly System.Action _Run;
		/// <summary>The command group of a package's command; else the shell's or the add-ins' group.</summary>
		internal string Group;
		/// <summary>The shell's standard command group, of its own commands.</summary>
		const string StandardGroup = "{5EFC7975-14BC-11CF-9B2B-00AA00573819}";

		public HostCommand(HostCommands commands, string name, string buttonText, IDTCommandTarget target, int id) {
			_Commands = commands;
			_Name = name;
			_ButtonText = buttonText;
			_Target = target;
			_ID = id;
		}
		internal HostCommand(HostCommands commands, string name, string buttonText, IDTCommandTarget target, int id, System.Action run)
			: this(commands, name, buttonText, target, id) {
			_Run = run;
		}
		internal void RunBuiltIn() {
			if (_Run != null)
				_Run();
		}
		internal IDTCommandTarget Target { get { return _Target; } }
		public string Name { get { return _Name; } }
		public string LocalizedName { get { return _ButtonText; } }
		public string Guid { get { return Group ?? (_Target == null ? StandardGroup : "{1E58696E-C90F-11D2-AAB2-00C04F688DDE}"); } }
		public int ID { get { return _ID; } }
		public DTE DTE { get { return _Commands.DTE; } }
		public Commands Collection { get { return _Commands; } }
		/// <summary>"Scope::Keys" strings, as the Options dialog's Keyboard page sets them.</summary>
		public object Bindings { get { return _Bindings; } set { _Bindings = value as object[] ?? new object[0]; } }
		/// <summary>Asks the add-in: the command is available when it says it is supported and enabled.</summary>
		public bool IsAvailable {
			get {
				vsCommandStatus status = vsCommandStatus.vsCommandStatusSupported | vsCommandStatus.vsCommandStatusEnabled;
				if (_Target == null)
					return true;
				object text = null;
				_Target.QueryStatus(_Name, vsCommandStatusTextWanted.vsCommandStatusTextWantedNone, ref status, ref text);
				return (status & vsCommandStatus.vsCommandStatusSupported) != 0 && (status & vsCommandStatus.vsCommandStatusEnabled) != 0;
			}
		}
		public void Delete() {
			_Commands.Remove(this);
		}
		/// <summary>A button of the command on the bar at the 1-based place: clicking it runs the command.</summary>
		public object AddControl(object Owner, int Position) {
			HostCommandBar bar = (HostCommandBar)HostObject.Of(Owner);
			HostControl control = bar.Controls.Add(Microsoft.VisualStudio.CommandBars.MsoControlType.msoControlButton, Position - 1);
			control.Caption = _ButtonText;
			control.SetValue("OnAction", _Name);
			return control.Proxy;
		}
	}
}
