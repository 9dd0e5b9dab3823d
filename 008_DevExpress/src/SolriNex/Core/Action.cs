/*
 * Represents one named command as a designer-usable component that holds its display settings,
 * status flags and parameters, and registers itself in ISupportInitialize.EndInit when not in
 * design mode. The DoExecute overloads all funnel into the four-argument overload, which either
 * routes to help or to OnExecute; OnExecute raises Execute between global before and after
 * notifications. Status queries go through OnQueryStatus, which fills a reused args object from
 * the flag properties, lets QueryStatus handlers adjust it and copies the result back to the
 * caller. A menu button is created either as a plain container button or as a control bound to a
 * Visual Studio Command. Its Click is wired to run the action and is unhooked when the button is
 * disposed or replaced through AssignMenuButton.
 */
using System;
using System.ComponentModel;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Menus;
using EnvDTE;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.VSCore;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.SolriNex.Core.Design;
using DevExpress.ZenmeRix.Controls.Utils.Design;
using DevExpress.SolriNex.StructuralParser;
using Log = DevExpress.SolriNex.Diagnostics.Commands.Log;

namespace DevExpress.SolriNex.Core {
	/// <summary>
	/// DefaultEvent makes a designer double-click on the component wire the Execute event.
	/// </summary>
	[DefaultEvent("Execute")]
	public class Action : System.ComponentModel.Component, ISupportInitialize {
		bool _Registered = false;
		bool _RegisterInVS = false;
		bool _Invisible = false;
		bool _Latched = false;
		bool _Ninched = false;
		bool _RegisterInCR = true;
		bool _RegisterMenuButton = true;
		string _ActionName = String.Empty;
		string _ButtonText = String.Empty;
		string _Description = String.Empty;
		/// <summary>
		/// Starts at 1 and is overwritten with the button's resulting Index when a
		/// PositionMenuButton handler places the button.
		/// </summary>
		int _Position = 1;
		string _ParentMenu = String.Empty;
		/// <summary>
		/// Created once and never replaced; each DoExecute overload either clears its values or
		/// fills them from the supplied parameters.
		/// </summary>
		ParameterCollection _Parameters = new ParameterCollection();
		bool _Supported = true;
		bool _Enabled = true;
		/// <summary>
		/// Holds both the bitmap and its transparent color; null means neither is set, and the
		/// Image and ImageBackColor setters create it when first needed.
		/// </summary>
		TransparentBitmap _Image = null;
		ToolbarAction _ToolbarItem = new ToolbarAction();
		bool _VisibleToUsers = true;
		bool _UseFeatureUI = true;
		string _GroupName = String.Empty;
		/// <summary>
		/// -1 is the default; SetButtonFace passes it with _Image to the bitmap helper.
		/// </summary>
		int _ImageIndex = -1;
		/// <summary>
		/// These three args objects are created on first use and then reused by every later call
		/// instead of being allocated per call.
		/// </summary>
		QueryStatusEventArgs _QueryStatusArgs;
		ExecuteEventArgs _ExecuteEventArgs;
		CheckActionAvailabilityEventArgs _AvailabilityEventArgs;
		/// <summary>
		/// Whenever this is set through CreateButton or AssignMenuButton, ehMenuButton_Click is
		/// attached to its Click event.
		/// </summary>
		IMenuButton _MenuButton;
		VsCommonBar _CommonMenu;
		/// <summary>
		/// True when the button is a control bound to a Visual Studio command; in that case
		/// OnAction and ShortcutText are not written by this class.
		/// </summary>
		bool _IsVsCommand = false;
#region Events
		/// <summary>
		/// Backing delegates for the custom event accessors; every raising method checks for null
		/// first, because null means no handlers.
		/// </summary>
		CommandExecuteEventHandler _Execute;
		ShowHelpEventHandler _ShowHelp;
		QueryStatusEventHandler _QueryStatus;
		QueryStatusEventHandler _BeforeQueryStatus;
		CheckActionAvailabilityEventHandler _CheckAvailability;
		PositionMenuButtonEventHandler _PositionMenuButton;

		[Description("Occurs when this action is executed.")]
		public event CommandExecuteEventHandler Execute {
			// Delegate.Combine with a null first argument returns the added handler, and Remove of
			// the last handler returns null.
			add { _Execute = (CommandExecuteEventHandler)System.Delegate.Combine(_Execute, value); }
			remove { _Execute = (CommandExecuteEventHandler)System.Delegate.Remove(_Execute, value); }
		}
		public event ShowHelpEventHandler ShowHelp {
			add { _ShowHelp = (ShowHelpEventHandler)System.Delegate.Combine(_ShowHelp, value); }
			remove { _ShowHelp = (ShowHelpEventHandler)System.Delegate.Remove(_ShowHelp, value); }
		}
		public event QueryStatusEventHandler QueryStatus {
			add { _QueryStatus = (QueryStatusEventHandler)System.Delegate.Combine(_QueryStatus, value); }
			remove { _QueryStatus = (QueryStatusEventHandler)System.Delegate.Remove(_QueryStatus, value); }
		}
		public event QueryStatusEventHandler BeforeQueryStatus {
			add { _BeforeQueryStatus = (QueryStatusEventHandler)System.Delegate.Combine(_BeforeQueryStatus, value); }
			remove { _BeforeQueryStatus = (QueryStatusEventHandler)System.Delegate.Remove(_BeforeQueryStatus, value); }
		}
		public event CheckActionAvailabilityEventHandler CheckAvailability {
			add { _CheckAvailability = (CheckActionAvailabilityEventHandler)System.Delegate.Combine(_CheckAvailability, value); }
			remove { _CheckAvailability = (CheckActionAvailabilityEventHandler)System.Delegate.Remove(_CheckAvailability, value); }
		}
		[Description("Occurs when the menu button for this action is being positioned within its parent menu or toolbar. Handling this, allows precise positioning of the menu button.")]
		public event PositionMenuButtonEventHandler PositionMenuButton {
			add { _PositionMenuButton = (PositionMenuButtonEventHandler)System.Delegate.Combine(_PositionMenuButton, value); }
			remove { _PositionMenuButton = (PositionMenuButtonEventHandler)System.Delegate.Remove(_PositionMenuButton, value); }
		}
#endregion // Events
		public Action() { }
		/// <summary>
		/// Adding to the container makes the container dispose this component along with itself.
		/// </summary>
		public Action(System.ComponentModel.IContainer container) : this() {
			container.Add( this );
		}
		void ISupportInitialize.BeginInit() { BeginInit(); }
		void ISupportInitialize.EndInit() {
			// The calling assembly, typically the code that invoked EndInit, is the identity that
			// the permission check is made against.
			System.Reflection.Assembly callingAssembly = System.Reflection.Assembly.GetCallingAssembly();
			// When refused, the error is logged and the method returns before both registration
			// and the protected EndInit hook.
			if( !CanRegisterAction( callingAssembly ) ) {
				Log.SendError( "{0} action is not allowed to register.", _ActionName );
				return;
			}
			// Registration is skipped in design mode or when ActionName is empty; a failure in
			// Register is logged, not rethrown, so EndInit below still runs.
			if( !DesignMode && _ActionName != "" ) {
				if( SolriNex.Command != null ) {
					// Register this action...
					try {
						SolriNex.Command.Register( this );
					}
					catch( Exception exception ) {
						Log.SendException( String.Format( "RegisterIfNeeded: Exception raised calling SolriNex.RegisterCommand for the {0} command.", _ActionName ), exception );
					}
				}
			}
			EndInit();
		}
		/// <summary>
		/// A click runs the parameterless DoExecute, so Parameters is cleared and no input value is
		/// passed.
		/// </summary>
		private void ehMenuButton_Click(object sender, MenuButtonClickEventArgs e) { DoExecute(); }
		/// <summary>
		/// The On* methods route exceptions thrown by event handlers here; the default only logs
		/// them with the event and action names.
		/// </summary>
		protected virtual void HandleException(string aEventName, System.Exception aException) {
			Log.SendException( String.Format( "Exception thrown in a handler for the {0} event. Command: {1}.", aEventName, _ActionName ), aException );
		}
		protected virtual bool CanRegisterAction(System.Reflection.Assembly callingAssembly) {
			return ProductManager.CanLoadExtension(callingAssembly, this, _ActionName);
		}
		/// <summary>
		/// BeginInit runs unconditionally, but EndInit is reached only after the registration
		/// permission check passes.
		/// </summary>
		protected virtual void BeginInit() { }
		protected virtual void EndInit() { }

		/// <summary>
		/// The click handler is detached before the button is deleted, so the deleted button no
		/// longer calls back into this action.
		/// </summary>
		protected override void Dispose(bool disposing) {
			if (disposing) {
				if (_MenuButton != null) {
					_MenuButton.Click -= new MenuButtonClickEventHandler(ehMenuButton_Click);
					_MenuButton.Delete();
					_MenuButton = null;
				}
			}
			base.Dispose (disposing);
		}
		/// <summary>
		/// Copies the caption and the tag onto the button only when they differ ordinally, then
		/// applies the image. For plain buttons it also sets OnAction and shortcut text. With
		/// ActionName "Foo", Tag becomes "DX.Foo" and OnAction becomes "DX.Action.Foo".
		/// </summary>
		void SetMenuButtonProperties(bool isVsCommand) {
			if(_MenuButton == null)
				return;
			if (!String.Equals(_MenuButton.Caption, _ButtonText, StringComparison.Ordinal))
				_MenuButton.Caption = _ButtonText;
			string tag = GetTag();
			if (!String.Equals(_MenuButton.Tag, tag, StringComparison.Ordinal))
				_MenuButton.Tag = tag;
	
			SetButtonFace();
			_IsVsCommand = isVsCommand;
			if (!_IsVsCommand) {
				_MenuButton.OnAction = DXAction;
				_MenuButton.ShortcutText =GetShortcutText();
			}
		}
		void SetButtonFace() {
			if(_MenuButton == null)
				return;
			// The face and the ImageAndText style are applied only for a present, non-empty, valid
			// bitmap; otherwise the button keeps its current face and style.
			TransparentBitmap bitmap = TransparentBitmapHelper.GetAnyBitmap16x16( ImageIndex, _Image );
			if(bitmap != null && bitmap.Bitmap != null && !bitmap.IsEmptyBitmap && bitmap.IsValidBitmap) {
				_MenuButton.Style = ButtonStyle.ImageAndText;
				// A mask bitmap, when there is one, is passed along so SetFace can apply
				// transparency from it.
				if (bitmap.MaskBitmap == null)
					_MenuButton.SetFace(bitmap.Bitmap);
				else
					_MenuButton.SetFace(bitmap.Bitmap,bitmap.MaskBitmap);
			}
		}
		/// <summary>
		/// Joins the key names bound to ActionName with ", "; two bindings named A and B give "A,
		/// B".
		/// </summary>
		private string GetShortcutText() { return SolriNex.StrUtil.SeparateValues(SolriNex.Key.ActionToKeyNames(_ActionName), ", "); }
		/// <summary>
		/// Returns null for a null container. With a Command, it tries a command-bound control at
		/// the position and falls back to a plain button, and it skips the positioning step.
		/// Without a Command, it creates a plain button and lets a PositionMenuButton handler place
		/// it, recording the button's Index in _Position. If there is no handler, it moves the
		/// button to the given position instead.
		/// </summary>
		protected internal virtual IMenuButton CreateMenuButton(Command command, IMenuContainer container, int position) {
			if(container == null)
				return null;
			if(command != null) {
				if(!CreateVsCommandButton(command, container, position))
					CreateButton(container);
				return _MenuButton;
			}
			CreateButton(container);
			if(_PositionMenuButton != null) {
				_PositionMenuButton(new PositionMenuButtonEventArgs(container, _MenuButton));
				_Position = _MenuButton.Index;
			}
			else
				_MenuButton.MoveTo(position);
			return _MenuButton;
		}
		private void CreateButton(IMenuContainer container) {
			try {
				_MenuButton = container.AddButton();
				SetMenuButtonProperties(false);
				_MenuButton.Click += new MenuButtonClickEventHandler(ehMenuButton_Click);
			}
			catch(Exception e) {
				Log.SendException(e);
			}
		}
		/// <summary>
		/// Finds the MenuBar either as the container itself or as a popup's Bar. Any exception,
		/// including one from a missing bar, is logged with the command name, bar name and
		/// position, and is reported as false so the caller falls back to a plain button.
		/// </summary>
		private bool CreateVsCommandButton(Command command, IMenuContainer container, int position) {
			// These start empty so the failure message can still be formatted when the exception
			// occurs before they are read.
			string commandName = String.Empty;
			string barName = String.Empty;
			MenuBar bar = container as MenuBar;
			if(bar == null && container is IMenuPopup)
				bar = (container as IMenuPopup).Bar;
			try {
				commandName = command.Name;
				barName = bar.Name;
				IMenuControl controlForCommand = Manager.Menus.CreateControlForCommand(command, bar, position);
				// The as-cast leaves _MenuButton null when the control is not an IMenuButton;
				// SetMenuButtonProperties then returns early, and true is still returned.
				_MenuButton = controlForCommand as IMenuButton;
				SetMenuButtonProperties(true);
			}
			catch(Exception e) {
				string message = string.Format("Can not create control for command: {0}, {1}, {2}", commandName, barName, position);
				Log.SendException(message, e);
				return false;
			}
			return true;
		}
		/// <summary>
		/// Uses the "DX.Action." prefix, unlike GetTag's "DX." prefix; AssignMenuButton checks both
		/// values separately.
		/// </summary>
		private string DXAction {
			get { return "DX.Action." + _ActionName; }
		}
		/// <summary>
		/// Unlike AssignMenuButton, this setter swaps the button without attaching or detaching the
		/// click handler.
		/// </summary>
		internal IMenuButton MenuButtonObject {
			get { return _MenuButton; }
			set { _MenuButton = value; }
		}
		protected internal virtual IMenuButton MenuButton { get { return _MenuButton; } }
		protected internal bool IsVsCommand { get { return _IsVsCommand; } set { _IsVsCommand = value; } }
		/// <summary>
		/// Only plain buttons get their shortcut text refreshed, matching SetMenuButtonProperties,
		/// which sets it only for them.
		/// </summary>
		internal virtual void ShortcutUpdated() {
			if(_MenuButton != null && !_IsVsCommand)
				_MenuButton.ShortcutText = GetShortcutText();
		}
		internal string GetTag() {
			return "DX." + _ActionName;
		}
		/// <summary>
		/// Adopts an existing button only when its caption, tag, OnAction and shortcut text all
		/// equal what this action would set on it; otherwise the call is ignored. Re-assigning the
		/// already owned button is a no-op. Otherwise the handler moves from the old button to the
		/// new one, so only one button triggers this action.
		/// </summary>
		internal void AssignMenuButton(IMenuButton button) {
			if(button == null)
				return;
			if(button.Caption != ButtonText || button.Tag != GetTag())
				return;
			if(button.OnAction != DXAction)
				return;
			if(button.ShortcutText != GetShortcutText())
				return;
			if(_MenuButton == button)
				return;
			if(_MenuButton != null)
				_MenuButton.Click -= new MenuButtonClickEventHandler(ehMenuButton_Click);
			_MenuButton = button;
			_MenuButton.Click += new MenuButtonClickEventHandler(ehMenuButton_Click);
		}

		public virtual void DoQueryStatus(vsCommandStatusTextWanted neededText, ref vsCommandStatus status, ref object commandText) { OnQueryStatus(neededText, ref status, ref commandText); }
		/// <summary>
		/// Handled is preset to true, so the caller sees the call as handled even when no ShowHelp
		/// handler is attached; handler changes are copied back through the ref arguments.
		/// </summary>
		public virtual void DoShowHelp(ref object aVarIn, ref object aVarOut, ref bool aHandled) {
			ShowHelpEventArgs e = new ShowHelpEventArgs();
			e.VarIn = aVarIn;
			e.VarOut = aVarOut;
			e.Handled = true;
			e.Action = this;
			OnShowHelp(e);
			aVarIn = e.VarIn; aVarOut = e.VarOut; aHandled = e.Handled;
		}
		public virtual void DoExecute(vsCommandExecOption executeOption, ref object varIn, ref object varOut, ref bool handled) {
			// A ShowHelp request never reaches Execute handlers; it is answered through DoShowHelp
			// instead.
			if(executeOption == vsCommandExecOption.vsCommandExecOptionShowHelp) {
				DoShowHelp(ref varIn, ref varOut, ref handled);
				return;
			}
			OnExecute(executeOption, ref varIn, ref varOut, ref handled);
		}
		/// <summary>
		/// The overloads taking ref objects or nothing clear Parameters first, and all of them run
		/// with the DoDefault option.
		/// </summary>
		public virtual void DoExecute(ref object aVarIn, ref object aVarOut, ref bool aHandled) {
			Parameters.ClearValues();
			DoExecute(vsCommandExecOption.vsCommandExecOptionDoDefault, ref aVarIn, ref aVarOut, ref aHandled);
		}
		public virtual void DoExecute(ref object aVarIn, ref object aVarOut) {
			bool handled = false;
			Parameters.ClearValues();
			DoExecute(vsCommandExecOption.vsCommandExecOptionDoDefault, ref aVarIn, ref aVarOut, ref handled);
		}
		public virtual void DoExecute(ref object aVarIn) {
			object varOut = null;
			bool handled = false;
			Parameters.ClearValues();
			DoExecute(vsCommandExecOption.vsCommandExecOptionDoDefault, ref aVarIn, ref varOut, ref handled);
		}
		/// <summary>
		/// The string and string[] overloads fill Parameters from the argument and also pass the
		/// raw argument on as varIn.
		/// </summary>
		public virtual void DoExecute(string parameters, ref bool handled) {
			object varIn = parameters;
			Parameters.AssignValues(parameters);
			object varOut = null;
			DoExecute(vsCommandExecOption.vsCommandExecOptionDoDefault, ref varIn, ref varOut, ref handled);
		}
		public virtual void DoExecute(string[] parameters, ref bool handled) {
			object varIn = parameters;
			Parameters.AssignValues(parameters);
			object varOut = null;
			DoExecute(vsCommandExecOption.vsCommandExecOptionDoDefault, ref varIn, ref varOut, ref handled);
		}
		public virtual void DoExecute(string aParameters) {
			object varIn = aParameters;
			Parameters.AssignValues(aParameters);
			object varOut = null;
			bool handled = false;
			DoExecute(vsCommandExecOption.vsCommandExecOptionDoDefault, ref varIn, ref varOut, ref handled);
		}
		public virtual void DoExecute(ref bool aHandled) {
			object varIn = null;
			object varOut = null;
			Parameters.ClearValues();
			DoExecute(vsCommandExecOption.vsCommandExecOptionDoDefault, ref varIn, ref varOut, ref aHandled);
		}
		public virtual void DoExecute() {
			object varIn = null;
			object varOut = null;
			bool handled = false;
			Parameters.ClearValues();
			DoExecute(vsCommandExecOption.vsCommandExecOptionDoDefault, ref varIn, ref varOut, ref handled);
		}
		/// <summary>
		/// Resets Available to true and loads the parameters into the reused args before each
		/// check. ClearValues runs in finally, so the parameters are cleared even when a handler
		/// throws. Such an exception is not caught here and reaches the caller.
		/// </summary>
		public virtual bool GetAvailability(string parameters) {
			if(_AvailabilityEventArgs == null)
				_AvailabilityEventArgs = new CheckActionAvailabilityEventArgs(this);
			_AvailabilityEventArgs.Action = this;
			_AvailabilityEventArgs.Available = true;
			_AvailabilityEventArgs.SetParameters(parameters);
			try {
				return OnCheckAvailability(_AvailabilityEventArgs);
			}
			finally {
				_AvailabilityEventArgs.ClearValues();
			}
		}
		/// <summary>
		/// Without a button this is a no-op and Registered keeps its value; otherwise the button is
		/// deleted and Registered is set to false.
		/// </summary>
		public void DeleteMenuButton() {
			if(_MenuButton == null)
				return;
			_MenuButton.Delete();
			_MenuButton = null;
			Registered = false;
		}
		public void UpdateButtonFace() {
			SetButtonFace();
		}
		public override string ToString() {
			return _ActionName;
		}
		/// <summary>
		/// With no Execute handlers it returns at once, leaving varIn, varOut and handled as
		/// passed. PromptUser maps to PromptUser, DoPromptUser maps to DoNotPrompt, and every other
		/// option maps to Default. Handled is preset to true for the handlers.
		/// </summary>
		public virtual void OnExecute(vsCommandExecOption executeOption, ref object varIn, ref object varOut, ref bool handled) {
			if(_Execute == null)
				return;
			if(_ExecuteEventArgs == null)
				_ExecuteEventArgs = new ExecuteEventArgs();
			ActionPromptOption option = ActionPromptOption.Default;
			switch (executeOption) {
				case vsCommandExecOption.vsCommandExecOptionPromptUser:
					option = ActionPromptOption.PromptUser;
					break;
				case vsCommandExecOption.vsCommandExecOptionDoPromptUser:
					option = ActionPromptOption.DoNotPrompt;
					break;
			}
			_ExecuteEventArgs.SetValues(option, this, varIn, varOut, true);
			// Results are copied back only when the before hook and the handlers complete. A
			// thrown exception sets handled to false and is logged, and the after notification in
			// finally runs in every case.
			try {
				try {
					EventNexus.OnBeforeActionExecute(_ExecuteEventArgs);
					_Execute(_ExecuteEventArgs);
					varIn = _ExecuteEventArgs.VarIn;
					varOut = _ExecuteEventArgs.VarOut;
					handled = _ExecuteEventArgs.Handled;
				}
				catch(Exception e) {
					handled = false;
					HandleException("Execute", e);
				}
			}
			finally {
				EventNexus.OnAfterActionExecute(_ExecuteEventArgs);
			}
		}
		/// <summary>
		/// A null args yields false; with no handlers the result is true regardless of
		/// args.Available; otherwise the handlers decide through Available.
		/// </summary>
		public virtual bool OnCheckAvailability(CheckActionAvailabilityEventArgs args) {
			if(args == null)
				return false;
			if(_CheckAvailability == null)
				return true;
			_CheckAvailability(args);
			return args.Available;
		}
		public virtual void OnShowHelp(ShowHelpEventArgs ea) {
			if(_ShowHelp == null)
				return;
			try {
				_ShowHelp(ea);
			}
			catch(Exception e) {
				HandleException("ShowHelp", e);
			}
		}
		public virtual void OnBeforeQueryStatus(QueryStatusEventArgs ea) {
			if(_BeforeQueryStatus == null)
				return;
			try {
				_BeforeQueryStatus(ea);
			}
			catch(Exception e) {
				HandleException("BeforeQueryStatus", e);
			}
		}
		/// <summary>
		/// Order: DoDefaultQueryStatus computes the defaults, which includes raising
		/// BeforeQueryStatus; QueryStatus handlers may then override them; finally both values are
		/// copied back.
		/// </summary>
		public virtual void OnQueryStatus(vsCommandStatusTextWanted neededText, ref vsCommandStatus status, ref object commandText) {
			if(_QueryStatusArgs == null)
				_QueryStatusArgs = new QueryStatusEventArgs();
			_QueryStatusArgs.SetValues(this, neededText, status, commandText);
			DoDefaultQueryStatus(_QueryStatusArgs);
			if(_QueryStatus != null)
				try {
					_QueryStatus(_QueryStatusArgs);
				}
				catch(Exception e) {
					HandleException("QueryStatus", e);
				}
			status = _QueryStatusArgs.Status;
			commandText = _QueryStatusArgs.ActionText;
		}
		/// <summary>
		/// BeforeQueryStatus is raised first so handlers can change Supported, Enabled and the
		/// other flags before GetStatus reads them. For None or Status text requests only Status is
		/// recomputed. For any other request only ActionText is set, and the status stays as passed
		/// in.
		/// </summary>
		protected virtual void DoDefaultQueryStatus(QueryStatusEventArgs ea) {
			OnBeforeQueryStatus(ea);
			if(ea.NeededText == vsCommandStatusTextWanted.vsCommandStatusTextWantedNone) {
				ea.Status = GetStatus();
				return;
			}
			if(ea.NeededText == vsCommandStatusTextWanted.vsCommandStatusTextWantedStatus) {
				ea.Status = GetStatus();
				return;
			}
			ea.ActionText = GetNeededText();
		}
		protected virtual object GetNeededText() {
			return ActionName;
		}
		/// <summary>
		/// Builds the status bits from the flags. With the defaults, Supported and Enabled give
		/// Supported|Enabled. With Supported false and Invisible true, the result is
		/// Unsupported|Invisible|Enabled.
		/// </summary>
		protected virtual vsCommandStatus GetStatus() {
			vsCommandStatus status;
			if(_Supported)
				status = vsCommandStatus.vsCommandStatusSupported;
			else
				status = vsCommandStatus.vsCommandStatusUnsupported;
			if(_Invisible)
				status = status | vsCommandStatus.vsCommandStatusInvisible;
			if(_Enabled)
				status = status | vsCommandStatus.vsCommandStatusEnabled;
			if(_Latched)
				status = status | vsCommandStatus.vsCommandStatusLatched;
			if(_Ninched)
				status = status | vsCommandStatus.vsCommandStatusNinched;
			return status;
		}

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool Registered { get { return _Registered; } set { _Registered = value; } }
		[DefaultValue(false), Description("Registers this action as a Visual Studio command. If false, you can still bind a keystroke to this action in the SolriNex Options dialog on the Shortcuts page. If true, this action will be available in the Visual Studio Options dialog on the Keyboard page. If you want to place this action in a menu or on a command bar, then you must set this property to true."), Category("Registration")]
		public virtual bool RegisterInVS { get { return _RegisterInVS; } set { _RegisterInVS = value; } }
		[Category("Registration"), Description("Registers this action with SolriNex. If false, this action may still be available in the Visual Studio Options dialog on the Keyboard page. If you want to place this action in a menu or on a command bar, then you must set this property to true. If true, you can bind a keystroke to this action in the SolriNex Options dialog on the Shortcuts page."), DefaultValue(true)]
		public virtual bool RegisterInCR { get { return _RegisterInCR; } set { _RegisterInCR = value; } }
		[DefaultValue(true), Description("Registers this menu button for Visual Studio command. It works only if option RegisterInVS is set to true."), Category("Registration")]
		public virtual bool RegisterMenuButton { get { return _RegisterMenuButton; } set { _RegisterMenuButton = value; } }
		[Category("UI"), RefreshProperties(RefreshProperties.All), Description("Sets the name of the parenting command bar. If you want to create a menu item for this action, specify the name of the parenting command bar here (e.g., \"Tools\"). Note, parent bar is created in CommonMenu."), DefaultValue("")]
		public virtual string ParentMenu {
			get { return _ParentMenu; }
			// Assigning the current value returns early without changing anything.
			set { if(_ParentMenu == value) return; _ParentMenu = value; }
		}
		[Category("SolriNex"), Description("Parameters for this action. Users can specify parameters on the SolriNex Shortcuts options page."), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public virtual ParameterCollection Parameters { get { return _Parameters; } }
		[Category("UI"), DefaultValue(1), Description("Sets the position for this action in the specified ParentMenu. The first position is one. If you specify zero for this value, the item will appended to the end of the menu. If you specify a negative number, the menu item position will be calculated from the end of the menu (e.g., if Position equals -1 then this menu item will be inserted before the last entry).")]
		public virtual int Position { get { return _Position; } set { _Position = value; } }
		[DefaultValue(false), Category("Default"), Description("Sets the indeterminate state (neither checked nor cleared) for this command in the current context. You can change this property in a BeforeQueryStatus event handler.")]
		public virtual bool Ninched { get { return _Ninched; } set { _Ninched = value; } }
		[DefaultValue(false), Category("Default"), Description("Sets the latched (e.g., selected or checked) state for this command in the current context. You can change this property in a BeforeQueryStatus event handler.")]
		public virtual bool Latched { get { return _Latched; } set { _Latched = value; } }
		[Category("Default"), DefaultValue(true), Description("Sets the enabled state for this command in the current context. You can change this property in a BeforeQueryStatus event handler.")]
		public virtual bool Enabled { get { return _Enabled; } set { _Enabled = value; } }
		[Category("UI"), DefaultValue(null), Description("Sets the bitmap image for this action. Action images are optional, but can be useful for menu items and toolbar buttons inside the IDE.")]
		public virtual System.Drawing.Bitmap Image {
			get {
				if(_Image == null)
					return null;
				return _Image.Bitmap;
			}
			// Null drops the whole wrapper, the transparent color included; the first bitmap
			// creates the wrapper, and later ones replace only its bitmap and keep the color.
			set {
				if(value == null)
					_Image = null;
				else if(_Image == null) {
					if(value != null)
						_Image = new TransparentBitmap(value);
				}
				else
					_Image.Bitmap = value;
			}
		}
		[Category("UI"), Description("Sets the image background color for this action. It is used to determine which color is to be treated as transparent in the bitmap assigned to the Image property.")]
		public virtual System.Drawing.Color ImageBackColor { 
			get { 
				if(_Image == null) 
					return System.Drawing.Color.Empty; 
				return _Image.TransparentColor; 
			} 
			// Empty with no bitmap drops the wrapper; with no wrapper, one is created from the
			// color alone; otherwise only the color changes.
			set {
				if(value == System.Drawing.Color.Empty && Image == null)
					_Image = null;
				else if(_Image == null)
					_Image = new TransparentBitmap(value);
				else
					_Image.TransparentColor = value;
			}
		}
		/// <summary>
		/// These follow the Reset&lt;Property&gt; naming that designers use to reset a property;
		/// ResetImage also discards the transparent color.
		/// </summary>
		public void ResetImageBackColor() { if(_Image == null) return; _Image.TransparentColor = System.Drawing.Color.Empty; }
		public void ResetImage() { _Image = null; }
		[DefaultValue(false), Category("Default"), Description("Sets the visibility for this action.")]
		public virtual bool Invisible { get { return _Invisible; } set { _Invisible = value; } }
		[DefaultValue(true), Description("Indicates if this action is supported in the current context. You can change this property in a BeforeQueryStatus event handler."), Category("Default")]
		public virtual bool Supported { get { return _Supported; } set { _Supported = value; } }
		[Category("Default"), DefaultValue(""), Description("The name of the action.")]
		public virtual string ActionName { get { return _ActionName; } set { _ActionName = value; } }
		[Category("Default"), DefaultValue(""), Description("The name of the action group.")]
		public virtual string GroupName { get { return _GroupName; } set { _GroupName = value; } }
		[Category("Default"), DefaultValue(""), Description("The text for buttons and menu items associated with this action.")]
		public virtual string ButtonText { get { return _ButtonText; } set { _ButtonText = value; } }
		[Editor(typeof(TextEditor), typeof(System.Drawing.Design.UITypeEditor)), Description("A hint associated with this action."), DefaultValue(""), Category("Default")]
		public virtual string Description { get { return _Description; } set { _Description = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TransparentBitmap TransparentBitmap { get { return _Image; } }
		[Description(""), Category("UI"), RefreshProperties(RefreshProperties.All)]
		public virtual VsCommonBar CommonMenu { get { return _CommonMenu; } set { if(_CommonMenu == value) return; _CommonMenu = value; } }
		[Category("UI"), Description("If true, this Action will be visible to users, and appear in the command list on the Shortcuts options page, and will also be documented in the user guide. Setting this property to false will prevent this Action from appearing in the command list, however bindings to this Action can still be established by typing in the Action name."), DefaultValue(true)]
		public virtual bool VisibleToUsers { get { return _VisibleToUsers; } set { _VisibleToUsers = value; } }
		[Category("UI"), Description("Use Feature UI before execute this action."), DefaultValue(true)]
		public virtual bool UseFeatureUI { get { return _UseFeatureUI; } set { _UseFeatureUI = value; } }
		[Category("UI"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public virtual ToolbarAction ToolbarItem {
			get {
				return _ToolbarItem;
			}
			set {
				_ToolbarItem = value;
			}
		}
		[TypeConverter(typeof(ImageCollectionImagesConverter)), Browsable(false)]
		public object Images { get { return SharedImages.Images16x16; } }
		[Editor(typeof(ImageIndexesEditor), typeof(System.Drawing.Design.UITypeEditor)), ImageList("Images"), DefaultValue(-1)]
		public int ImageIndex {
			get {
				return _ImageIndex;
			}
			set {
				_ImageIndex = value;
			}
		}
	}
}
