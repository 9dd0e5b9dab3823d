/*
 * Base for providers that stand for an editor state that can be activated, deactivated, suspended
 * and resumed. Subclasses supply those operations, IsActive, a context provider and RegisterState.
 * StateName is the provider name; its setter takes effect only in design mode, so at run time
 * assignments are silently ignored.
 */
using System.ComponentModel;

using EnvDTE;
using ZenmeRix = DevExpress.ZenmeRix;
using CodeUnits = DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Parser;
using DevExpress.ZenmeRix.Parser.CachedDOM;
using DevExpress.ZenmeRix.Parser.CachedDOM.Imported;
using Diagnostics = System.Diagnostics;
using Runtime = System.Runtime;
using VSCore = DevExpress.SolriNex.VSCore;

using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.Core
{
  public abstract class StateProviderBase : ProviderBase
  {
    #region Abstract Members
    protected abstract void RegisterState();
    [Browsable(false)]
    public abstract bool IsActive { get; }
    public abstract void Activate();
    public abstract void Deactivate();
    public abstract void Suspend();
    public abstract void Resume();
    public abstract ContextProviderBase StateContext { get; }
    #endregion

    [Description("The name of the state")]
    [Category("Design")]
    public string StateName
    {
      get { return this.ProviderName; }
      set
      {
        if (DesignMode)
          ProviderName = value;
      }
    }
  }
}
