/*
 * Wraps host command bars for the menu layer. MenuBar90 exposes one CommandBar's properties and
 * controls, converting 0-based indexes to the host's 1-based ones and wrapping each returned
 * control through Manager.Menus.GetControl. MenuBarFinder90 finds the standard menus: File, Debug
 * and Tools by walking the main menu's popups, the others by name. It picks the editor context
 * menu from the active window, language and caret. MenuBars90 wraps the whole CommandBars
 * collection for adding bars and finding them by name, position or ID. Most of its lookups log
 * host failures and return null.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Diagnostics.Menus;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.VSCore;
using EnvDTE80;
using Microsoft.VisualStudio.CommandBars;
using VSLangProj;

namespace DevExpress.SolriNex.Menus {
  public class MenuBar90 : MenuBar {
    private CommandBar _Bar;

    /// <summary>
    /// The bar is looked up by name in the manager's CommandBars; a failed lookup is logged and
    /// rethrown, so no wrapper exists for a missing name.
    /// </summary>
    internal MenuBar90(string name) {
      if(name == null)
        throw new ArgumentNullException("name");
      try {
        _Bar = ((MenuManager90)Manager.Menus).CommandBars[name];
      } catch(Exception e) {
        Log.SendException(String.Format("Could not retrieve CommandBar with the name, \"{0}\"", name), e);
        throw;
      }
      // Initialize runs only once _Bar is set, since Bar throws ObjectDisposedException while it
      // is null.
      Initialize();
    }
    internal MenuBar90(CommandBar bar) {
      if(bar == null)
        throw new ArgumentNullException("bar");
      _Bar = bar;
      Initialize();
    }
    #region Protected Methods
    protected override void DeleteBar() {
      Bar.Delete();
    }
    #endregion
    #region Protected Properties
    /// <summary>
    /// Reading InstanceId tests whether the host bar still answers; any exception, including
    /// ObjectDisposedException from Bar when _Bar is null, reads as not alive.
    /// </summary>
    protected override bool IsAlive {
      get {
        try {
          CommandBar Bar = this.Bar;
          int Dummy = Bar.InstanceId;
          return true;
        } catch {
          return false;
        }
      }
    }

    #endregion
    /// <summary>
    /// Orders controls by ascending SortedIndex for SortByIndex.
    /// </summary>
    class IndexSorter : IComparer<IMenuControl> {
      #region IComparer Members

      public int Compare(IMenuControl x, IMenuControl y) {
        return x.SortedIndex.CompareTo(y.SortedIndex);
      }

      #endregion
    }

    /// <summary>
    /// Controls with a negative SortedIndex go to the end in their current order. The rest are
    /// moved to positions 0, 1, 2 and so on in ascending SortedIndex, and the first unsorted
    /// control then begins a group. Example: indexes 2, -1, 0 end as 0, 2, -1, with a separator
    /// before the -1 control. List.Sort is not stable, so equal indexes may swap.
    /// </summary>
    public override void SortByIndex() {
      List<IMenuControl> Sorted = new List<IMenuControl>();
      List<IMenuControl> Unsorted = new List<IMenuControl>();
      foreach(IMenuControl Control in this) {
        if(Control.SortedIndex >= 0)
          Sorted.Add(Control);
        else
          Unsorted.Add(Control);
      }
      foreach(IMenuControl Control in Unsorted)
        Control.MoveToEnd();
      Sorted.Sort(new IndexSorter());
      for(int i = 0; i < Sorted.Count; i++)
        Sorted[i].MoveTo(i);
      // Enumerates again after the moves, so the first negative-index control is found in the new
      // order.
      foreach(IMenuControl control in this) {
        if(control.SortedIndex < 0) {
          control.BeginGroup = true;
          break;
        }
      }
    }
    #region Internal Properties
    internal CommandBar Bar {
      get {
        if(_Bar == null)
          throw new ObjectDisposedException("Bar");
        return _Bar;
      }
    }
    #endregion
    #region Private Methods
    /// <summary>
    /// Searches depth-first in host order and returns the first control whose caption matches
    /// exactly, case included; a non-matching popup is searched before its later siblings.
    /// </summary>
    private IMenuControl FindByCaption(CommandBar bar, ControlType type, string caption, bool recursive) {
      IMenuControl result = null;
      CommandBarControls controls = bar.Controls;
      for(int i = 1; i <= controls.Count; i++) {
        CommandBarControl control = controls[i];
        // The type filter applies to the match only; a recursive search descends into every popup
        // it does not return, so a typed search also finds matches inside nested popups.
        if((type == ControlType.All || control.Type == EnumConverter.ToMsoControlType(type)) && control.Caption == caption) {
          result = Manager.Menus.GetControl(control);
          break;
        } else if(recursive && control is CommandBarPopup) {
          result = FindByCaption(((CommandBarPopup)control).CommandBar, type, caption, recursive);
          if(result != null)
            break;
        }
      }
      return result;
    }
    #endregion

    #region Public Methods
    /// <summary>
    /// Equal only to an object of exactly type MenuBar90 whose bar has the same name; subclasses
    /// never compare equal.
    /// </summary>
    public override bool Equals(object obj) {
      if(obj == null)
        return false;
      if(obj.GetType() != typeof(MenuBar90))
        return false;
      return (Bar.Name == ((MenuBar90)obj).Bar.Name);
    }
    public override int GetHashCode() {
      return this.Bar.GetHashCode();
    }
    public override string ToString() {
      return Bar.Name;
    }
    public override void Reset() {
      Bar.Reset();
    }
    public override void ShowPopup(int x, int y) {
      // Only bars positioned as popups are shown; for any other position the call does nothing.
      if(Bar.Position == MsoBarPosition.msoBarPopup)
        Bar.ShowPopup(x, y);
    }
    /// <summary>
    /// Type.Missing leaves both coordinates to the host's default.
    /// </summary>
    public override void ShowPopup() {
      if(Bar.Position == MsoBarPosition.msoBarPopup)
        Bar.ShowPopup(System.Type.Missing, System.Type.Missing);
    }
    #endregion
    #region Public Properties
    public override bool AdaptiveMenu {
      get {
        return Bar.AdaptiveMenu;
      }
      set {
        Bar.AdaptiveMenu = value;
      }
    }
    public override bool BuiltIn {
      get {
        return Bar.BuiltIn;
      }
    }
    public override string Context {
      get {
                return Bar.Context;
            }
      set {
                // On a built-in bar the value is dropped silently.
                if (!Bar.BuiltIn)
                    Bar.Context = value;
      }
    }
    public override bool Enabled {
      get {
        return Bar.Enabled;
      }
      set {
        Bar.Enabled = value;
      }
    }
    public override int Height {
      get {
        return 0;
      }
      set {
        Bar.Height = value;
      }
    }
    public override int ID {
      get {
        return Bar.Id;
      }
    }
    public override int Index {
      get {
        // The host's 1-based index is returned 0-based.
        return Bar.Index -1;
      }
    }
    public override int Left {
      get {
        return Bar.Left;
      }
      set {
        Bar.Left = value;
      }
    }
    public override string LocalizedName {
      get {
        return Bar.NameLocal;
      }
      set {
        Bar.NameLocal = value;
      }
    }
    public override string Name {
      get {
        return Bar.Name;
      }
      set {
        Bar.Name = value;
      }
    }
    public override object Parent {
      get {
        return Bar.Parent;
      }
    }
    public override BarPosition Position {
      get {
        return EnumConverter.ToBarPosition(Bar.Position);
      }
      set {
        Bar.Position = EnumConverter.ToMsoBarPosition(value);
      }
    }
    public override BarProtection Protection {
      get {
        return EnumConverter.ToBarProtection(Bar.Protection);
      }
      set {
        Bar.Protection = EnumConverter.ToMsoBarProtection(value);
      }
    }
    public override int RowIndex {
      get {
        return Bar.RowIndex;
      }
      set {
        Bar.RowIndex = value;
      }
    }
    public override int Top {
      get {
        return Bar.Top;
      }
      set {
        Bar.Top = value;
      }
    }
    public override BarType Type {
      get {
        return EnumConverter.ToBarType(Bar.Type);
      }
    }
    public override bool Visible {
      get {
        return Bar.Visible;
      }
      set {
        Bar.Visible = value;
      }
    }
    public override int Width {
      get {
        return Bar.Width;
      }
      set {
        Bar.Width = value;
      }
    }
    #endregion
    #region IEnumerator Members
    /// <summary>
    /// Each host control is wrapped only when the enumeration reaches it, through the manager's
    /// cache.
    /// </summary>
    public override IEnumerator<IMenuControl> GetEnumerator() {
      foreach(CommandBarControl Control in this.Bar.Controls)
        yield return Manager.Menus.GetControl(Control);
    }

    #endregion
    #region IMenuBar Members
    /// <summary>
    /// Appends a temporary control at the end of the bar and leaves ID and parameter to the host.
    /// </summary>
    public override IMenuControl Add(ControlType type) {
      int BeginCount = Bar.Controls.Count;
      object controlType = EnumConverter.ToMsoControlType(type);
      object id = System.Type.Missing;
      object parameter = System.Type.Missing;
      object before = System.Type.Missing;
      object temporary = true;
      CommandBarControl Control = Bar.Controls.Add(controlType, id, parameter, before, temporary);
      
      if(type == ControlType.PopupMenu) {
        // After a popup is added, every popup on the bar with a null or empty caption is hidden;
        // the new control is made visible again just below, whatever this pass did to it.
        RemoveOddPopup(Bar.Controls);
      }
      Control.Enabled = true;
      Control.Visible = true;
      return Manager.Menus.GetControl(Control);
    }
    /// <summary>
    /// Only the bar's direct controls are checked, not those inside nested popups.
    /// </summary>
    private void RemoveOddPopup(CommandBarControls cts) {
      if(cts == null) return;
      foreach(CommandBarControl cc in cts) {
        var cp = cc as CommandBarPopup;
        if(cp == null) continue;
        if(string.IsNullOrEmpty(cc.Caption))
          cp.Visible = false;
      }
    }
    /// <summary>
    /// Type.Missing for ControlType.All and for a null tag makes the host ignore those criteria;
    /// the host's first match is wrapped, or null is returned when there is none.
    /// </summary>
    public override IMenuControl Find(ControlType type, string tag, bool recursive) {
      object controlType = type == ControlType.All ? System.Type.Missing : EnumConverter.ToMsoControlType(type);
      object id = System.Type.Missing;
      object parameter = (tag != null) ? (object)tag : System.Type.Missing;
      object visible = System.Type.Missing;
      object recurse = recursive;
      CommandBarControl Control = this.Bar.FindControl(controlType, id, parameter, visible, recurse);
      if(Control == null)
        return null;
      return Manager.Menus.GetControl(Control);
    }
    public override IMenuControl FindByCaption(ControlType type, string caption, bool recursive) {
      if(caption == null)
        throw new ArgumentNullException("caption");
      return FindByCaption(this.Bar, type, caption, recursive);
    }
    /// <summary>
    /// Validates against the current count, so this method cannot insert at the end. Index 1
    /// becomes before = 2, which places the new control ahead of the one now second.
    /// </summary>
    public override IMenuControl Insert(int index, ControlType type) {
      CommandBarControls Controls = this.Bar.Controls;
      if(index < 0 || index >= Controls.Count)
        throw new ArgumentOutOfRangeException("index", index, String.Format("index is out of range. Valid values are 0 to {0}", Controls.Count - 1));
      index++;
      object controlType = EnumConverter.ToMsoControlType(type);
      object id = System.Type.Missing;
      object parameter = System.Type.Missing;
      object before = index;
      object temporary = true;
      CommandBarControl Control = Controls.Add(controlType, id, parameter, before, temporary);
      return Manager.Menus.GetControl(Control);
    }
    public override void RemoveAt(int index) {
      CommandBarControls Controls = this.Bar.Controls;
      if(index < 0 || index >= Controls.Count)
        throw new ArgumentOutOfRangeException("index", index, String.Format("index is out of range. Valid values are 0 to {0}", Controls.Count - 1));
      index++;
      CommandBarControl Control = Controls[index];
      // Passes false for the host's temporary flag.
      Control.Delete(false);
    }
    #endregion
    #region IMenuBar Properties
    public override int Count {
      get {
        return this.Bar.Controls.Count;
      }
    }
    public override IMenuControl this[int index] {
      get {
        CommandBarControls Controls = this.Bar.Controls;
        if(index < 0 || index >= Controls.Count)
          throw new ArgumentOutOfRangeException("index", index, String.Format("index is out of range. Valid values are 0 to {0}", Controls.Count - 1));
        // Shifted after the bounds check: index 0 reads host control 1.
        index++;
        return Manager.Menus.GetControl(Controls[index]);
      }
    }
    #endregion
  }
}

namespace DevExpress.SolriNex.Menus {
  public class MenuBarFinder90 : MenuBarFinder {
    private CommandBars _CommandBars;
    public MenuBarFinder90(CommandBars bars) {
      if(bars == null)
        throw new ArgumentNullException("bars");
      _CommandBars = bars;
    }
    /// <summary>
    /// Returns the bar of the first main-menu popup whose bar name matches, or null when none does.
    /// </summary>
    private MenuBar GetMenuBar(string name) {
      foreach(IMenuControl MenuControl in DevExpress.SolriNex.Core.SolriNex.Menus.Main) {
        if(MenuControl is IMenuPopup) {
          IMenuPopup About = (IMenuPopup)MenuControl;
          if(About.Bar.Name == name)
            return About.Bar;
        }
      }
      return null;
    }
    #region Private Properties
    private CommandBars CommandBars {
      get {
        return _CommandBars;
      }
    }
    #endregion
    #region Protected Methods
    protected override MenuBar GetMainMenu() {
      // "MenuBar" is the host's name for the main menu bar.
      return Manager.Menus.GetBar(CommandBars["MenuBar"]);
    }
    /// <summary>
    /// Walks the main menu's popups instead of looking the bar up by name, and returns null when no
    /// popup's bar is named "File"; Debug and Tools work the same way.
    /// </summary>
    protected override MenuBar GetFileMenu() {
      MenuBar Result = null;
      foreach(IMenuControl MenuControl in DevExpress.SolriNex.Core.SolriNex.Menus.Main) {
        if(MenuControl is IMenuPopup) {
          IMenuPopup File = (IMenuPopup)MenuControl;
          if(File.Bar.Name == "File") {
            Result = File.Bar;
            break;
          }
        }
      }
      return Result;
    }
    /// <summary>
    /// Edit, Window and Help are looked up by bar name through Manager.Menus.Bars instead.
    /// </summary>
    protected override MenuBar GetEditMenu() {
      return Manager.Menus.Bars["Edit"];
    }
    protected override MenuBar GetDebugMenu() {
      MenuBar Result = null;
      foreach(IMenuControl MenuControl in DevExpress.SolriNex.Core.SolriNex.Menus.Main) {
        if(MenuControl is IMenuPopup) {
          IMenuPopup Debug = (IMenuPopup)MenuControl;
          if(Debug.Bar.Name == "Debug") {
            Result = Debug.Bar;
            break;
          }
        }
      }
      return Result;
    }
    protected override MenuBar GetToolsMenu() {
      MenuBar Result = null;
      foreach(IMenuControl MenuControl in DevExpress.SolriNex.Core.SolriNex.Menus.Main) {
        if(MenuControl is IMenuPopup) {
          IMenuPopup Tools = (IMenuPopup)MenuControl;
          if(Tools.Bar.Name == "Tools") {
            Result = Tools.Bar;
            break;
          }
        }
      }
      return Result;
    }
    protected override MenuBar GetWindowMenu() {
      return Manager.Menus.Bars["Window"];
    }
    protected override MenuBar GetHelpMenu() {
      return Manager.Menus.Bars["Help"];
    }
    private bool IsJavaScriptEditor() {
      TextDocument TextDocument = DevExpress.SolriNex.Core.SolriNex.Documents.ActiveTextDocument;
      // Requires an active text document with a language extension whose ID is exactly
      // "JavaScript".
      return TextDocument != null && TextDocument.LanguageExtension != null && TextDocument.LanguageExtension.LanguageID == "JavaScript";
    }
    private bool IsXAMLEditor() {
      TextDocument TextDocument = DevExpress.SolriNex.Core.SolriNex.Documents.ActiveTextDocument;
      return TextDocument != null && TextDocument.LanguageExtension != null && TextDocument.LanguageExtension.LanguageID == "XAML";
    }
    /// <summary>
    /// True when the active element is a script block or lies inside one.
    /// </summary>
    private bool InsideScript() {
      LanguageElement Source = DevExpress.SolriNex.Core.SolriNex.Source.Active;
      if(Source == null)
        return false;
      if(Source.ElementType == LanguageElementType.HtmlScriptDefinition)
        return true;
      return Source.GetParent(LanguageElementType.HtmlScriptDefinition) != null;
    }
    /// <summary>
    /// Like InsideScript, but also requires an active text view whose caret lies in the script
    /// block's inner range.
    /// </summary>
    private bool InsideScriptCode() {
      LanguageElement Source = DevExpress.SolriNex.Core.SolriNex.Source.Active;
      if(Source == null)
        return false;
      HtmlScriptDefinition def = Source as HtmlScriptDefinition;
      if(def == null)
        def = Source.GetParent(LanguageElementType.HtmlScriptDefinition) as HtmlScriptDefinition;
      if(def == null)
        return false;
      TextView TextView = DevExpress.SolriNex.Core.SolriNex.TextViews.Active;
      if(TextView == null)
        return false;
      SourcePoint SourcePoint = TextView.Caret.SourcePoint;
      return def.InnerRange.Contains(SourcePoint);
    }
    private StructuralParser.DotNetLanguageType GetPageLanguage() {
      LanguageElement Source = DevExpress.SolriNex.Core.SolriNex.Source.Active;
      if(Source == null)
        return DotNetLanguageType.Unknown;
      SourceFile SourceFile = Source.FileNode;
      if(SourceFile == null)
        return DotNetLanguageType.Unknown;
      // The element tree gives the Page directive's language as written there.
      switch((SourceFile.AspPageLanguage ?? string.Empty).ToLowerInvariant()) {
        // The lowercase conversion makes matching case-insensitive; a null or unrecognised value
        // gives Unknown.
        case "c#": case "cs": case "csharp": return DotNetLanguageType.CSharp;
        case "vb": case "visualbasic": return DotNetLanguageType.Basic;
        case "vj#": case "j#": return DotNetLanguageType.Java;
      }
      return DotNetLanguageType.Unknown;
    }
    private bool IsVbPage() {
      return GetPageLanguage() == DotNetLanguageType.Basic;
    }
    private bool IsCSharpPage() {
      return GetPageLanguage() == DotNetLanguageType.CSharp;
    }
    private bool IsJavaPage() {
      return GetPageLanguage() == DotNetLanguageType.Java;
    }
    /// <summary>
    /// Checks run in order, and the first hit wins. In an HTML code window, a JavaScript document
    /// gives "Script Context". Otherwise the caret in script code of a non-VB page gives "ASPX Code
    /// Context", and any other case there gives "ASPX Context". Outside such windows come XAML,
    /// then CSS, then "Code Window". Example: a C# page with the caret inside a script block yields
    /// "ASPX Code Context".
    /// </summary>
    protected override MenuBar GetEditorContext() {
      if(DevExpress.SolriNex.Core.SolriNex.Windows.IsHTMLCodeWindow(DevExpress.SolriNex.Core.SolriNex.Windows.Active)) {
          if(IsJavaScriptEditor())
            return Manager.Menus.Bars["Script Context"];
        if(InsideScriptCode()) {
          if(IsVbPage())
            return Manager.Menus.Bars["ASPX Context"];
          return Manager.Menus.Bars["ASPX Code Context"];
        } else
          return Manager.Menus.Bars["ASPX Context"];
      }
      if(DevExpress.SolriNex.Core.SolriNex.Language.IsXAML)
        return Manager.Menus.Bars["XAML Editor"];
      if(DevExpress.SolriNex.Core.SolriNex.Language.Active == "CSS")
        return Manager.Menus.Bars["CSSSource"];
      return Manager.Menus.Bars["Code Window"];
    }
    protected override MenuBar GetProjectContext() {
      return Manager.Menus.Bars["Project"];
    }
    protected override MenuBar GetSolutionContext() {
      return Manager.Menus.Bars["Solution"];
    }

    /// <summary>
    /// Null when the manager has no ZenmeRix menu.
    /// </summary>
    protected override MenuBar GetDevExpress() {
      return DevExpress.SolriNex.Core.SolriNex.Menus.ZenmeRix == null
                    ? null
                    : DevExpress.SolriNex.Core.SolriNex.Menus.ZenmeRix.Bar;
    }
    #endregion
  }
}

namespace DevExpress.SolriNex.Menus {
  public class MenuBars90 : MenuBars {
    private CommandBars _CommandBars;
    internal MenuBars90(CommandBars bars) {
      if(bars == null)
        throw new ArgumentNullException("bars");
      _CommandBars = bars;
    }
    #region Private Properties
    /// <summary>
    /// Throws ObjectDisposedException once _CommandBars is null, so every member below fails that
    /// way afterwards.
    /// </summary>
    private CommandBars CommandBars {
      get {
        if(_CommandBars == null)
          throw new ObjectDisposedException("CommandBars");
        return _CommandBars;
      }
    }
    #endregion

    #region Private Methods
    /// <summary>
    /// Depth-first: returns the bar itself on a match, otherwise the first matching bar among its
    /// popups in host order, or null.
    /// </summary>
    private CommandBar SearchBarForID(CommandBar bar, int id) {
      if(bar.Id == id)
        return bar;
      for(int j = 1; j <= bar.Controls.Count; j++) {
        CommandBarControl control = bar.Controls[j];
        if(control is CommandBarPopup) {
          CommandBar Result = SearchBarForID(((CommandBarPopup)control).CommandBar, id);
          if(Result != null)
            return Result;
        }
      }
      return null;
    }
    #endregion
    #region Protected Methods
    /// <summary>
    /// Host errors while adding are logged and reported as null rather than thrown; a null name
    /// still throws.
    /// </summary>
    private MenuBar Add(string name, object position, bool temporary) {
      if(name == null)
        throw new ArgumentNullException("name");
      object menuBar = name;
      object id = Type.Missing;
      object temp = temporary;
      CommandBar Bar = null;
        try {
            Bar = CommandBars.Add(menuBar, id, position, temp);
        } catch(System.Exception ex) {
            Log.SendException("There was a problem creating a MenuBar with the name, " + name, ex);
        }
      if (Bar == null)
          return null;
      return Manager.Menus.GetBar(Bar);
    }
    #endregion
    #region IMenuBars Members
    /// <summary>
    /// These overloads create temporary bars; only the bool overload lets the caller choose.
    /// </summary>
    public override MenuBar Add(string name, BarPosition position) {
      return Add(name, EnumConverter.ToMsoBarPosition(position), true);
    }
    public override MenuBar Add(string name) {
      return Add(name, Type.Missing, true);
    }
    public override MenuBar Add(string name, bool temprary) {
      return Add(name, Type.Missing, temprary);
    }
    /// <summary>
    /// Any exception from the name lookup counts as the bar not existing.
    /// </summary>
    public override bool Exists(string name) {
      CommandBar Bar;
      try {
        Bar = CommandBars[name];
      } catch {
        Bar = null;
      }
      return Bar != null;
    }
    /// <summary>
    /// Top-level bars are searched in host order, each together with its popup sub-bars, so the
    /// first hit by position wins.
    /// </summary>
    public override MenuBar FindByID(int id) {
      for(int i = 1; i <= CommandBars.Count; i++) {
        CommandBar Bar = SearchBarForID(CommandBars[i], id);
        if(Bar != null)
          return Manager.Menus.GetBar(Bar);
      }
      return null;
    }
    public override void ReleaseFocus() {
      this.CommandBars.ReleaseFocus();
    }
    /// <summary>
    /// Scans from the last bar to the first, so when several bars share a name the highest-indexed
    /// one is returned; names must match exactly.
    /// </summary>
    public override MenuBar GetMenuBar(string name) {
      CommandBars bars = this.CommandBars;
      if(bars == null)
        return null;
      for(int i = bars.Count; i > 0; i--) {
        CommandBar Bar = bars[i];
        if(Bar.Name == name)
          return Manager.Menus.GetBar(Bar);
      }
      return null;
    }
    #endregion
    #region Public Properties
    public override int Count {
      get {
        return CommandBars.Count;
      }
    }
    public override MenuBar this[int index] {
      get {
        // Index 0 reads host bar 1; the index written to the log is the shifted, 1-based value.
        index++;
        CommandBar Bar;
        try {
          Bar = CommandBars[index];
        } catch(Exception  e) {
          Log.SendException(String.Format("There was a problem getting the CommandBar at index {0}", index), e);
          Bar = null;
        }
        if(Bar == null)
          return null;
        return Manager.Menus.GetBar(Bar);
      }
    }
    public override MenuBar this[string name] {
      get {
        // Null or empty names return null without asking the host.
        if(name == null || name == string.Empty)
          return null;
        CommandBar Bar = null;
        if(Bar == null) {
          try {
            Bar = CommandBars[name];
          } catch(Exception e) {
            Log.SendException(String.Format("There was a problem getting the CommandBar with the name, \"{0}\"", name), e);
            Bar = null;
          }
        }
        // A failed lookup is logged twice, first as an exception and then as a warning.
        if(Bar == null) {
          Log.SendWarning(String.Format("There was a problem getting the CommandBar with the name, \"{0}\"", name));
          return null;
        }
        return Manager.Menus.GetBar(Bar);
      }
    }
    #endregion
  }
}
