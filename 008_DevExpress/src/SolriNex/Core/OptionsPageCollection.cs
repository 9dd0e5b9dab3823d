/*
 * Holds a fixed list of options page descriptors and answers whether a given page is among them,
 * matching on the combined category and page name path. When built with the reload-all flag, every
 * membership query answers true whatever the list holds, so the collection stands for all pages.
 * Entries are added only at construction; after that the list can only be read by index, copied or
 * snapshotted as an array.
 */
using System;
using System.Collections;

namespace DevExpress.SolriNex.Core {
  public sealed class OptionsPageCollection: ReadOnlyCollectionBase {
    bool _ReloadAll;
    internal OptionsPageCollection(OptionsPageType[] pages)
      :this(pages, false) {
    }
    /// <summary>
    /// A null page array gives an empty collection rather than an error, and duplicate entries are
    /// kept as given.
    /// </summary>
    internal OptionsPageCollection(OptionsPageType[] pages, bool reloadAll) {
      if (pages != null)
        this.InnerList.AddRange(pages);
      this._ReloadAll = reloadAll;
    }    
    public bool Contains(Type type) {
      if (type == null)
        throw new ArgumentNullException("type");
      // Reload-all returns before the type is wrapped, so even a type that is not an options page
      // returns true here.
      if (ReloadAll)
        return true;
      // Wrapping the type runs its static GetCategory and GetPageName to build the key; a type not
      // descending from OptionsPage throws ArgumentException here.
      string typeName = new OptionsPageType(type).FullName;
      // Linear scan using case-sensitive ordinal string equality, so names differing only in
      // letter case never match.
      for (int i=0; i < this.Count; i++)
        if (this[i].FullName == typeName)
          return true;
      return false;
    }
    public bool Contains(string fullName) {
      if (fullName == null)
        throw new ArgumentNullException("fullName");
      if (ReloadAll)
        return true;
      for (int i=0; i < this.Count; i++)
        if (this[i].FullName == fullName)
          return true;
      return false;
    }
    public bool Contains(OptionsPageType type) {
      if (type == null)
        throw new ArgumentNullException("type");
      if (ReloadAll)
        return true;
      string typeName = type.FullName;
      for (int i=0; i < this.Count; i++)
        if (this[i].FullName == typeName)
          return true;
      return false;
    }
    public void CopyTo(OptionsPageType[] array, int index) {
      InnerList.CopyTo(array, index);
    }
    /// <summary>
    /// Returns a new array sized to Count, so resizing or reassigning its slots leaves the
    /// collection unchanged.
    /// </summary>
    public OptionsPageType[] ToArray() {
      OptionsPageType[] result = new OptionsPageType[this.Count];
      this.CopyTo(result, 0);
      return result;
    }
    public bool ReloadAll {
      get { return _ReloadAll; }
    }
    public OptionsPageType this[int index] {
      get { return ((OptionsPageType)InnerList[index]); }
    }
  }
}
