/*
 * Carries data between the code metric provider and its event handlers. Element data goes in
 * through the constructors. The handler answers with Value, IsValid or Comparer, and the provider
 * reads those back after raising the event.
 */
using System;
using System.Collections;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Extensions {
  public class GetMetricValueEventArgs : EventArgs {
    #region Fields
    LanguageElement _LanguageElement;
    int _Value;
    #endregion Fields
    #region Constructors
    public GetMetricValueEventArgs(LanguageElement element) {
      _LanguageElement = element;
    }
    #endregion Constructors
    #region Properties
    public LanguageElement LanguageElement {
      get { return _LanguageElement; }
    }
    public int Value {
      get { return _Value; }
      // Setting an equal value returns early. Since nothing else happens in the setter, the effect
      // matches a plain assignment.
      set {
        if (_Value == value)
          return;
        _Value = value;
      }
    }
    #endregion Properties
  }
  public class ValidMetricEventArgs : EventArgs {
    #region Fields
    LanguageElement _LanguageElement;
    /// <summary>
    /// Stays false unless a handler sets it, so a metric is invalid by default.
    /// </summary>
    public Boolean IsValid = false;
    #endregion Fields
    #region Constructors
    public ValidMetricEventArgs(LanguageElement element) {
      _LanguageElement = element;
    }
    #endregion Constructors
    #region Properties
    public LanguageElement LanguageElement {
      get {
        return _LanguageElement;
      }
    }
    #endregion Properties
  }
  public class GetMetricComparerEventArgs : EventArgs {
    #region Fields
    /// <summary>
    /// Null until a handler assigns it; the provider then substitutes its default comparer.
    /// </summary>
    IComparer _Comparer;
    #endregion Fields
    #region Constructors
    public GetMetricComparerEventArgs() { }
    #endregion Constructors
    #region Properties
    public IComparer Comparer {
      get {
        return _Comparer;
      }
      set {
        _Comparer = value;
      }
    }
    #endregion Properties
  }
}
