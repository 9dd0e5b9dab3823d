/*
 * Describes one options page: its category, page name, user level and quick-settings support,
 * either read from a page class by reflection or given directly. The reflection path calls the
 * class's static GetCategory and GetPageName methods and reads its attributes. Category and name
 * combine into a path-style FullName, which collections compare on and which also serves as the
 * unique ID for the load-on-demand base. CreateInstance builds the page and falls back to an
 * error-details page if construction throws.
 */
using System;
using System.IO;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.Core {
  public class OptionsPageType : LoadOnDemandType {
    const string STR_CategoryMethod = "GetCategory";
    const string STR_PageNameMethod = "GetPageName";
    private string _Category;
    private string _PageName;
    private UserLevel _Level;
    private OptionsPage _Page;
    private bool _SupportsQuickSettings;

    public OptionsPageType(Type type)
      : base(type) {
      if (type == null)
        throw new ArgumentNullException("type");
      if (!type.IsSubclassOf(typeof(OptionsPage)))
        throw new ArgumentException(string.Format("parameter, \"type\" must descend from \"{0}\"", typeof(OptionsPage).FullName), "type");
      // Results are cast to string, so a static method returning a non-string object makes
      // construction throw InvalidCastException.
      _Category = (string)this.CallStaticMethod(type, STR_CategoryMethod);
      _PageName = (string)this.CallStaticMethod(type, STR_PageNameMethod);
      object[] attributes;
      attributes = type.GetCustomAttributes(typeof(QuickSettingsSupportedAttribute), true);
      if (attributes != null && attributes.Length > 0)
        _SupportsQuickSettings = true;
      attributes = type.GetCustomAttributes(typeof(UserLevelAttribute), true);
      // Only the first UserLevelAttribute found counts; without one the page defaults to NewUser.
      if (attributes.Length > 0)
        _Level = ((UserLevelAttribute)attributes[0]).Level;
      else
        _Level = UserLevel.NewUser;
    }
    public OptionsPageType(string category, string pageName, UserLevel level)
      : this(category, pageName, level, false) {
    }
    public OptionsPageType(string category, string pageName, UserLevel level, bool supportsQuickSettings) {
      _Category = category;
      _PageName = pageName;
      _Level = level;
      _SupportsQuickSettings = supportsQuickSettings;
    }
    public OptionsPage CreateInstance() {
      try {
        // The new page is also kept in _Page, replacing any earlier one; a failure is logged and
        // an error-details page naming FullName is returned instead, so callers get a displayable
        // page rather than an exception.
        _Page = (OptionsPage)Activator.CreateInstance(RealType);
        return _Page;
      } catch(Exception e) {
        Log.SendException("Exception occurred creating OptionsPage.", e);
        
        ExceptionDetailsOptionsPage result = new ExceptionDetailsOptionsPage();        
        result.SetExceptionDetails(e, FullName);
        return result;
      }
    }
    public DecoupledStorage GetStorage() {
      return new DecoupledStorage(RealType);
    }
    public string Category {
      get { return _Category;  }
    }
    public string PageName {
      get { return _PageName;  }
    }
    public string FullName {
      // For example, category "Editor" and page "Colors" give "Editor\Colors" on Windows; an empty
      // category gives just the page name, and a null part throws.
      get { return Path.Combine(Category, PageName);  }
    }
    public UserLevel Level {
      get { return _Level; }
    }
    public bool SupportsQuickSettings {
      get { return _SupportsQuickSettings; }
    }
    protected override string ClassName {
      get { return ""; }
    }
    protected override DemandType DemandType {
        get { return DemandType.AlwaysLoad; }
    }
    protected override string UniqueID {
        get { return FullName; }
    }
  }
}
