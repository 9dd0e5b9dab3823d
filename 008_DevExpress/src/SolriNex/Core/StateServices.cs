/*
 * Tracks which state providers are active by means of a stack created on first use and dropped
 * when the service is finalized. ActivateState pushes a state unless it is already the active one,
 * so repeating the same activation does not stack it twice. DeactivateState leaves popping that
 * state to the stack. Providers returns the extensions registered under the "StateServices"
 * category, typed as state providers.
 */
using System;

using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.Core
{
  public class StateServices : Service
  {
    public const string ExtensionCategory = "StateServices";
    public StateServices()
      : base()
    {
    }
    #region Init
    protected internal override void InitializeService(InitializeCause cause)
    { }
    protected internal override void FinalizeService(FinalizeCause cause)
    {
      // The next access to StateStack creates a fresh, empty stack.
      _StateStack = null;
    }
    protected internal override string Name
    {
      get { return "States"; }
    }
    #endregion


    #region Public Methods
    public void ActivateState(StateProviderBase state)
    {
      if (ActiveState != state)
        this.StateStack.Push(state);
    }
    public  void DeactivateState(StateProviderBase state)
    {
      this.StateStack.Pop(state);
    }
    public bool IsActive(StateProviderBase state)
    {
      return state == ActiveState;
    }

    public bool InStack(StateProviderBase state)
    {
      return StateStack != null && StateStack.InStack(state);
    }

    public bool InStack(string stateName)
    {
      return StateStack != null && StateStack.InStack(stateName);
    }
    #endregion

    #region Properties
    public StateProviderBase[] Providers
    {
      get
      {
        // Empty until SolriNex is initialized. The array copy casts each element and throws if one
        // is not a StateProviderBase.
        PlugInExtension[] extensions = SolriNex.PlugInExtensions[StateServices.ExtensionCategory];
        StateProviderBase[] providers = new StateProviderBase[extensions.Length];
        extensions.CopyTo(providers, 0);
        return providers;
      }
    }
    private StateStack _StateStack;
    public StateStack StateStack
    {
      get
      {
        if (_StateStack == null)
          _StateStack = new StateStack();
        return _StateStack;
      }
    }
    public StateProviderBase ActiveState
    {
      get { return this.StateStack.ActiveState; }
    }
    #endregion
  }
}
