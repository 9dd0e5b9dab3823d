/*
 * Lets a host ask whether a named context holds by raising events. IsContextSatisfied loads the
 * parameter string into the Parameters collection. It then raises ContextSatisfied and then
 * AfterContextSatisfied with the same args, and reads Satisfied last. Without a ContextSatisfied
 * handler the context is never satisfied. Language support follows the same handler-or-true rule
 * as the other providers.
 */
using System;
using DevExpress.SolriNex.Core;
using System.ComponentModel;

namespace DevExpress.SolriNex.Extensions {
  [DefaultEvent("ContextSatisfied")]
  public class ContextProvider : ContextProviderBase {
    #region Construction
    public ContextProvider(IContainer container) {
      container.Add(this);
    }

    public ContextProvider() { }
    #endregion Construction
    #region Properties

    #region ExtensionCategory
    protected override String ExtensionCategory {
      get { return "Context"; }
    }
    #endregion

    #region Parameters

    /// <summary>
    /// One collection is kept for the component's lifetime, and every IsContextSatisfied call
    /// overwrites it through Assign.
    /// </summary>
    ParameterCollection parameters = new ParameterCollection();

    [
      Category("SolriNex"),
      Localizable(true),
      Description("Parameters for this context provider. Users can specify parameters right-clicking the context picker."),
      DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
    ]
    public ParameterCollection Parameters {
      get { return parameters; }
    }

    #endregion

    #endregion Properties

    #region Events
    #region ContextSatisfied

    [Category("SolriNex"), Description("Handle this event to specify whether your context or state is satisfied (true or false).")]
    public event ContextSatisfiedEventHandler ContextSatisfied;

    /// <summary>
    /// Hidden from the editor and raised only when a ContextSatisfied handler is also attached,
    /// always after it.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)] public event ContextSatisfiedEventHandler AfterContextSatisfied;

    #endregion
    #region LanguageSupported
    [Category("ZenmeRix"), Description(""
        + "Handle this optional event if you want to restrict your context to one or more programming languages."
        + " If you do not handle this event, the ZenmeRix makes your context available in all programming languages.")]
    public event LanguageSupportedEventHandler LanguageSupported;
    #endregion

    #endregion Events

    #region IsContextSatisfied (work method)
    public override bool IsContextSatisfied(String parameters) {
      // Parameters are assigned before the handler check, so they reflect the latest call even
      // when no handler runs.
      Parameters.Assign(parameters);
      bool result = false;
      if (ContextSatisfied != null) {
        ContextSatisfiedEventArgs ea = GetContextSatisfiedArgs(Parameters);
        ContextSatisfied(ea);
        // Because it runs after ContextSatisfied and before Satisfied is read, this handler can
        // override the answer.
        if (AfterContextSatisfied != null)
          AfterContextSatisfied(ea);
        result = ea.Satisfied;
      }
      return result;
    }
    #endregion

    #region IsLanguageSupported
    /// <summary>
    /// No handler means every language is accepted; otherwise the result is the handler's Handled
    /// value.
    /// </summary>
    public override bool IsLanguageSupported(string languageID) {
      bool result = true;
      if (LanguageSupported != null) {
        LanguageSupportedEventArgs ea = GetLanguageSupportedArgs(languageID);
        LanguageSupported(ea);
        result = ea.Handled;
      }
      return result;
    }
    #endregion
  }
}
