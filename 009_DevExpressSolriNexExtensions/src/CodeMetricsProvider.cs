/*
 * Exposes one code metric to the host through events. The host calls the ICodeMetricProvider
 * members. GetValue raises GetMetricValue, and IsValidMetric raises IsValidMetric. Reading
 * Comparer raises GetMetricComparer. If no comparer is supplied, it falls back to
 * DefaultCodeMetricComparer, which orders elements by this provider's own metric values. Without a
 * LanguageSupported handler, every language is accepted. With one, the handler's Handled value
 * decides.
 */
using System;
using System.Collections;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using System.ComponentModel;

namespace DevExpress.SolriNex.Extensions {
  [DefaultEvent("GetMetricValue")]
  public class CodeMetricProvider : ProviderBase, ICodeMetricProvider {
    #region Constructors
    /// <summary>
    /// Adding itself to the container ties the component's disposal to that container.
    /// </summary>
    public CodeMetricProvider(IContainer container) {
      container.Add(this);
    }
    public CodeMetricProvider() { }
    #endregion

    #region ICodeMetricProvider realization

    #region Fields
    int _WarningValue;
    CalculateOption _CalculateOption;
    /// <summary>
    /// MetricGoal starts at Min, while WarningValue and CalculateOption start at their default
    /// values.
    /// </summary>
    MetricGoal _MetricGoal = MetricGoal.Min;
    #endregion Fields

    #region Methods
    /// <summary>
    /// Runs on every read of ICodeMetricProvider.Comparer. It falls back to the default comparer
    /// both when no handler is attached and when the handler leaves Comparer null.
    /// </summary>
    IComparer OnGetMetricComparer() {
      if (GetMetricComparer == null)
        return new DefaultCodeMetricComparer(this);
      // A fresh args object is created on each call, so Comparer starts null and a value from an
      // earlier call can't leak in.
      GetMetricComparerEventArgs ea = new GetMetricComparerEventArgs();
      GetMetricComparer(this, ea);
      IComparer result = ea.Comparer;
      if (result == null)
        return new DefaultCodeMetricComparer(this);
      return result;
    }
    #endregion Methods

    #region Properties

    #region ExtensionCategory
    protected override String ExtensionCategory {
      get { return "Code Metrics"; }
    }
    #endregion

    #region IsLanguageSupported
    /// <summary>
    /// With no handler the result is true. With a handler, the result is exactly what the handler
    /// leaves in Handled.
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

    #region Events

    #region GetMetricComparer/GetMetricComparerEventHandler
    [Category("ZenmeRix"), Description(""
        + "Handle this optional event to provide comparer for the code metric provider."
        + " The comparer should contain implementation dependent operations for the code metric provider.")]
    public event GetMetricComparerEventHandler GetMetricComparer;
    #endregion

    #region GetMetricValue/GetMetricValueEventHandler
    public event GetMetricValueEventHandler GetMetricValue;
    #endregion

    #region IsValidMetric/IsValidMetircEventHandler
    public event IsValidMetircEventHandler IsValidMetric;
    #endregion

    #region LanguageSupported
    [Category("ZenmeRix"), Description(""
        + "Handle this optional event if you want to restrict your code metric provider to one or more programming languages."
        + " If you do not handle this event, the ZenmeRix makes your code metric provider available in all programming languages.")]
    public event LanguageSupportedEventHandler LanguageSupported;
    #endregion

    #endregion Events
    #region Realization
    /// <summary>
    /// A null element throws. With no handler attached, IsValid keeps its false default, so no
    /// element counts as valid.
    /// </summary>
    bool ICodeMetricProvider.IsValidMetric(LanguageElement element) {
      if (element == null)
        throw new ArgumentNullException("element");
      ValidMetricEventArgs args = new ValidMetricEventArgs(element);
      if (IsValidMetric != null)
        IsValidMetric(this, args);
      return args.IsValid;
    }
    /// <summary>
    /// With no GetMetricValue handler every element scores 0. A handler that never sets Value also
    /// yields 0, the args default.
    /// </summary>
    int ICodeMetricProvider.GetValue(LanguageElement element) {
      if (element == null)
        throw new ArgumentNullException("element");
      if (GetMetricValue == null)
        return 0;
      GetMetricValueEventArgs args = new GetMetricValueEventArgs(element);
      GetMetricValue(this, args);
      return args.Value;
    }
    [
    Category("ZenmeRix"),
    Description("A threshold value indicating an excessively complex member when measured by this metric. This value is used for graphing member metrics.")
    ]
    public int WarningValue {
      get {
        return _WarningValue;
      }
      set {
        _WarningValue = value;
      }
    }
    public CalculateOption CalculateOption {
      get { return _CalculateOption; }
      set { _CalculateOption = value; }
    }
    public MetricGoal MetricGoal {
      get { return _MetricGoal; }
      set { _MetricGoal = value; }
    }
    /// <summary>
    /// Description, DisplayName and Name are passed through from the base component's own
    /// properties.
    /// </summary>
    String ICodeMetricProvider.Description {
      get { return Description; }
    }
    String ICodeMetricProvider.DisplayName {
      get { return DisplayName; }
    }
    /// <summary>
    /// Each read raises GetMetricComparer again, so a handler may return a different comparer every
    /// time.
    /// </summary>
    IComparer ICodeMetricProvider.Comparer {
      get { return OnGetMetricComparer(); }
    }
    int ICodeMetricProvider.WarningValue {
      get { return WarningValue; }
    }
    string ICodeMetricProvider.Name {
      get { return ProviderName; }
    }
    #endregion Realization
    #endregion ICodeMetricProvider realization
  }


  /// <summary>
  /// Sorts LanguageElements in descending order of the provider's metric, with null entries placed
  /// first. Each comparison calls GetValue twice, raising the provider's GetMetricValue event
  /// twice.
  /// </summary>
  class DefaultCodeMetricComparer : ICodeMetricComparer, IComparer {
    #region Constructor
    public DefaultCodeMetricComparer(ICodeMetricProvider provider) {
      _Provider = provider;
    }
    #endregion Constructor

    #region Fields
    const string
      STR_WrongElementException = "This code metric comparer expects LanguageElement descendant.";
    ICodeMetricProvider _Provider;
    #endregion Fields

    #region Methods
    int GetMetricValue(LanguageElement element) {
      return Provider.GetValue(element);
    }
    #endregion Methods

    #region IComparer realization
    /// <summary>
    /// Example: metric values 7 for x and 3 for y give -1, so x sorts before y. Two nulls are
    /// equal, and a lone null x gives -1.
    /// </summary>
    public int Compare(object x, object y) {
      if (x == null && y == null)
        return 0;
      if (x == null)
        return -1;
      if (y == null)
        return 1;
      // Any non-null argument that is not a LanguageElement throws ArgumentException naming that
      // parameter.
      if (!(x is LanguageElement))
        throw new ArgumentException(STR_WrongElementException, "x");
      if (!(y is LanguageElement))
        throw new ArgumentException(STR_WrongElementException, "y");
      int val_x = GetMetricValue((LanguageElement)x);
      int val_y = GetMetricValue((LanguageElement)y);
      if (val_x > val_y)
        return -1;
      if (val_x < val_y)
        return 1;
      return 0;
    }
    #endregion IComparer realization
    #region ICodeMetricComparer realization
    public ICodeMetricProvider Provider {
      get {
        return _Provider;
      }
    }
    #endregion ICodeMetricComparer realization
  }
}
