/*
 * Supplies DynamicLists to the host through three events: GetLists, GetNamedLists and
 * GetLanguageLists. Each On method returns null when its event has no handler. The args for
 * GetLists and GetNamedLists are created once, then reset and reused on later calls, while the
 * language args are new each time. The language ID "*Neutral*" is turned into an empty string
 * before handlers see it.
 */
using System;

using DevExpress.SolriNex.Core;
using System.ComponentModel;

namespace DevExpress.SolriNex.Extensions {
  public class DynamicListProvider : DynamicListProviderBase {
    #region Constructor
    public DynamicListProvider() { }
    public DynamicListProvider(IContainer container) {
      container.Add(this);
    }
    #endregion Constructor

    #region Properties

    #region ExtensionCategory
    protected override String ExtensionCategory {
      get { return "DynamicList"; }
    }
    #endregion

    #region Supported languages
    /// <summary>
    /// No handler means every language is accepted; otherwise the handler's Handled value decides.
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
    #endregion Properties

    #region GetNamedList/GetNamedListsEventArgs
    [Category("ZenmeRix"), Description("Handle this event to specify one or more custom DynamicLists associated with a given name.")]
    public event GetNamedListsEventHandler GetNamedLists;
    [Category("ZenmeRix"), Description("Handle this event to return one or more custom DynamicLists.")]
    public event GetListsEventHandler GetLists;
    /// <summary>
    /// Created on the first call and reset with ClearValues on later calls. The collection returned
    /// is read from this shared object.
    /// </summary>
    GetDynamicListsEventArgs _GetDynamicListsEventArgs = null;
    public override DynamicListCollection OnGetLists() {
      if (GetLists == null)
        return null;
      if (_GetDynamicListsEventArgs == null)
        _GetDynamicListsEventArgs = new GetDynamicListsEventArgs();
      else
        _GetDynamicListsEventArgs.ClearValues();
      GetLists(_GetDynamicListsEventArgs);
      return _GetDynamicListsEventArgs.Lists;
    }
    #endregion

    #region GetLanguageList/GetLanguageListsEventArgs
    public event GetLanguageDynamicListsEventHandler GetLanguageLists;
    /// <summary>
    /// Builds a new args object on every call, unlike the two reused args objects.
    /// </summary>
    public override LanguageDynamicLists OnGetLanguageDynamicLists(string languageID) {
      if (GetLanguageLists == null)
        return null;
      // Example: a host passing "*Neutral*" gives handlers an empty language ID, while "CSharp"
      // passes through as is.
      if (languageID == "*Neutral*")
        languageID = "";

      GetLanguageDynamicListsEventArgs ea = new GetLanguageDynamicListsEventArgs(languageID);
      GetLanguageLists(ea);
      return ea.LanguageDynamicLists;
    }
    #endregion

    #region GetList/GetListsEventArgs
    GetNamedDynamicListsEventArgs _GetNamedDynamicListsEventArgs = null;
    public override DynamicListCollection OnGetNamedLists(string name, string languageID) {
      if (GetNamedLists == null)
        return null;
      if (languageID == "*Neutral*")
        languageID = "";
      // Reused args get the new name and language through SetValues, so handlers always see the
      // current request.
      if (_GetNamedDynamicListsEventArgs == null)
        _GetNamedDynamicListsEventArgs =
          new GetNamedDynamicListsEventArgs(name, languageID);
      else
        _GetNamedDynamicListsEventArgs.SetValues(name, languageID);
      GetNamedLists(_GetNamedDynamicListsEventArgs);
      return _GetNamedDynamicListsEventArgs.Lists;
    }
    #endregion

    #region SupportsDynamicLists
    /// <summary>
    /// Only GetNamedLists counts here; a provider that handles just GetLists or GetLanguageLists
    /// reports false.
    /// </summary>
    public override bool SupportsDynamicLists {
      get {
        return !(GetNamedLists == null);
      }
    }
    #endregion

    #region LanguageSupported
    [Category("ZenmeRix"), Description(""
        + "Handle this optional event if you want to restrict your DynamicListProvider to one or more programming languages."
        + " If you do not handle this event, the ZenmeRix makes your DynamicListProvider available in all programming languages.")]
    public event LanguageSupportedEventHandler LanguageSupported;
    #endregion
  }
}
