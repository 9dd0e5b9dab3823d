/*
 * Exposes a ColorSettingGroup as a component: Items, Name and the three events forward directly to
 * the one group created with the provider, so configuring the component configures that group.
 */
using System;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core {
  [ToolboxItem(true)]
  public class ColorSettingGroupProvider : Component, ISupportInitialize {
    private System.ComponentModel.Container components = null;
	  public ColorSettingGroupProvider() : this(null) { }
    private ColorSettingGroup _Group = new ColorSettingGroup();
    public ColorSettingGroupProvider(System.ComponentModel.IContainer container) {
      if (container != null) {
        container.Add(this);
      }
      InitializeComponent();
    }
    private void InitializeComponent() {
      components = new System.ComponentModel.Container();
    }
    protected override void Dispose(bool disposing) {
      if (disposing && components != null) {
        components.Dispose();
      }
      base.Dispose(disposing);
    }
    #region ISupportInitialize Members
    void ISupportInitialize.BeginInit() {
    }
    /// <summary>
    /// Registers the wrapped group only when initialization ends, after Items, Name and handlers
    /// have been set; in design mode nothing is registered.
    /// </summary>
    void ISupportInitialize.EndInit() {
      if (_Group != null && !DesignMode)
        _Group.RegisterExtension();
    }
    #endregion
    /// <summary>
    /// Content visibility makes the designer serialize the settings inside the collection rather
    /// than assign a new collection.
    /// </summary>
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
    public ColorSettingCollection Items { get { return _Group.Items; } }
    public string Name { 
      get { return _Group.Name; } 
      set { _Group.SetName(value); } 
    }
    public event EventHandler<ColorSettingsChangedEventArgs> Changed { add { _Group.Changed += value; } remove { _Group.Changed -= value; } }
		public event EventHandler<CollectDefaultColorSettingsEventArgs> CollectDefaults { add { _Group.CollectDefaults += value; } remove { _Group.CollectDefaults -= value; } }
		public event EventHandler<PrepareColorSettingPreviewProviderEventArgs> PreparePreviewProvider { add { _Group.PreparePreviewProvider += value; } remove { _Group.PreparePreviewProvider -= value; } }
	}
}
