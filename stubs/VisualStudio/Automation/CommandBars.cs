// Stand-in of the host's command bars (Microsoft.VisualStudio.CommandBars): the main menu with its popups, the
// context menus and toolbars, their controls (buttons, popups, combo boxes) with 1-based indexes, InstanceIds, moves,
// deletion, and the clicks and changes a user makes; each object is a transparent proxy over a property bag.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Reflection;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using Microsoft.VisualStudio.CommandBars;

namespace VisualStudio.Automation {
	/// <summary>
	/// A host object of the command-bar model: members it handles itself go to Call; any other property keeps the
	/// value last set (or its type's default), and any other method is refused.
	/// </summary>
	public abstract class HostObject : RealProxy, IRemotingTypeInfo {
		readonly Dictionary<string, object> _Values = new Dictionary<string, object>();
		readonly Type[] _Types;

		protected HostObject(Type type, params Type[] castTypes) : base(type) {
			_Types = castTypes;
		}
		public object Proxy { get { return GetTransparentProxy(); } }
		internal IEnumerable<KeyValuePair<string, object>> Values { get { return new List<KeyValuePair<string, object>>(_Values); } }
		internal void SetValue(string name, object value) {
			_Values[name] = value;
		}
		protected object this[string name] {
			get { object value; _Values.TryGetValue(name, out value); return value; }
			set { _Values[name] = value; }
		}
		string IRemotingTypeInfo.TypeName { get { return GetType().Name; } set { } }
		bool IRemotingTypeInfo.CanCastTo(Type fromType, object o) {
			foreach (Type type in _Types)
				if (fromType.IsAssignableFrom(type))
					return true;
			return fromType.IsAssignableFrom(GetProxiedType());
		}
		/// <summary>The member being called.</summary>
		protected MethodInfo Method { get; private set; }
		/// <summary>A member this object answers itself: true with its result.</summary>
		protected abstract bool Call(string name, object[] args, out object result);

		public override IMessage Invoke(IMessage message) {
			IMethodCallMessage call = (IMethodCallMessage)message;
			MethodInfo method = (MethodInfo)call.MethodBase;
			object[] args = call.Args;
			object result;
			Method = method;
			try {
				if (!Call(call.MethodName, args, out result))
					result = Default(call.MethodName, args, method);
			}
			catch (Exception e) {
				return new ReturnMessage(e is TargetInvocationException ? e.InnerException : e, call);
			}
			return new ReturnMessage(result, args, args.Length, call.LogicalCallContext, call);
		}
		object Default(string name, object[] args, MethodInfo method) {
			switch (name) {
				case "GetHashCode": return RuntimeHelpers_GetHashCode();
				case "Equals": return ReferenceEquals(Proxy, args[0]);
				case "ToString": return GetType().Name;
				case "GetType": return GetProxiedType();
			}
			if (name.StartsWith("set_") && args.Length == 1) {
				_Values[name.Substring(4)] = args[0];
				return null;
			}
			if (name.StartsWith("get_") && args.Length == 0) {
				object value;
				if (_Values.TryGetValue(name.Substring(4), out value))
					return value;
				return method.ReturnType.IsValueType && method.ReturnType != typeof(void) ? Activator.CreateInstance(method.ReturnType) : null;
			}
			throw new NotImplementedException(GetProxiedType().Name + "." + name);
		}
		int RuntimeHelpers_GetHashCode() {
			return System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(this);
		}
		internal static HostObject Of(object proxy) {
			return proxy == null ? null : (HostObject)RemotingServices.GetRealProxy(proxy);
		}
	}

	/// <summary>The host's bars, 1-based, by index or name.</summary>
	public sealed class HostCommandBars : HostObject {
		readonly Dte _DTE;
		readonly List<HostCommandBar> _Bars = new List<HostCommandBar>();

		public HostCommandBars(Dte dte) : base(typeof(CommandBars)) {
			_DTE = dte;
			HostCommandBar menuBar = AddBar("MenuBar", MsoBarPosition.msoBarTop, MsoBarType.msoBarTypeMenuBar);
			foreach (string name in new string[] { "File", "Edit", "View", "Project", "Build", "Debug", "Tools", "Window", "Help" })
				menuBar.Controls.AddPopup("&" + name, name);
			foreach (string name in new string[] { "Code Window", "Project", "Solution", "Script Context", "ASPX Context", "ASPX Code Context", "XAML Editor", "CSSSource" })
				AddBar(name, MsoBarPosition.msoBarPopup, MsoBarType.msoBarTypePopup);
			AddBar("Standard", MsoBarPosition.msoBarTop, MsoBarType.msoBarTypeNormal);
		}
		internal Dte DTE { get { return _DTE; } }
		internal HostCommandBar AddBar(string name, MsoBarPosition position, MsoBarType type) {
			HostCommandBar bar = new HostCommandBar(this, name, position, type, null);
			_Bars.Add(bar);
			return bar;
		}
		/// <summary>The first bar of the name, its popups' bars included.</summary>
		public HostCommandBar Find(string name) {
			foreach (HostCommandBar bar in _Bars)
				if (bar.Name == name)
					return bar;
			foreach (HostCommandBar bar in _Bars) {
				HostCommandBar found = bar.FindBar(name);
				if (found != null)
					return found;
			}
			return null;
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = null;
			switch (name) {
				case "get_Count":
					result = _Bars.Count;
					return true;
				case "get_Item":
					if (args[0] is string) {
						HostCommandBar bar = Find((string)args[0]);
						if (bar == null)
							throw new ArgumentException("No command bar \"" + args[0] + "\".");
						result = bar.Proxy;
					}
					else
						result = _Bars[Convert.ToInt32(args[0]) - 1].Proxy;
					return true;
				case "Add":
					if (args[0] is string && Find((string)args[0]) != null && _Bars.Exists(b => b.Name == (string)args[0]))
						throw new ArgumentException("A command bar \"" + args[0] + "\" exists.");
					MsoBarPosition position = args[1] is MsoBarPosition ? (MsoBarPosition)args[1] : MsoBarPosition.msoBarFloating;
					// The MenuBar and Temporary arguments that Office's CommandBars.Add takes are
					// ignored in this stub.
					result = AddBar(args[0] as string ?? string.Empty, position, position == MsoBarPosition.msoBarPopup ? MsoBarType.msoBarTypePopup : MsoBarType.msoBarTypeNormal).Proxy;
					return true;
				case "ReleaseFocus":
					return true;
				case "GetEnumerator":
					result = _Bars.ConvertAll(b => b.Proxy).GetEnumerator();
					return true;
			}
			return false;
		}
		internal void Remove(HostCommandBar bar) {
			_Bars.Remove(bar);
		}
	}

	public sealed class HostCommandBar : HostObject {
		static int _NextId = 1;
		readonly HostCommandBars _Bars;
		readonly HostCommandBarControls _Controls;
		readonly HostControl _Popup;

		public HostCommandBar(HostCommandBars bars, string name, MsoBarPosition position, MsoBarType type, HostControl popup) : base(typeof(CommandBar)) {
			_Bars = bars;
			_Popup = popup;
			_Controls = new HostCommandBarControls(this);
			this["Name"] = name;
			this["NameLocal"] = name;
			this["Position"] = position;
			this["Type"] = type;
			this["Enabled"] = true;
			this["Visible"] = position != MsoBarPosition.msoBarPopup;
			this["Id"] = _NextId;
			this["InstanceId"] = _NextId++;
		}
		public string Name { get { return (string)this["Name"]; } }
		public HostCommandBarControls Controls { get { return _Controls; } }
		internal HostCommandBars Bars { get { return _Bars; } }
		internal HostCommandBar FindBar(string name) {
			foreach (HostControl control in _Controls.List)
				if (control.Bar != null) {
					if (control.Bar.Name == name)
						return control.Bar;
					HostCommandBar found = control.Bar.FindBar(name);
					if (found != null)
						return found;
				}
			return null;
		}
		/// <summary>The control with the caption (access keys ignored), its popups' bars included.</summary>
		public HostControl FindControl(string caption) {
			foreach (HostControl control in _Controls.List) {
				if (control.Caption != null && control.Caption.Replace("&", "") == caption.Replace("&", ""))
					return control;
				if (control.Bar != null) {
					HostControl found = control.Bar.FindControl(caption);
					if (found != null)
						return found;
				}
			}
			return null;
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = null;
			switch (name) {
				case "get_Controls":
					result = _Controls.Proxy;
					return true;
				case "get_Index":
					// Index here is 1 for the first bar found under its name and 0 for any other
					// bar, unlike Office, where a bar's Index is its place in the CommandBars
					// collection.
					result = _Bars.Find(Name) == this ? 1 : 0;
					return true;
				case "get_Parent":
					result = _Popup == null ? (object)_Bars.DTE : _Popup.Proxy;
					return true;
				// BuiltIn is true for every bar in this stub, including bars made with Add, unlike
				// Office, where custom bars report false.
				case "get_BuiltIn":
					result = true;
					return true;
				case "Delete":
					_Bars.Remove(this);
					return true;
				// Reset and ShowPopup do nothing in this stub, unlike Office, where Reset restores
				// a built-in bar's default controls and ShowPopup displays a popup bar.
				case "Reset":
				case "ShowPopup":
					return true;
				case "FindControl":
					// Only the Type, Tag and Recursive arguments are used in this stub: the Id and
					// Visible filters that Office's FindControl applies are ignored.
					result = Find(args[0] is MsoControlType ? (MsoControlType?)args[0] : null, args[2] as string, args[4] is bool && (bool)args[4]);
					return true;
			}
			return false;
		}
		object Find(MsoControlType? type, string tag, bool recursive) {
			foreach (HostControl control in _Controls.List) {
				if ((type == null || control.Kind == type) && (tag == null || tag == (string)control.Value("Tag")))
					return control.Proxy;
				if (recursive && control.Bar != null) {
					object found = control.Bar.Find(type, tag, true);
					if (found != null)
						return found;
				}
			}
			return null;
		}
	}

	public sealed class HostCommandBarControls : HostObject {
		readonly HostCommandBar _Bar;
		readonly List<HostControl> _List = new List<HostControl>();

		public HostCommandBarControls(HostCommandBar bar) : base(typeof(CommandBarControls)) {
			_Bar = bar;
		}
		public List<HostControl> List { get { return _List; } }
		internal HostControl AddPopup(string caption, string barName) {
			HostControl popup = Add(MsoControlType.msoControlPopup, _List.Count);
			popup.Caption = caption;
			popup.SetName(barName, caption);
			return popup;
		}
		/// <summary>A new control of the kind at the 0-based place.</summary>
		internal HostControl Add(MsoControlType kind, int index) {
			HostControl control = new HostControl(_Bar, kind);
			_List.Insert(Math.Max(0, Math.Min(index, _List.Count)), control);
			return control;
		}
		internal void Insert(HostControl control, int index) {
			control.Parent = _Bar;
			_List.Insert(Math.Max(0, Math.Min(index, _List.Count)), control);
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = null;
			switch (name) {
				case "get_Count":
					result = _List.Count;
					return true;
				case "get_Item":
					result = _List[Convert.ToInt32(args[0]) - 1].Proxy;
					return true;
				case "get_Parent":
					result = _Bar.Proxy;
					return true;
				case "Add":
					// The Id, Parameter and Temporary arguments are ignored in this stub, so every
					// added control is a new custom one, unlike Office, where a nonzero Id adds
					// the built-in control of that Id.
					MsoControlType kind = args[0] is MsoControlType ? (MsoControlType)args[0] : MsoControlType.msoControlButton;
					int before = args[3] is int ? (int)args[3] : _List.Count + 1;
					result = Add(kind, before - 1).Proxy;
					return true;
				case "GetEnumerator":
					result = _List.ConvertAll(c => c.Proxy).GetEnumerator();
					return true;
			}
			return false;
		}
	}

	/// <summary>A control: a button, a popup (with a bar of its own) or a combo box.</summary>
	public sealed class HostControl : HostObject {
		static int _NextInstanceId = 1000;
		readonly MsoControlType _Kind;
		readonly HostCommandBar _PopupBar;
		readonly List<string> _Items = new List<string>();
		HostCommandBar _Parent;
		Delegate _Click, _Change;

		public HostControl(HostCommandBar parent, MsoControlType kind) : base(typeof(CommandBarControl), CastType(kind)) {
			_Parent = parent;
			_Kind = kind;
			this["Caption"] = string.Empty;
			this["Tag"] = string.Empty;
			this["OnAction"] = string.Empty;
			this["Visible"] = true;
			this["Enabled"] = true;
			this["InstanceId"] = _NextInstanceId++;
			if (CastType(kind) == typeof(CommandBarPopup))
				_PopupBar = new HostCommandBar(parent.Bars, string.Empty, MsoBarPosition.msoBarPopup, MsoBarType.msoBarTypePopup, this);
		}
		/// <summary>A copy of the control: its values, items and popup's controls, under a new InstanceId.</summary>
		HostControl(HostCommandBar parent, MsoControlType kind, HostControl original) : this(parent, kind) {
			foreach (KeyValuePair<string, object> value in original.Values)
				if (value.Key != "InstanceId")
					this[value.Key] = value.Value;
			_Items.AddRange(original._Items);
			if (_PopupBar != null) {
				foreach (KeyValuePair<string, object> value in original._PopupBar.Values)
					if (value.Key != "InstanceId" && value.Key != "Id")
						_PopupBar.SetValue(value.Key, value.Value);
				foreach (HostControl control in original._PopupBar.Controls.List)
					_PopupBar.Controls.Insert(new HostControl(_PopupBar, control._Kind, control), _PopupBar.Controls.List.Count);
			}
		}
		static Type CastType(MsoControlType kind) {
			switch (kind) {
				case MsoControlType.msoControlButton: return typeof(CommandBarButton);
				case MsoControlType.msoControlDropdown:
				case MsoControlType.msoControlComboBox: return typeof(CommandBarComboBox);
				case MsoControlType.msoControlPopup:
				case MsoControlType.msoControlGraphicPopup:
				case MsoControlType.msoControlButtonPopup:
				case MsoControlType.msoControlSplitButtonPopup:
				case MsoControlType.msoControlSplitButtonMRUPopup: return typeof(CommandBarPopup);
			}
			return typeof(CommandBarControl);
		}
		public MsoControlType Kind { get { return _Kind; } }
		public HostCommandBar Bar { get { return _PopupBar; } }
		public HostCommandBar Parent { get { return _Parent; } internal set { _Parent = value; } }
		public string Caption { get { return (string)this["Caption"]; } set { this["Caption"] = value; } }
		public bool Visible { get { return (bool)this["Visible"]; } }
		public bool Enabled { get { return (bool)this["Enabled"]; } }
		public bool BeginGroup { get { return this["BeginGroup"] is bool && (bool)this["BeginGroup"]; } }
		public object Value(string name) { return this[name]; }
		public int Index { get { return _Parent.Controls.List.IndexOf(this) + 1; } }
		public bool IsDeleted { get { return _Parent == null; } }
		/// <summary>The items of a combo box.</summary>
		public IList<string> Items { get { return _Items; } }

		/// <summary>
		/// The user clicks the control: its click handlers run, and the host runs the control's command unless a
		/// handler cancelled that; a disabled or hidden control does nothing.
		/// </summary>
		public void Execute() {
			if (!Enabled || !Visible)
				return;
			bool cancelDefault = false;
			if (_Click != null) {
				object[] args = new object[] { Proxy, cancelDefault };
				_Click.DynamicInvoke(args);
				cancelDefault = (bool)args[1];
			}
			string command = (string)this["OnAction"];
			if (!cancelDefault && !string.IsNullOrEmpty(command))
				_Parent.Bars.DTE.ExecuteCommand(command, string.Empty);
		}
		/// <summary>The user picks or types a combo box's text.</summary>
		public void ChangeText(string text) {
			this["Text"] = text;
			this["ListIndex"] = _Items.IndexOf(text) + 1;
			if (_Change != null)
				_Change.DynamicInvoke(Proxy);
		}
		internal void SetName(string name, string localName) {
			_PopupBar.SetValue("Name", name);
			_PopupBar.SetValue("NameLocal", localName);
		}

		protected override bool Call(string name, object[] args, out object result) {
			result = null;
			// Execute called through the control's interface is not handled here and ends in
			// NotImplementedException, unlike Office, where it runs the control as a click does;
			// tests click through the public Execute method instead.
			switch (name) {
				case "get_Type":
					result = _Kind;
					return true;
				case "get_Index":
					result = Index;
					return true;
				case "get_Parent":
					result = _Parent == null ? null : _Parent.Proxy;
					return true;
				case "get_CommandBar":
				case "get_Controls":
					if (_PopupBar == null)
						return false;
					result = name == "get_Controls" ? _PopupBar.Controls.Proxy : _PopupBar.Proxy;
					return true;
				case "get_BuiltIn":
					result = this["BuiltIn"] is bool && (bool)this["BuiltIn"];
					return true;
				case "Delete":
					if (_Parent != null)
						_Parent.Controls.List.Remove(this);
					_Parent = null;
					return true;
				case "Move":
					// The moved control is a new one (its copy, with a new InstanceId and no handlers); this one goes.
					HostCommandBar target = args[0] == null || args[0] == Type.Missing ? _Parent : (HostCommandBar)Of(args[0]);
					int before = args[1] is int ? (int)args[1] : target.Controls.List.Count + 1;
					int at = before - 1;
					if (target == _Parent && Index - 1 < at)
						at--;
					HostControl moved = new HostControl(target, _Kind, this);
					_Parent.Controls.List.Remove(this);
					_Parent = null;
					target.Controls.Insert(moved, at);
					result = moved.Proxy;
					return true;
				case "add_Click":
					_Click = Delegate.Combine(_Click, (Delegate)args[0]);
					return true;
				case "remove_Click":
					_Click = Delegate.Remove(_Click, (Delegate)args[0]);
					return true;
				case "add_Change":
					_Change = Delegate.Combine(_Change, (Delegate)args[0]);
					return true;
				case "remove_Change":
					_Change = Delegate.Remove(_Change, (Delegate)args[0]);
					return true;
				case "AddItem":
					int index = args[1] is int && (int)args[1] > 0 ? (int)args[1] - 1 : _Items.Count;
					_Items.Insert(Math.Min(index, _Items.Count), (string)args[0]);
					return true;
				case "RemoveItem":
					_Items.RemoveAt((int)args[0] - 1);
					return true;
				case "Clear":
					_Items.Clear();
					return true;
				case "get_ListCount":
					result = _Items.Count;
					return true;
				case "get_List":
					result = _Items[(int)args[0] - 1];
					return true;
				case "set_List":
					_Items[(int)args[0] - 1] = (string)args[1];
					return true;
				case "get_BuiltInFace":
					result = this["Picture"] == null;
					return true;
				case "set_BuiltInFace":
					if ((bool)args[0]) {
						this["Picture"] = null;
						this["Mask"] = null;
					}
					return true;
			}
			return false;
		}
	}

}
