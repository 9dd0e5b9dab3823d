/*
 * A provider edit listing the languages switched on and off for one provider. Either array may be
 * null or empty, which both Has properties treat as no languages; the suppression filters use
 * those properties to group the edit.
 */
namespace DevExpress.SolriNex.Core
{
  public class ProviderSuppressionLanguageSetChange : ProviderSuppressionChange
  {
    public ProviderSuppressionLanguageSetChange(string providerName) : base(providerName)
    {
    }

    public override ProviderSuppressionChangeType ChangeType
    {
      get { return ProviderSuppressionChangeType.LanguageSetChanged; }
    }

    public string[] EnabledLanguages { get; set; }

    public string[] DisabledLanguages { get; set; }

    public bool HasDisabledLanguages {
      get {
        return DisabledLanguages != null && DisabledLanguages.Length > 0;
      }
    }
    public bool HasEnabledLanguages {
      get {
        return EnabledLanguages != null && EnabledLanguages.Length > 0;
      }
    }

    /// <summary>
    /// Searches DisabledLanguages linearly, ignoring case. A null or empty ID returns false, and
    /// EnabledLanguages is not consulted.
    /// </summary>
    public bool IsDisabled(string languageID) {
      if (string.IsNullOrEmpty(languageID) || !HasDisabledLanguages)
        return false;
      for (int i = 0; i < DisabledLanguages.Length; i++)
        if (string.Compare(DisabledLanguages[i], languageID, true) == 0)
          return true;
      return false;
    }
  }
}
