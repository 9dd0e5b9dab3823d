/*
 * Sorts a batch of suppression edits into enabled, disabled and issue-type-changed groups. The
 * batch holds two lists: scope edits and per-provider edits. Each public Has or Get method runs a
 * private filter over this instance. The filter builds a fresh list on every call, and nothing is
 * cached. The Has methods only test whether that list is non-empty. HasEnabledCodeIssues and
 * HasDisabledCodeIssues combine the scope test with the provider test.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.Core
{
  public class CodeIssueSuppressionChanges
  {
    /// <summary>
    /// A null changes argument yields an empty list; otherwise the call goes to the overload that
    /// filters the scope list.
    /// </summary>
    private List<ProviderSuppressionScopeChange> GetEnabledScopesList(CodeIssueSuppressionChanges changes)
    {
      List<ProviderSuppressionScopeChange> result = new List<ProviderSuppressionScopeChange>();
      if (changes == null)
        return result;
      return GetEnabledScopesList(changes.ScopeChanges);
    }

    /// <summary>
    /// Keeps only entries whose ChangeType is ScopeEnabled, in source order. A null sequence gives
    /// an empty list.
    /// </summary>
    private List<ProviderSuppressionScopeChange> GetEnabledScopesList(IEnumerable<ProviderSuppressionScopeChange> scopeChanges)
    {
      List<ProviderSuppressionScopeChange> result = new List<ProviderSuppressionScopeChange>();
      if (scopeChanges == null)
        return result;
      foreach (ProviderSuppressionScopeChange scopeLocation in scopeChanges)
        if (scopeLocation.ChangeType == ProviderSuppressionScopeChangeType.ScopeEnabled)
          result.Add(scopeLocation);
      return result;
    }

    /// <summary>
    /// Counts an edit as enabling in three cases: an EnableChange with Enabled true, a
    /// scope-changes edit holding at least one ScopeEnabled scope, or a language-set edit with any
    /// enabled language. Because `as` yields null for other types and for null entries, those are
    /// skipped without error.
    /// </summary>
    private List<ProviderSuppressionChange> GetEnabledProvidersList(CodeIssueSuppressionChanges changes)
    {
      List<ProviderSuppressionChange> result = new List<ProviderSuppressionChange>();
      if (changes == null)
        return result;
      if (changes.SuppressionChanges == null || changes.SuppressionChanges.Count == 0)
        return result;
      ProviderSuppressionEnableChange enableChange;
      ProviderSuppressionScopeChangesChange scopeChanges;
      List<ProviderSuppressionScopeChange> scopeLocations;
      ProviderSuppressionLanguageSetChange languageChange;
      // The checks run in order and continue after a match, so each edit is added at most once.
      // Example: an EnableChange with Enabled false fails the first condition, so it goes on to
      // the scope and language tests.
      foreach (ProviderSuppressionChange change in changes.SuppressionChanges) {
        enableChange = change as ProviderSuppressionEnableChange;
        if (enableChange != null && enableChange.Enabled) {
          result.Add(enableChange);
          continue;
        }
        scopeChanges = change as ProviderSuppressionScopeChangesChange;
        if (scopeChanges != null) {
          scopeLocations = GetEnabledScopesList(scopeChanges.ScopeChanges);
          // A scope-changes edit with no enabled scopes is not added here and still falls through
          // to the language test.
          if (scopeLocations != null && scopeLocations.Count > 0) {
            result.Add(change);
            continue;
          }
        }
        languageChange = change as ProviderSuppressionLanguageSetChange;
        if (languageChange != null && languageChange.HasEnabledLanguages)
          result.Add(change);
      }
      return result;
    }

    /// <summary>
    /// A null changes argument yields an empty list; otherwise the call goes to the overload that
    /// filters the scope list.
    /// </summary>
    private List<ProviderSuppressionScopeChange> GetDisabledScopesList(CodeIssueSuppressionChanges changes)
    {
      List<ProviderSuppressionScopeChange> result = new List<ProviderSuppressionScopeChange>();
      if (changes == null)
        return result;
      return GetDisabledScopesList(changes.ScopeChanges);
    }

    /// <summary>
    /// Mirrors the enabled-scope filter but keeps ScopeDisabled entries. A scope whose ChangeType
    /// is neither ScopeEnabled nor ScopeDisabled lands in neither list.
    /// </summary>
    private List<ProviderSuppressionScopeChange> GetDisabledScopesList(IEnumerable<ProviderSuppressionScopeChange> scopeChanges)
    {
      List<ProviderSuppressionScopeChange> result = new List<ProviderSuppressionScopeChange>();
      if (scopeChanges == null)
        return result;
      foreach (ProviderSuppressionScopeChange scopeLocation in scopeChanges)
        if (scopeLocation.ChangeType == ProviderSuppressionScopeChangeType.ScopeDisabled)
          result.Add(scopeLocation);
      return result;
    }

    /// <summary>
    /// Selects edits by ChangeType alone, matching CodeIssueTypeChanged, the value
    /// ProviderSuppressionIssueTypeChange reports.
    /// </summary>
    private List<ProviderSuppressionChange> GetTypeChangedProvidersList(CodeIssueSuppressionChanges changes)
    {
      List<ProviderSuppressionChange> result = new List<ProviderSuppressionChange>();
      if (changes == null)
        return result;
      if (changes.SuppressionChanges == null || changes.SuppressionChanges.Count == 0)
        return result;
      foreach (ProviderSuppressionChange change in changes.SuppressionChanges) {
        if (change.ChangeType == ProviderSuppressionChangeType.CodeIssueTypeChanged)
          result.Add(change);
      }
      return result;
    }

    /// <summary>
    /// Counterpart of the enabled filter. An EnableChange is added only when Enabled is false, and
    /// whether it is added or not, it stops further checks. Scope-changes edits count when any
    /// scope is ScopeDisabled, and language-set edits count when any language is disabled. The same
    /// edit can appear in both groups; for example, a scope-changes edit holding one ScopeEnabled
    /// and one ScopeDisabled scope.
    /// </summary>
    private List<ProviderSuppressionChange> GetDisabledProvidersList(CodeIssueSuppressionChanges changes)
    {
      List<ProviderSuppressionChange> result = new List<ProviderSuppressionChange>();
      if (changes == null)
        return result;
      if (changes.SuppressionChanges == null || changes.SuppressionChanges.Count == 0)
        return result;
      ProviderSuppressionEnableChange enableChange;
      ProviderSuppressionScopeChangesChange scopeChanges;
      List<ProviderSuppressionScopeChange> scopeLocations;
      ProviderSuppressionLanguageSetChange languageChange;
      foreach (ProviderSuppressionChange change in changes.SuppressionChanges) {
        enableChange = change as ProviderSuppressionEnableChange;
        if (enableChange != null) {
          if (!enableChange.Enabled)
            result.Add(change);
          continue;
        }
        scopeChanges = change as ProviderSuppressionScopeChangesChange;
        if (scopeChanges != null) {
          scopeLocations = GetDisabledScopesList(scopeChanges.ScopeChanges);
          if (scopeLocations != null && scopeLocations.Count > 0) {
            result.Add(change);
            continue;
          }
        }
        languageChange = change as ProviderSuppressionLanguageSetChange;
        if (languageChange != null && languageChange.HasDisabledLanguages)
          result.Add(change);
      }
      return result;
    }

    /// <summary>
    /// Short-circuits, so the provider list is built only when no scope is enabled.
    /// </summary>
    public bool HasEnabledCodeIssues() {
      return HasEnabledScopes() || HasEnabledProviders();
    }

    public bool HasEnabledScopes() {
      List<ProviderSuppressionScopeChange> enabledScopes = GetEnabledScopesList(this);
      return enabledScopes != null && enabledScopes.Count > 0;
    }

    public bool HasEnabledProviders() {
      List<ProviderSuppressionChange> enabledProviders = GetEnabledProvidersList(this);
      return enabledProviders != null && enabledProviders.Count > 0;
    }

    /// <summary>
    /// Short-circuits, so the provider list is built only when no scope is disabled.
    /// </summary>
    public bool HasDisabledCodeIssues() {
      return HasDisabledScopes() || HasDisabledProviders();
    }

    public bool HasDisabledScopes() {
      List<ProviderSuppressionScopeChange> enabledScopes = GetDisabledScopesList(this);
      return enabledScopes != null && enabledScopes.Count > 0;
    }

    public bool HasDisabledProviders() {
      List<ProviderSuppressionChange> enabledProviders = GetDisabledProvidersList(this);
      return enabledProviders != null && enabledProviders.Count > 0;
    }

    public bool HasTypeChangedProviders() {
      List<ProviderSuppressionChange> enabledProviders = GetTypeChangedProvidersList(this);
      return enabledProviders != null && enabledProviders.Count > 0;
    }

    /// <summary>
    /// Each getter returns a newly built list, so changing that list does not change ScopeChanges
    /// or SuppressionChanges.
    /// </summary>
    public IEnumerable<ProviderSuppressionScopeChange> GetEnabledScopes()
    {
      return GetEnabledScopesList(this);
    }

    public IEnumerable<ProviderSuppressionChange> GetEnabledProviders()
    {
      return GetEnabledProvidersList(this);
    }

    public IEnumerable<ProviderSuppressionScopeChange> GetDisabledScopes()
    {
      return GetDisabledScopesList(this);
    }

    public IEnumerable<ProviderSuppressionChange> GetDisabledProviders()
    {
      return GetDisabledProvidersList(this);
    }

    public IEnumerable<ProviderSuppressionChange> GetTypeChangedProviders()
    {
      return GetTypeChangedProvidersList(this);
    }

    /// <summary>
    /// Both lists are settable and may be null; every filter treats null or empty as no changes.
    /// </summary>
    public List<ProviderSuppressionScopeChange> ScopeChanges { get; set; }
    public List<ProviderSuppressionChange> SuppressionChanges { get; set; }
  }
}
