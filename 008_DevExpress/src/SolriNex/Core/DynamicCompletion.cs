/*
 * Models lists of completion entries, where each entry maps a name to expansion text plus
 * free-form custom data, and a collection of such lists. DynamicList keys entries by name, so a
 * later entry with the same name replaces the earlier one. It caches the length of its longest
 * name until entries change, and it round-trips through DecoupledStorage as a Header section plus
 * one numbered section per entry. DynamicListCollection loads one list per storage subfolder,
 * skips lists with a blank display name or that duplicate one already loaded, and saves each list
 * into a folder named after its display name.
 */
using System;
using System.Collections;
using System.ComponentModel;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.ZenmeRix.Collections;

namespace DevExpress.SolriNex.Core
{
    /// <summary>
    /// Name and expansion text are fixed at construction; only CustomData can change later, and its
    /// getter turns null into an empty string.
    /// </summary>
    [Serializable]
    public class DynamicEntry
    {
        private string _Name;
        private string _ExpansionText;
        private string _CustomData;
        public DynamicEntry(string name, string expansionText) : this(name, expansionText, string.Empty)
        {
        }
        public DynamicEntry(string name, string expansionText, string customData)
        {
            _Name = name;
            _ExpansionText = expansionText;
            _CustomData = customData;
        }
        public string Name { get { return _Name; } }
        public string ExpansionText { get { return _ExpansionText; } }
        public string CustomData
        {
            get
            {
                if (_CustomData == null)
                    return string.Empty;
                return _CustomData;
            }
            set { _CustomData = value; }
        }
    }
    [Serializable]
    public class DynamicList
    {
        /// <summary>
        /// These key names are used in the Header section and in each numbered entry section of
        /// DecoupledStorage.
        /// </summary>
        const string STR_TemplateVariable = "TemplateVariable";
        const string STR_DisplayName = "DisplayName";
        const string STR_CustomData = "CustomData";
        const string STR_Comment = "Comment";
        const string STR_HoldsTypes = "HoldsTypes";
        const string STR_EntriesCount = "EntriesCount";
        const string STR_EntryName = "EntryName";
        const string STR_EntryExpansionText = "EntryExpansionText";
        const string STR_EntryCustomData = "EntryCustomData";
        const string STR_Header = "Header";
        const string STR_Generic1Type = "Generic1Type";
        const string STR_Generic2Type = "Generic2Type";
        const string STR_IsRemoved = "IsRemoved";
        /// <summary>
        /// The backtick separates a generic type name from its arity in GenericAddition.
        /// </summary>
        const char CHAR_GenericTypeQuailifier = '`';

        #region Members
        /// <summary>
        /// Entries are keyed by DynamicEntry.Name, so the table never holds two entries with the
        /// same name.
        /// </summary>
        private Hashtable _Entries = DictionaryFactory.CreateAdaptiveHash();
        /// <summary>
        /// Add and Remove set this flag so that the next read of LongestEntry recomputes
        /// _LongestEntry.
        /// </summary>
        private bool _Changed;
        private bool _HoldsTypes;
        private int _LongestEntry;
        private string _TemplateVariable;
        private string _Comment;
        private string _DisplayName;
        private string _CustomData;
        private ContextPickerData _Context = new ContextPickerData();
        private bool _IsRemoved;
        /// <summary>
        /// Holds the count read by LoadFromStorage; it only tells the loader how many numbered
        /// entry sections to read.
        /// </summary>
        private int _EntriesCount;
        #endregion
        #region Constructor
        public DynamicList()
        {
            _IsRemoved = false;
        }
        #endregion
        #region Private
        /// <summary>
        /// Scans every entry for the longest non-null name; for the names "if", "foreach" and "for"
        /// the result is 7. Clearing _Changed here makes later reads of LongestEntry return the
        /// cached value until the next Add or Remove.
        /// </summary>
        private void CalculateLongestEntry()
        {
            int longest = 0;
            foreach (DictionaryEntry de in _Entries)
            {
                DynamicEntry dynamicEntry = (DynamicEntry)de.Value;
                if ((dynamicEntry.Name != null) && (dynamicEntry.Name.Length > longest))
                    longest = dynamicEntry.Name.Length;
            }
            _Changed = false;
            _LongestEntry = longest;
        }
        #endregion
        #region Public
        /// <summary>
        /// An entry with a null or empty name is ignored, and an existing name is overwritten
        /// rather than added twice.
        /// </summary>
        public void Add(DynamicEntry entry)
        {
            string name = entry.Name;
            if (string.IsNullOrEmpty(name))
                return;

            if (_Entries.ContainsKey(name))
                _Entries[name] = entry;
            else
                _Entries.Add(name, entry);
            _Changed = true;
        }

        public void Add(string name, string expansionText)
        {
            Add(new DynamicEntry(name, expansionText));
        }

        /// <summary>
        /// Removal is by the entry's name, so a stored entry with that name is removed even if it
        /// is a different object.
        /// </summary>
        public void Remove(DynamicEntry entry)
        {
            if (!_Entries.ContainsKey(entry.Name))
                return;
            _Entries.Remove(entry.Name);
            _Changed = true;
        }

        /// <summary>
        /// Only the entries are cleared; header values such as TemplateVariable and DisplayName are
        /// kept.
        /// </summary>
        public void Clear()
        {
            _Entries.Clear();
        }

        public bool Contains(string name)
        {
            return _Entries.ContainsKey(name);
        }

        /// <summary>
        /// When caseSensitive is false, the mnemonic is lower-cased before the lookup, so it
        /// matches only entries whose stored names are already lower case.
        /// </summary>
        public virtual DynamicEntry GetEntry(string mnemonic, bool caseSensitive)
        {
            if (!caseSensitive)
                mnemonic = mnemonic.ToLower();
            return GetEntry(mnemonic);
        }
        public virtual DynamicEntry GetEntry(string mnemonic)
        {
            // A null mnemonic returns null instead of being passed to the hashtable.
            if (mnemonic == null || !_Entries.ContainsKey(mnemonic))
                return null;
            return (DynamicEntry)_Entries[mnemonic];
        }

        /// <summary>
        /// Entry i lives in section "Entry" followed by i, for example "Entry0" or "Entry1"; a
        /// missing value reads back as an empty string.
        /// </summary>
        private static DynamicEntry ReadEntry(DecoupledStorage storage, int i)
        {
            string sectionName = "Entry" + i.ToString();
            string name = storage.ReadString(sectionName, STR_EntryName, string.Empty);
            string expansionText = storage.ReadString(sectionName, STR_EntryExpansionText, string.Empty);
            string customData = storage.ReadString(sectionName, STR_EntryCustomData, string.Empty);
            return new DynamicEntry(name, expansionText, customData);
        }

        private void WriteEntry(DecoupledStorage storage, int i, DynamicEntry entry)
        {
            string sectionName = "Entry" + i.ToString();
            storage.WriteString(sectionName, STR_EntryName, entry.Name);
            storage.WriteString(sectionName, STR_EntryExpansionText, entry.ExpansionText);
            storage.WriteString(sectionName, STR_EntryCustomData, entry.CustomData);
        }

        /// <summary>
        /// Writes the header values, then the entries numbered from 0 in hashtable enumeration
        /// order, so stored order need not match insertion order. EntriesCount tells
        /// LoadFromStorage how many entry sections to read back.
        /// </summary>
        public void SaveToStorage(DecoupledStorage storage)
        {
            storage.WriteString(STR_Header, STR_TemplateVariable, _TemplateVariable);
            storage.WriteString(STR_Header, STR_DisplayName, _DisplayName);
            storage.WriteString(STR_Header, STR_CustomData, _CustomData);
            storage.WriteString(STR_Header, STR_CustomData, _CustomData);
            storage.WriteString(STR_Header, STR_Comment, _Comment);
            storage.WriteBoolean(STR_Header, STR_HoldsTypes, _HoldsTypes);
            storage.WriteInt32(STR_Header, STR_EntriesCount, _Entries.Count);
            storage.WriteBoolean(STR_Header, STR_IsRemoved, _IsRemoved);

            int i = 0;
            foreach (DynamicEntry e in _Entries.Values)
            {
                WriteEntry(storage, i++, e);
            }

            Context.Save(storage, STR_Header, "Context");
        }
        /// <summary>
        /// Returns this list so the call can be chained after construction. Entries whose stored
        /// name is empty are dropped by Add, so the loaded entry count can be lower than
        /// EntriesCount.
        /// </summary>
        public DynamicList LoadFromStorage(DecoupledStorage storage)
        {
            _TemplateVariable = storage.ReadString(STR_Header, STR_TemplateVariable, string.Empty);
            _DisplayName = storage.ReadString(STR_Header, STR_DisplayName, string.Empty);
            _CustomData = storage.ReadString(STR_Header, STR_CustomData, string.Empty);
            _Comment = storage.ReadString(STR_Header, STR_Comment, string.Empty);
            _HoldsTypes = storage.ReadBoolean(STR_Header, STR_HoldsTypes, false);
            _EntriesCount = storage.ReadInt32(STR_Header, STR_EntriesCount, 0);
            _IsRemoved = storage.ReadBoolean(STR_Header, STR_IsRemoved, false);
            // Entries are cleared only after the header is read, so a reused list keeps none of
            // its old entries but takes its header values from storage.
            Clear();
            for (int i = 0; i < _EntriesCount; i++)
            {
                Add(ReadEntry(storage, i));
            }

            Context.Load(storage, STR_Header, "Context");
            return this;
        }
        #endregion
        #region Properties
        /// <summary>
        /// With no stored display name, this falls back to the template variable and comment joined
        /// by a space. With both of those null the result is a single space, which Trim turns into
        /// empty.
        /// </summary>
        public string DisplayName
        {
            get
            {
                if (_DisplayName == null || _DisplayName == string.Empty)
                    return TemplateVariable + " " + Comment;
                return _DisplayName;
            }
            set
            {
                _DisplayName = value;
            }
        }
        public bool HoldsTypes
        {
            get
            {
                return _HoldsTypes;
            }
            set
            {
                if (_HoldsTypes == value)
                    return;
                _HoldsTypes = value;
            }
        }
        /// <summary>
        /// Recomputes lazily: the scan runs only on the first read after the entries changed.
        /// </summary>
        public virtual int LongestEntry
        {
            get
            {
                if (_Changed)
                    CalculateLongestEntry();
                return _LongestEntry;
            }
        }
        public string TemplateVariable
        {
            get
            {
                return _TemplateVariable;
            }
            set
            {
                if (_TemplateVariable == value)
                    return;
                _TemplateVariable = value;
            }
        }
        public string Comment
        {
            get
            {
                return _Comment;
            }
            set
            {
                if (_Comment == value)
                    return;
                _Comment = value;
            }
        }
        /// <summary>
        /// A blank ContextPickerData is recreated if the field was set to null, so SaveToStorage
        /// and LoadFromStorage never get null here.
        /// </summary>
        public ContextPickerData Context
        {
            get
            {
                if (_Context == null)
                    _Context = new ContextPickerData();
                return _Context;
            }
            set
            {
                if (_Context == value)
                    return;
                _Context = value;
            }
        }
        public string CustomData
        {
            get
            {
                if (_CustomData == null)
                    return string.Empty;
                return _CustomData;
            }
            set { _CustomData = value; }
        }
        /// <summary>
        /// The setter writes straight into the hashtable under the given key without setting
        /// _Changed, and the key need not equal the entry's Name.
        /// </summary>
        public DynamicEntry this[string mnemonic]
        {
            get
            {
                return GetEntry(mnemonic);
            }
            set
            {
                _Entries[mnemonic] = value;
            }
        }
        #endregion
        #region Obsolete / Deprecated
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool IsRemoved
        {
            get { return _IsRemoved; }
            set { _IsRemoved = value; }
        }

        public DynamicEntry GetDynamicEntry(string mnemonic, bool caseSensitive)
        {
            return GetEntry(mnemonic, caseSensitive);
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public Hashtable Entries
        {
            get { return _Entries; }
        }
        /// <summary>
        /// Gives "`1" when TemplateVariable is "Generic1Type", "`2" when it is "Generic2Type", and
        /// an empty string otherwise.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public string GenericAddition
        {
            get
            {
                if (_TemplateVariable == STR_Generic1Type)
                    return string.Format("{0}{1}", CHAR_GenericTypeQuailifier, 1);
                else if (_TemplateVariable == STR_Generic2Type)
                    return string.Format("{0}{1}", CHAR_GenericTypeQuailifier, 2);
                else
                    return string.Empty;
            }
        }
        #endregion
    }

    /// <summary>
    /// This typed wrapper over CollectionBase's inner list holds DynamicList items. Add, Insert and
    /// Remove do no duplicate checks; only Load does.
    /// </summary>
    [Serializable]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public class DynamicListCollection : CollectionBase
    {
        /// <summary>
        /// Compares entries by position in each hashtable's enumeration order, so two lists match
        /// only when both tables enumerate the same names and expansion texts in the same order.
        /// CustomData is not compared.
        /// </summary>
        private bool DynamicListEntriesEqual(DynamicList list, DynamicList currentList)
        {
            if (list == null || currentList == null)
                return false;
            if (list.Entries.Count != currentList.Entries.Count)
                return false;
            int count = list.Entries.Count;
            object[] firstEntries = new object[count];
            list.Entries.Values.CopyTo(firstEntries, 0);
            object[] secondEntries = new object[count];
            currentList.Entries.Values.CopyTo(secondEntries, 0);
            for (int i = 0; i < count; i++)
            {
                DynamicEntry first = firstEntries[i] as DynamicEntry;
                DynamicEntry second = secondEntries[i] as DynamicEntry;
                if (first == null || second == null)
                    return false;
                if (first.Name != second.Name || first.ExpansionText != second.ExpansionText)
                    return false;
            }
            return true;
        }

        /// <summary>
        /// A list counts as a duplicate when an already held list has the same DisplayName and
        /// entries that are equal by name and expansion text.
        /// </summary>
        private bool IsDuplicate(DynamicList list)
        {
            if (List == null || List.Count == 0)
                return false;
            for (int i = 0; i < List.Count; i++)
            {
                DynamicList currentList = List[i] as DynamicList;
                if (currentList != null && currentList.DisplayName == list.DisplayName && currentList.Entries.Count == list.Entries.Count
                    && DynamicListEntriesEqual(list, currentList))
                    return true;
            }
            return false;
        }
        public int Add(DynamicList dynamicList)
        {
            return (List.Add(dynamicList));
        }

        /// <summary>
        /// Matches by reference, not by content, and returns -1 when the list is absent; Find and
        /// Contains match the same way.
        /// </summary>
        public int IndexOf(DynamicList dynamicList)
        {
            for (int i = 0; i < List.Count; i++)
                if (this[i] == dynamicList)
                    return i;
            return (-1);
        }

        public void Insert(int index, DynamicList dynamicList)
        {
            List.Insert(index, dynamicList);
        }

        public void Remove(DynamicList dynamicList)
        {
            List.Remove(dynamicList);
        }

        public DynamicList Find(DynamicList dynamicList)
        {
            foreach (DynamicList listItem in this)
                if (listItem == dynamicList)
                    return listItem;
            return null;
        }
        public bool Contains(DynamicList dynamicList)
        {
            return ((Find(dynamicList) != null));
        }

        /// <summary>
        /// Returns true as soon as any list holds at least one entry, so an empty collection gives
        /// false.
        /// </summary>
        public bool HasEntries
        {
            get
            {
                foreach (DynamicList dl in this)
                    if (dl.Entries.Count > 0)
                        return true;
                return false;
            }
        }

        public void Load(DecoupledStorage storage)
        {
            Load(storage, false);
        }

        /// <summary>
        /// Clears the collection first, then treats each root subfolder as one list, pointing
        /// storage.FolderName at the subfolder before reading from it.
        /// </summary>
        public void Load(DecoupledStorage storage, bool loadRemovedLists)
        {
            this.Clear();
            storage.LoadSubFolders(storage.LanguageID);
            Hashtable folders = storage.GetSubFolders("");

            LogBase<DevExpress.SolriNex.Diagnostics.General.Log>.Send(string.Format("Loading dynamic lists for {0}, count {1}", storage.LanguageID, folders.Count));
            foreach (DictionaryEntry de in folders)
            {
                string folderName = (string)de.Key;
                storage.FolderName = folderName;

                DynamicList dynamicList = new DynamicList();
                dynamicList.LoadFromStorage(storage);
                // Because DisplayName falls back to the template variable and comment, a list is
                // skipped here only when all three are blank.
                if (dynamicList.DisplayName.Trim() == string.Empty)
                {
                    LogBase<DevExpress.SolriNex.Diagnostics.General.Log>.Send("Dynamic list DisplayName is empty");
                    continue;
                }

                if (IsDuplicate(dynamicList))
                {
                    LogBase<DevExpress.SolriNex.Diagnostics.General.Log>.Send("Duplicate dynamic list");
                    continue;
                }
                // Removed lists are skipped unless loadRemovedLists is set, though they still
                // count for the duplicate check only once added.
                if (loadRemovedLists || !dynamicList.IsRemoved)
                    Add(dynamicList);
            }

        }

        /// <summary>
        /// Each list goes into a folder named after its display name, with '#' replaced by "Sharp"
        /// (so "X#" becomes "XSharp"). Two lists whose names map to the same folder write into the
        /// same place.
        /// </summary>
        public void Save(DecoupledStorage storage)
        {
            foreach (DynamicList dl in this)
            {
                storage.FolderName = dl.DisplayName.Replace("#", "Sharp");
                dl.SaveToStorage(storage);
            }
        }

        public DynamicList this[int index]
        {
            get { return ((DynamicList)(List[index])); }
            set { List[index] = value; }
        }

    }

}
