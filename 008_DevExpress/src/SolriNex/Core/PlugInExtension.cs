/*
 * Turns a designer component into a plug-in extension that the SolriNex registry knows about, and
 * persists its Enabled flag. When designer initialization ends, EndInit records the calling
 * assembly and InstallExtension asks ProductManager whether loading is allowed; only then do
 * RegisterExtension and the InitializeExtension hook run. Disposal undoes the registration. The
 * Enabled flag is stored under the extension's _Name in storage taken from the parent collection:
 * it is read back at registration and written on each set. The proxy-related virtuals default to
 * treating the object as its own real extension, and a lazily built PropertyStore holds extra
 * properties that HasPropertyValue matches against.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Reflection;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.SolriNex.Core.Design;
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.Core
{
	public class PlugInExtension : Component, ISupportInitialize
	{
		#region Constructors
		/// <summary>
		/// Calls Add on the container directly, so container must not be null; the container then
		/// disposes this component along with itself.
		/// </summary>
		protected PlugInExtension(IContainer container)
		{
			container.Add(this);
		}

		protected PlugInExtension()
		{
		}
		#endregion

		#region Private methods
		void ISupportInitialize.BeginInit()
		{
			this.BeginInit();
		}

		void ISupportInitialize.EndInit()
		{
			// GetCallingAssembly is read inside the explicit interface member, so the assembly
			// passed on is the one that invoked ISupportInitialize.EndInit, and it later reaches
			// ProductManager.CanLoadExtension.
			Assembly callingAssembly = Assembly.GetCallingAssembly();
			EndInit(callingAssembly);
		}
		#endregion
		#region Protected methods
		protected override void Dispose(bool disposing)
		{
			// Unregistration happens only on explicit disposal, while the link to the parent
			// collection is cleared in both paths after base disposal.
			if (disposing)
				UnregisterExtension();
			base.Dispose(disposing);
			_ParentCollection = null;
		}
		/// <summary>
		/// Skipped when Register is false, in the designer, or before SolriNex is initialized. A
		/// failed registration is logged, not thrown, and the Enabled state is still read from
		/// storage, defaulting to true.
		/// </summary>
		private void RegisterExtension()
		{
			if (!_Register || DesignMode || !SolriNex.Initialized)
			{
				return;
			}
			try
			{
				SolriNex.PlugInExtensions.Register(this);
				_IsRegistered = true;
			}
			catch (Exception e)
			{
				LogBase<Log>.SendException(string.Format("An exception occurred while registering plug-in extension, \"{0}\"", _Name), e);
			}
			// This runs even when Register threw, so Enabled is still loaded for a failed
			// registration; with no parent collection _Enabled keeps its current value, which is
			// false for a new instance.
			if (_ParentCollection != null) {
				using (DecoupledStorage storage = _ParentCollection.GetStorage()) {
					_Enabled = storage.ReadBoolean(_Name, "Enabled", true);
				}
			}
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		public void UnregisterExtension() {
			// Uses the same guards as registration plus IsRegistered, so calling it for an
			// extension that never registered does nothing.
			if (DesignMode || !SolriNex.Initialized || !IsRegistered) return;
			try {
				SolriNex.PlugInExtensions.Unregister(this);
			}
			catch (Exception e) {
				LogBase<Log>.SendException(e);
			}
			finally {
				// The flag is cleared in finally, so a failing Unregister still leaves the
				// extension marked unregistered and a repeated call returns at the guard.
				_IsRegistered = false;
			}
		}

		protected virtual void InstallExtension(Assembly callingAssembly)
		{
			// When the load check refuses, neither RegisterExtension nor InitializeExtension runs,
			// so IsRegistered stays false and the InitializeExtension hook is never called.
			if (!ProductManager.CanLoadExtension(callingAssembly, this, _Name))
			{
				LogBase<Log>.SendError("{0} extension is not allowed to load.", _Name);
				return;
			}
			RegisterExtension();
			InitializeExtension();
		}
		protected virtual void InitializeExtension()
		{
		}
		protected virtual void BeginInit()
		{
		}

		protected virtual void EndInit()
		{
            // The parameterless overload passes null as the calling assembly; how the load check
            // treats null is up to ProductManager.
            InstallExtension(null);
		}

		protected virtual void EndInit(Assembly callingAssembly)
		{
			InstallExtension(callingAssembly);
		}

		protected virtual void SetDescription(string value)
		{
			_Description = value;
		}

		protected virtual void SetDisplayName(string value)
		{
			_DisplayName = value;
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		protected internal virtual string ExtensionCategory { get { return string.Empty; } }

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		protected internal PlugInExtensionCollection ParentCollection
		{
			get { return _ParentCollection; }
			set
			{
				_ParentCollection = value;
				// When this object stands in for another extension, the collection is passed on so
				// both refer to the same one; the base RealExtensionValid is false, so a plain
				// extension only stores it.
				if (RealExtensionValid)
					RealExtension.ParentCollection = value;
			}
		}
		#endregion
		#region Internal methods
		protected internal PropertyStore Properties
		{
			get
			{
				// Created on first read, so GetProperties returns null until Properties is read or
				// SetProperties assigns a store.
				if (_Properties == null)
					_Properties = new PropertyStore();
				return _Properties;
			}
		}

		internal bool HasPropertyValue(PropertyValue prop, bool matchPartialValue)
		{
			if (_Properties == null)
				return false;
			// Without a store nothing matches. With matchPartialValue the stored value only has to
			// contain prop.Value, e.g. a stored "CSharp,Basic" matches "Basic" because IndexOf
			// returns 7; otherwise the two must be equal.
			return matchPartialValue ? _Properties[prop.Name].IndexOf(prop.Value) >= 0 : _Properties[prop.Name] == prop.Value;
		}

		internal void SetProperties(PropertyStore properties)
		{
			_Properties = properties;
		}
		#endregion
		#region Virtual Internal methods
		internal virtual bool IsProxy()
		{
			return false;
		}

		internal virtual bool RealExtensionValid
		{
			get { return false; }
		}

		internal virtual PlugInExtension RealExtension
		{
			get { return this; }
		}

		internal virtual PlugInExtension GetRealExtension(out bool shouldBeRemoved)
		{
			// The base extension is its own real extension and never asks to be removed.
			shouldBeRemoved = false;
			return this;
		}
		#endregion
		#region External methods
		[EditorBrowsable(EditorBrowsableState.Never)]
		public PropertyStore GetProperties()
		{
			return _Properties;
		}
		public override string ToString()
		{
			return _Name;
		}
		#endregion

		#region Private variables
		private PlugInExtensionCollection _ParentCollection;
		private bool _Enabled;
		private bool _IsRegistered;
		private PropertyStore _Properties;
		#endregion

		#region Private Methods
		private bool ShouldSerializeDisplayName()
		{
			// Used by designer serialization: DisplayName is written only when it is set and
			// differs from _Name, because the getter already falls back to _Name.
			return (_DisplayName != string.Empty) && (_DisplayName != null) && (_DisplayName != _Name);
		}
		#endregion
		#region Protected Properties
		/// <summary>
		/// Determines if an extension should be loaded/registered/initialized
		/// </summary>
		private bool _Register = true;

		/// <summary>
		/// A long description that explains the purpose of an extension
		/// </summary>
		private string _Description = string.Empty;

		/// <summary>
		/// A long name that's easier to understand than the programmatic name
		/// </summary>
		protected string _DisplayName = string.Empty;

		/// <summary>
		/// A non-localizable, non-visible internal programmatic name - used to persist state
		/// </summary>
		protected internal string _Name = string.Empty;
		#endregion
		#region Public Properties

		[Category("ZenmeRix"), Localizable(true)]
		[Editor(typeof(TextEditor), typeof(System.Drawing.Design.UITypeEditor))]
		[Description("Text describing the purpose or behavior of this plug-in extension. This text may appear inside the User Guide, configuration UI, or the About box.")]
		public string Description
		{
			get { return _Description; }
			set
			{
				if (_Description == value)
					return;
				SetDescription(value);
			}
		}
		[Category("ZenmeRix"), Localizable(true)]
		[Description("A text name that identifies this extension. This text may appear inside the User Guide, configuration UI, or the About box.")]
		public string DisplayName
		{
			get
			{
				// A null or empty display name is replaced by _Name and stored, so after the first
				// read the field holds the name.
				if ((_DisplayName == null) || (_DisplayName == string.Empty))
					_DisplayName = _Name;
				return _DisplayName;
			}
			set { SetDisplayName(value); }
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool Enabled
		{
			get { return this._Enabled; }
			set
			{
				// The value is kept in memory even without a parent collection; it is persisted
				// only when a collection is attached, in section _Name under key "Enabled".
				this._Enabled = value;
				if (_ParentCollection == null)
					return;
				using (DecoupledStorage storage = _ParentCollection.GetStorage()) {
					storage.WriteBoolean(_Name, "Enabled", _Enabled);
				}
			}
		}
		[Category("ZenmeRix")]
		[Description("If true, this extension will be available to the ZenmeRix - otherwise, it'll be hidden.")]
		public bool Register
		{
			get { return _Register; }
			set { _Register = value; }
		}
		[Browsable(false)]
		public bool IsRegistered
		{
			get { return _IsRegistered; }
		}
		[Browsable(false)]
		public string Category
		{
			get { return ExtensionCategory; }
		}
		[Browsable(false)]
		public string FullName
		{
			get
			{
				if (_ParentCollection == null) return _Name;
				// Path.Combine joins with the directory separator, e.g. category "Achievements"
				// and name "Trophies" gives "Achievements\Trophies" on Windows.
				return System.IO.Path.Combine(_ParentCollection.Category, _Name);
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public string Name
		{
			get { return _Name; }
		}
		#endregion
		[EditorBrowsable(EditorBrowsableState.Never)]
		public void ResetDisplayName()
		{
			_DisplayName = _Name;
		}
	}
}
