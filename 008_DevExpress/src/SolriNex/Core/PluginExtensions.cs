/*
 * Keeps plug-in extensions grouped by category, where some entries are proxies registered by name
 * before their real extension has loaded. PlugInExtensionServices owns a lazily created registry
 * that maps each category to a PlugInExtensionCollection. Register either adds a new extension or
 * hands it to the proxy with the same name. Lookups replace proxies in place with the real
 * extension obtained through GetRealExtension, which asks the loader engine to demand-load it.
 * Each collection counts the proxies it holds and caches per-name Find results. Unregister calls
 * made between BeginLoad and the outermost EndLoad are queued and applied when that EndLoad runs.
 */
using System;
using System.Collections;
using System.Collections.Generic;

using DevExpress.SolriNex.Interop.Extensibility;
using DevExpress.SolriNex.Common;
using DevExpress.ZenmeRix.Collections;
using DevExpress.SolriNex.Diagnostics;
using System.ComponentModel;
using CoreLog = DevExpress.SolriNex.Diagnostics.Core.Log;
using MessagesLog = DevExpress.SolriNex.Diagnostics.Messages.Log;

namespace DevExpress.SolriNex.Core
{
  /// <summary>
  /// Ordered list of extensions for one category. It rejects nulls and already-present entries,
  /// sets each member's ParentCollection on insert, and clears it on removal or replacement.
  /// </summary>
  public class PlugInExtensionCollection : CollectionBase
  {
    private string _Category;
    /// <summary>
    /// Number of proxies currently held, kept up to date by the insert, set and remove hooks. When
    /// it is zero, ConvertProxiesToReferences returns at once.
    /// </summary>
    private int _ProxiesToConvert;
    /// <summary>
    /// Maps an extension name to the sub-collection Find built for it. The cached object itself is
    /// returned to Find's callers.
    /// </summary>
    private Dictionary<string, PlugInExtensionCollection> extensionCache = new Dictionary<string, PlugInExtensionCollection>();

    public PlugInExtensionCollection(string category)
    {
      // An empty category is allowed; ByLanguage builds its results with one.
      if (category == null)
        throw new ArgumentNullException("category");
      _Category = category;
    }
    #region Overrides
    protected override void OnInsert(int index, object value)
    {
      // Duplicates are judged by List.Contains, not by name, so two different extension objects
      // with the same name can both be stored.
      if (List.Contains(value))
        throw new ArgumentException("Attempted to add the same PlugInExtension to a PlugInExtensionCollection twice.");
    }
    protected override void OnInsertComplete(int index, object value)
    {
      PlugInExtension extension = (PlugInExtension)value;
      extension.ParentCollection = this;
      if (extension.IsProxy())
        _ProxiesToConvert++;
    }
    /// <summary>
    /// Runs when a slot is assigned, as Find and ConvertProxiesToReferences do when they swap a
    /// proxy for its real extension. The old entry is detached and the proxy count is adjusted for
    /// both the outgoing and the incoming value.
    /// </summary>
    protected override void OnSetComplete(int index, object oldValue, object newValue)
    {
      PlugInExtension oldExtension = (PlugInExtension)oldValue;
      PlugInExtension newExtension = (PlugInExtension)newValue;

      oldExtension.ParentCollection = null;
      if (oldExtension.IsProxy())
        _ProxiesToConvert--;

      newExtension.ParentCollection = this;
      if (newExtension.IsProxy())
        _ProxiesToConvert++;
    }
    protected override void OnRemoveComplete(int index, object value)
    {
      PlugInExtension extension = (PlugInExtension)value;
      extension.ParentCollection = null;
      if (extension.IsProxy())
        _ProxiesToConvert--;
    }
    protected override void OnValidate(object value)
    {
      if (value == null)
        throw new ArgumentNullException("value");
    }
    #endregion

    internal string Category
    {
      get { return _Category; }
    }

    #region Public methods 
    /// <summary>
    /// Public adds also refresh the name cache. AddInternal skips the cache and is what cached and
    /// filtered result collections are filled with.
    /// </summary>
    public void Add(PlugInExtension value)
    {
      AddInternal(value);
      RefreshCache(value);
    }
    public void AddInternal(PlugInExtension value)
    {
      List.Add(value);
    }
    /// <summary>
    /// Only names that already have a cache entry are touched, so nothing is cached until Find has
    /// run for that name. A proxy nulls the entry, which makes the next Find rebuild it and resolve
    /// the proxy. A real extension is appended to the cached sub-collection, and a nulled entry is
    /// replaced by a new sub-collection.
    /// </summary>
    private void RefreshCache(PlugInExtension value)
    {
      if (this.extensionCache == null || value == null)
        return;

      string name = value.Name;
      if (string.IsNullOrEmpty(name))
        return;
      if (this.extensionCache.ContainsKey(name))
      {
		    if (value.IsProxy())
        {
			    this.extensionCache[name] = null;
			    return;
        }

        PlugInExtensionCollection coll = this.extensionCache[name];
        if (coll == null)
        {
          coll = new PlugInExtensionCollection(name);
          this.extensionCache[name] = coll;
        }
        if (!coll.Contains(value))
          coll.AddInternal(value);
      }
    }
    
    /// <summary>
    /// Compares with ordinal, case-sensitive string equality and does not resolve proxies.
    /// </summary>
    internal bool Contains(string name)
    {
      foreach (PlugInExtension ext in this)
      {
        if (ext._Name == name)
          return true;
      }
      return false;
    }
    public bool Contains(PlugInExtension value)
    {
      return List.Contains(value);
    }
    public void CopyTo(PlugInExtension[] array, int index)
    {
      List.CopyTo(array, index);
    }
    public void CopyTo(PlugInExtension[] array)
    {
      List.CopyTo(array, 0);
    }
    public int IndexOf(PlugInExtension value)
    {
      return List.IndexOf(value);
    }
    public void Insert(int index, PlugInExtension value)
    {
      List.Insert(index, value);
    }
    /// <summary>
    /// Removes by name rather than by reference: the first entry whose _Name equals value.Name is
    /// removed, which may be a proxy standing in for value. The whole cache entry for that name is
    /// dropped as well.
    /// </summary>
    public void Remove(PlugInExtension value)
    {
      PlugInExtension extension = FindFirst(value.Name);
      if (extension != null)
      {
        List.Remove(extension);
        if (this.extensionCache != null && extension._Name != null)
          this.extensionCache.Remove(extension._Name);
      }
    }
    /// <summary>
    /// Returns a snapshot array, so later changes to the collection do not affect it.
    /// </summary>
    public PlugInExtension[] ToArray()
    {
      PlugInExtension[] result = new PlugInExtension[Count];
      CopyTo(result);
      return result;
    }
    #endregion

    #region Privates
    #region Cache Operations
    /// <summary>
    /// Empty names and empty results are ignored, so a Find that matched nothing is not cached and
    /// scans again on the next call. An existing non-null entry is reused, otherwise a new one is
    /// created, and each non-null member is appended.
    /// </summary>
    private void AddToCache(string name, PlugInExtensionCollection coll)
    {
      if (string.IsNullOrEmpty(name) || coll == null || coll.Count == 0)
        return;
      if (extensionCache == null)
        extensionCache = new Dictionary<string, PlugInExtensionCollection>();
      PlugInExtensionCollection extentsionCollection = null;
      if (this.extensionCache.ContainsKey(name))
        extentsionCollection = this.extensionCache[name];
      if (extentsionCollection == null)
      {
        extentsionCollection = new PlugInExtensionCollection(name);
        this.extensionCache[name] = extentsionCollection;
      }
      for (int index = 0; index < coll.Count; index++)
      {
        PlugInExtension ext = coll[index];
        if (ext != null)
          extentsionCollection.AddInternal(ext);
      }
    }

    /// <summary>
    /// Returns null both when the name is absent and when a proxy nulled its entry; Find treats
    /// both cases as a miss.
    /// </summary>
    private PlugInExtensionCollection GetFormPluginExtensionsFromCache(string name)
    {
      if (string.IsNullOrEmpty(name) || this.extensionCache == null || !this.extensionCache.ContainsKey(name))
        return null;
      return this.extensionCache[name];
    }
    #endregion Cache Operations

    /// <summary>
    /// Returns the extensions with exactly this name, from the cache when present. Otherwise it
    /// scans from the end so that RemoveAt cannot shift entries still to be visited. Each proxy is
    /// resolved and replaced in place; one that fails is removed if the loader asks for removal,
    /// and left out of the result either way. The result therefore lists matches in reverse list
    /// order, and a non-empty result is cached.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)]
    public PlugInExtensionCollection Find(string name)
    {
			PlugInExtensionCollection result = GetFormPluginExtensionsFromCache(name);
			if (result != null)
				return result;
			result = new PlugInExtensionCollection(name);
      for (int index = Count - 1; index >= 0; index--)
      {
        PlugInExtension ext = (PlugInExtension)this[index];
        if (ext._Name == name)
        {
          if (ext.IsProxy())
          {
            bool removeOnFail;
            PlugInExtension realExtension = ext.GetRealExtension(out removeOnFail);
            if (realExtension == null)
            {
              if (removeOnFail)
                RemoveAt(index);
              continue;
            }
            // Assigning the slot runs OnSetComplete, which detaches the proxy and lowers the proxy
            // count.
            List[index] = realExtension;
          }
          result.AddInternal(this[index]);
        }
      }
			AddToCache(name, result);
      return result;
    }
    /// <summary>
    /// Returns the last entry whose properties match prop. A matching proxy is resolved and swapped
    /// in; if it cannot be resolved, the method returns null without checking earlier entries.
    /// </summary>
    public PlugInExtension Find(PropertyValue prop, bool matchPartialValue)
    {
      for (int index = Count - 1; index >= 0; index--)
      {
        PlugInExtension ext = (PlugInExtension)this[index];
        if (ext.HasPropertyValue(prop, matchPartialValue))
        {
          if (ext.IsProxy())
          {
            bool removeOnFail;
            PlugInExtension realExtension = ext.GetRealExtension(out removeOnFail);
            if (realExtension == null && removeOnFail)
              RemoveAt(index);
            else if (realExtension != null)
              List[index] = realExtension;
            return realExtension;
          }
          return this[index];
        }
      }
      return null;
    }
    /// <summary>
    /// Searches from the start and does not resolve proxies. Register relies on this to find a
    /// pending proxy under the name.
    /// </summary>
    internal PlugInExtension FindFirst(string name)
    {
      for (int index = 0; index < Count; index++)
      {
        PlugInExtension ext = (PlugInExtension)this[index];
        if (ext._Name == name)
          return ext;
      }
      return null;
    }
    public DecoupledStorage GetStorage()
    {
      return new DecoupledStorage("Extensions", _Category);
    }
    /// <summary>
    /// Builds an unnamed, filtered copy. Extensions that do not implement IMultiLanguageExtension
    /// are kept for every language. Proxies are copied as they are, so callers resolve them first.
    /// </summary>
    public PlugInExtensionCollection ByLanguage(string languageID)
    {
      PlugInExtensionCollection result = new PlugInExtensionCollection(string.Empty);
      foreach (PlugInExtension ext in this)
      {
        bool supports = true;
        IMultiLanguageExtension f = ext as IMultiLanguageExtension;
        if (f != null)
          supports = f.IsLanguageSupported(languageID);
        if (supports)
          result.AddInternal(ext);
      }
      return result;
    }
    /// <summary>
    /// Replaces every proxy with its loaded extension, scanning backwards so that RemoveAt is
    /// harmless. The work runs between BeginLoad and EndLoad on the global service, so any
    /// Unregister call made meanwhile is queued and applied at EndLoad. A proxy that fails stays in
    /// place unless the loader reports removal, and it is logged again on each call.
    /// </summary>
    internal void ConvertProxiesToReferences()
    {
      if (_ProxiesToConvert == 0)
        return;

      SolriNex.PlugInExtensions.BeginLoad();
      try
      {
        for (int index = Count - 1; index >= 0; index--)
        {
          PlugInExtension ext = (PlugInExtension)this[index];
          if (ext.IsProxy())
          {
            bool removeOnFail;
            PlugInExtension realExtension = ext.GetRealExtension(out removeOnFail);
            if (realExtension != null)
            {
              List[index] = realExtension;
            }
            else
            {
              if (removeOnFail)
                RemoveAt(index);
              DiskLogManager.SendLine("ExtensionProxy", "Can't convert proxy '{0}' to real extension", ext.Name);
              DiskLogManager.Flush("ExtensionProxy");
              LogBase<CoreLog>.SendError("Can't convert proxy '{0}' to real extension", ext.Name);
            }
          }
        }
      }
      finally
      {
        SolriNex.PlugInExtensions.EndLoad();
      }
    }

    #endregion

    #region Properties
    /// <summary>
    /// Names come in list order and may repeat.
    /// </summary>
    public string[] Names
    {
      get
      {
        int count = Count;
        string[] names = new string[count];
        for (int index = 0; index < count; index++)
          names[index] = this[index]._Name;
        return names;
      }
    }
    /// <summary>
    /// Read-only typed view; slots are replaced through List so that OnSetComplete runs.
    /// </summary>
    public PlugInExtension this[int index]
    {
      get { return ((PlugInExtension)List[index]); }
    }
    #endregion
  }
  /// <summary>
  /// Placeholder registered by name and category before the real extension exists. Register later
  /// attaches the real extension through SetRealExtension; until then ExtensionCategory reports the
  /// stored category.
  /// </summary>
  [ToolboxItem(false)]                      
  internal class PlugInExtensionProxy : PlugInExtension
  {
    string _ExtensionCategory;
    PlugInExtension _RealExtension;
    public PlugInExtensionProxy(string extensionName, string extensionCategory, string displayName, string description)
    {
      _Name = extensionName;
      _ExtensionCategory = extensionCategory;
    }

    protected internal override string ExtensionCategory
    {
      get 
      {
        return _RealExtension == null ? _ExtensionCategory : _RealExtension.ExtensionCategory;
      }
    }

    internal override bool IsProxy()
    {
      return true;
    }

    internal override bool RealExtensionValid
    {
      get
      {
        return _RealExtension != null;
      }
    }
    /// <summary>
    /// Gives the real extension the proxy's parent collection and properties. The proxy object
    /// stays in the collection until a lookup swaps it out.
    /// </summary>
    internal void SetRealExtension(PlugInExtension extension)
    {
      _RealExtension = extension;
      _RealExtension.ParentCollection = base.ParentCollection;
      _RealExtension.SetProperties(Properties);
    }
    /// <summary>
    /// Triggers a demand load when nothing is attached yet; the result can still be null.
    /// </summary>
    internal override PlugInExtension RealExtension
    {
      get
      {
        if (_RealExtension == null)
        {
          bool removeOnFail;
          GetRealExtension(out removeOnFail);
        }
        return _RealExtension;
      }
    }
    /// <summary>
    /// Asks the loader engine to demand-load the extension on every call, even when a real
    /// extension is already attached. Loading is expected to reach Register, which attaches the
    /// extension through SetRealExtension. If nothing is attached afterwards, shouldBeRemoved is
    /// set from the DemandResult.DLM flag and an error with a stack trace is logged.
    /// </summary>
    internal override PlugInExtension GetRealExtension(out bool shouldBeRemoved)
    {
      shouldBeRemoved = false;
      DemandResult result = SolriNex.LoaderEngine.Demand(DemandType.DE, this.FullName);
      if (_RealExtension == null)
      {
        shouldBeRemoved = (result & DemandResult.DLM) == DemandResult.DLM;
        LogBase<MessagesLog>.SendErrorWithStackTrace(string.Format("Demand-loaded plug-in extension '{0}' not set on package load.", FullName));
      }
      return _RealExtension;
    }
  }

  /// <summary>
  /// Maps category strings to collections. Categories records the order of Add calls for integer
  /// indexing. The string indexer creates collections on demand without recording them in
  /// Categories.
  /// </summary>
  internal class PlugInExtensionRegistry
  {
    #region Vars
    private ArrayList _Categories;
    private Hashtable _Collections;
    #endregion

    internal PlugInExtensionRegistry()
    {
    }
    #region Properties
    private ArrayList Categories
    {
      get
      {
        if (_Categories == null)
          _Categories = new ArrayList();

        return _Categories;
      }
    }

    private Hashtable Collections
    {
      get
      {
        if (_Collections == null)
          _Collections = DictionaryFactory.CreateAdaptiveHash();
        return _Collections;
      }
    }
    #endregion
    #region Methods
    /// <summary>
    /// Hashtable.Add throws on a duplicate category before Categories changes. The return value is
    /// the new position in Categories.
    /// </summary>
    public int Add(string category, PlugInExtensionCollection value)
    {
      if (category == null)
        throw new ArgumentNullException("category");
      if (value == null)
        throw new ArgumentNullException("value");

      Collections.Add(category, value);
      return Categories.Add(category);
    }
    /// <summary>
    /// Only detaches each extension from its collection; the collections and their entries stay in
    /// the hash.
    /// </summary>
    public void Clear()
    {
      IEnumerator enumerator = _Collections.GetEnumerator();
      while (enumerator.MoveNext())
      {
        DictionaryEntry pair = (DictionaryEntry)enumerator.Current;
        PlugInExtensionCollection coll = this[pair.Key.ToString()];
        if (coll != null)
        {
          foreach (PlugInExtension extension in coll)
          {
            extension.ParentCollection = null;
          }
        }
      }
    }
    /// <summary>
    /// Sees only categories added through Add, in the order they were added.
    /// </summary>
    public PlugInExtensionCollection this[int index]
    {
      get { return ((PlugInExtensionCollection)Collections[Categories[index]]); }
    }
    /// <summary>
    /// Reading an unknown category creates and stores an empty collection for it, so lookups never
    /// return null. Null and empty names throw.
    /// </summary>
    public PlugInExtensionCollection this[string category]
    {
      get
      {
        if (category == null)
          throw new ArgumentNullException("category");
        if (category.Length == 0)
          throw new ArgumentException("Value cannot be an empty string.", "category");

        if (!Collections.ContainsKey(category))
          Collections.Add(category, new PlugInExtensionCollection(category));

        return ((PlugInExtensionCollection)Collections[category]);
      }
    }
    #endregion
  }

  /// <summary>
  /// Global entry point for registering extensions and proxies, deferring unregistration during
  /// loads, and looking up extensions by category, name, property or language.
  /// </summary>
  public sealed class PlugInExtensionServices : Service
  {
    private PlugInExtensionRegistry _Registry;
    /// <summary>
    /// Nesting depth of BeginLoad/EndLoad pairs; while it is positive, Unregister queues instead of
    /// removing.
    /// </summary>
    private int _LoadCount;
    private List<PlugInExtension> _ExtensionsToUnRegister;
    internal PlugInExtensionServices()
      : base()
    {
      _ExtensionsToUnRegister = new List<PlugInExtension>();
    }
    /// <summary>
    /// Detaches all extensions and drops the registry so that the next access builds an empty one.
    /// The load depth is reset to zero.
    /// </summary>
    protected internal override void FinalizeService(FinalizeCause cause)
    {
      if (_Registry != null)
        _Registry.Clear();
      _Registry = null;
      _LoadCount = 0;
    }

    #region Properties
    protected internal override string Name
    {
      get
      {
        return "PlugInExtensions";
      }
    }
    private PlugInExtensionRegistry Registry
    {
      get
      {
        if (_Registry == null)
          _Registry = new PlugInExtensionRegistry();
        return _Registry;
      }
    }
    internal bool IsLoading
    {
      get { return _LoadCount > 0; }
    }
    #endregion

    #region Private Methods
    /// <summary>
    /// Uses the extension's current category and removes by name, so a proxy with the same name can
    /// be the entry that goes.
    /// </summary>
    private void UnregisterExtension(PlugInExtension extension)
    {
      if (extension == null)
        return;
      this.Registry[extension.ExtensionCategory].Remove(extension);
    }

    /// <summary>
    /// Leaves out proxies that survived conversion and logs each one every time the category is
    /// read.
    /// </summary>
    private PlugInExtension[] GetRealExtensions(PlugInExtensionCollection collection)
    {
      if (collection == null)
        return new PlugInExtension[] {};
      PlugInExtension[] targetArray = collection.ToArray();
      if (targetArray == null || targetArray.Length == 0)
        return new PlugInExtension[] { };
      List<PlugInExtension> items = new List<PlugInExtension>();
      foreach (PlugInExtension ext in targetArray)
      {
        if (ext.IsProxy())
        {
          DiskLogManager.SendLine("ExtensionProxy", "Extension is proxy '{0}'", ext.Name);
          DiskLogManager.Flush("ExtensionProxy");
          LogBase<CoreLog>.SendError("Extension is proxy '{0}'", ext.Name);
          continue;
        }
        items.Add(ext);
      }
      return items.ToArray();
    }

    #endregion

    #region Internal Methods
    internal void BeginLoad()
    {
      _LoadCount++;
    }
    /// <summary>
    /// Surplus EndLoad calls clamp the depth at zero. Every call that reaches zero flushes the
    /// queued unregistrations.
    /// </summary>
    internal void EndLoad()
    {
      _LoadCount--;
      if (_LoadCount <= 0)
      {
        _LoadCount = 0;
        UnregisterExtensions();
      }
    }
    /// <summary>
    /// Keyed by the extension's category and _Name. A new name is added and reported to the loader
    /// engine. A proxy with that name instead receives the extension as its real instance, without
    /// reporting it to the loader engine. A second real extension with the same name is only warned
    /// about and is not stored.
    /// </summary>
    internal void Register(PlugInExtension extension)
    {
      if (extension == null)
        throw new ArgumentNullException("extension");
      PlugInExtensionCollection collection = Registry[extension.ExtensionCategory];
      PlugInExtension existing = collection.FindFirst(extension._Name);
      if (existing == null)
      {
        collection.Add(extension);
        SolriNex.LoaderEngine.RegisterPlugInExtension(extension);
        return;
      }
      if (existing.IsProxy())
        ((PlugInExtensionProxy)existing).SetRealExtension(extension);
      else
        LogBase<CoreLog>.SendWarning("PlugInExtension \"{0}\" already registered.", extension.FullName);
    }
    #endregion

    #region Public Methods
    /// <summary>
    /// Lets lookups find an extension by name before it loads. If any entry with the name already
    /// exists, proxy or real, an error with a stack trace is logged and the call does nothing. The
    /// properties are set before the proxy is added.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)]
    public void RegisterProxy(string extensionName, string extensionCategory, string displayName, string description, PropertyStore properties)
    {
      PlugInExtensionCollection coll = Registry[extensionCategory];
      if (coll.Contains(extensionName))
      {
        LogBase<CoreLog>.SendErrorWithStackTrace("PlugInExtensionServices.RegisterProxy(): A plug-in extension is already registered with the name, '{0}'.", extensionName);
        return;
      }
      PlugInExtensionProxy proxy = new PlugInExtensionProxy(extensionName, extensionCategory, displayName, description);
      proxy.SetProperties(properties);
      coll.Add(proxy);
    }
    /// <summary>
    /// While a load is in progress, the removal is queued and applied at the final EndLoad.
    /// </summary>
    internal void Unregister(PlugInExtension extension)
    {
      if (extension == null)
        throw new ArgumentNullException("extension");
      if (IsLoading)
      {
        _ExtensionsToUnRegister.Add(extension);
        return;
      }
      UnregisterExtension(extension);
    }
    /// <summary>
    /// The queue is emptied in a finally block, including when one removal throws.
    /// </summary>
    internal void UnregisterExtensions()
    {
      if (_ExtensionsToUnRegister == null || _ExtensionsToUnRegister.Count == 0)
        return;
      try
      {
        foreach (PlugInExtension extension in _ExtensionsToUnRegister)
        {
          UnregisterExtension(extension);
        }
      }
      finally
      {
        _ExtensionsToUnRegister.Clear();
      }
    }
    /// <summary>
    /// Unlike the indexers, this does not check SolriNex.Initialized. The collection's Find
    /// resolves proxies with this name and leaves out those that fail, and only then is the
    /// language filter applied.
    /// </summary>
    public PlugInExtension[] Find(string category, string name, string languageID)
    {
      PlugInExtensionCollection coll = Registry[category];
      PlugInExtensionCollection temp = coll.Find(name);
      temp = temp.ByLanguage(languageID);
      return temp.ToArray();
    }
    public PlugInExtension[] Find(string category, string name)
    {
      PlugInExtensionCollection coll = Registry[category];
      PlugInExtensionCollection temp = coll.Find(name);
      return temp.ToArray();
    }
    /// <summary>
    /// Matches the property exactly and returns the last match in list order, or null.
    /// </summary>
    public PlugInExtension Find(string category, PropertyValue prop)
    {
      PlugInExtensionCollection coll = Registry[category];
      return coll.Find(prop, false);
    }
    public PlugInExtension Find(string category, PropertyValue prop, bool matchPartialValue)
    {
      PlugInExtensionCollection coll = Registry[category];
      return coll.Find(prop, matchPartialValue);
    }
    #endregion

    #region Indexer
    /// <summary>
    /// Returns an empty array until SolriNex is initialized. Otherwise it resolves proxies first
    /// and then filters out any that remain.
    /// </summary>
    public PlugInExtension[] this[string category]
    {
      get
      {
        if (!SolriNex.Initialized)
          return new PlugInExtension[] { };
        PlugInExtensionCollection tempColl = Registry[category];
        // Conversion changes the registry's collection itself, so proxies that resolve are
        // replaced for all later reads.
        tempColl.ConvertProxiesToReferences();
        return GetRealExtensions(tempColl);
      }
    }
    /// <summary>
    /// Same as the single-category indexer, with the language filter applied after conversion and
    /// before proxies are filtered out.
    /// </summary>
    public PlugInExtension[] this[string category, string languageID]
    {
      get
      {
        if (!SolriNex.Initialized)
          return new PlugInExtension[] { };
        PlugInExtensionCollection tempColl = Registry[category];
        tempColl.ConvertProxiesToReferences();
        tempColl = tempColl.ByLanguage(languageID);
        return GetRealExtensions(tempColl);
      }
    }
    #endregion
  }

  public struct PropertyValue
  {
    #region Public Fields
    public readonly string Name;
    public readonly string Value;
    #endregion
    public PropertyValue(string name, string value)
    {
      Name = name;
      Value = value;
    }

    public override string ToString()
    {
      // The doubled braces are literal, so name "Lang" and value "CS" give "{Lang : CS}".
      return string.Format("{{{0} : {1}}}", Name, Value);
    }
  }
  /// <summary>
  /// Named string values kept in key order by a SortedList. Add rejects names that already exist
  /// and stores null as an empty string. The indexer getter returns an empty string for a missing
  /// name. Its setter adds or overwrites and, unlike Add, keeps null.
  /// </summary>
  public class PropertyStore : ICloneable
	{
    #region Private Field Declarations
    private SortedList _Properties = new SortedList();
    #endregion
    public PropertyStore()
    {
    }
    public void Add(string name, string value)
    {
      if (name == null)
        throw new ArgumentNullException("name");
      if (name.Length == 0)
        throw new ArgumentException("Argument cannot be an empty string.", "name");
      if (_Properties.ContainsKey(name))
        throw new InvalidOperationException(string.Format("PropertyStore already contains a value for '{0}'", name));
      string copy = value;
      if (copy == null)
        copy = string.Empty;
      _Properties.Add(name, copy);
    }
    public void Remove(string name)
    {
      if (name == null)
        throw new ArgumentNullException("name");
      if (name.Length == 0)
        throw new ArgumentException("Argument cannot be an empty string.", "name");
      if (_Properties.ContainsKey(name))
        _Properties.Remove(name);
    }
    #region Properties
    /// <summary>
    /// Names are returned in the SortedList's key order.
    /// </summary>
    public string[] Names
    {
      get
      {
        string[] result = new string[_Properties.Count];
        _Properties.Keys.CopyTo(result, 0);
        return result;
      }
    }
    public string this[string name]
    {
      get
      {
        if (name == null)
          throw new ArgumentNullException("name");
        if (name.Length == 0)
          throw new ArgumentException("Argument cannot be an empty string.", "name");
        if (!_Properties.ContainsKey(name))
          return string.Empty;
        else
          return (string)_Properties[name];
      }
      set
      {
        if (name == null)
          throw new ArgumentNullException("name");
        if (name.Length == 0)
          throw new ArgumentException("Argument cannot be an empty string.", "name");
        _Properties[name] = value;
      }
    }
    #region ICloneable Members
    object ICloneable.Clone()
    {
      return Clone();
    }
    /// <summary>
    /// Copies through Add, so a null set through the indexer becomes an empty string in the copy.
    /// </summary>
    public PropertyStore Clone()
    {
      PropertyStore result = new PropertyStore();
      foreach (string name in _Properties.Keys)
      {
        result.Add(name, (string)_Properties[name]);
      }
      return result;
    }
    #endregion
    #endregion
  }
  /// <summary>
  /// Start and End are trimmed on set and null becomes empty, so whitespace-only input counts as
  /// unset. Supported is true only when both are non-empty.
  /// </summary>
  [TypeConverterAttribute(typeof(DevExpress.SolriNex.Core.Design.RegionKeywordsConverter))]
  public class RegionKeywords
  {
    #region Private Fields
    private string _Start = string.Empty;
    private string _End = string.Empty;
    #endregion
    [Description("The keyword(s) that delimit the start of a collapsable region in this language.")]
    [Category("Keywords")]
    public string Start
    {
      get { return _Start; }
      set
      {
        if (value == null)
          value = string.Empty;
        else
          value = value.Trim();
        if (_Start == value)
          return;
        _Start = value;
      }
    }
    [Description("The keyword(s) that delimit the end of a collapsable region in this language.")]
    [Category("Keywords")]
    public string End
    {
      get { return _End; }
      set
      {
        if (value == null)
          value = string.Empty;
        else
          value = value.Trim();
        if (_End == value)
          return;
        _End = value;
      }
    }
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public bool Supported
    {
      get { return _Start != string.Empty && _End != string.Empty; }
    }
  }
}
