/*
 * Loads the metadata tables of one assembly image, read from a file path or given as bytes, and
 * serves its rows, its assembly and module info, and type lookups across the image and its
 * references. Load parses the image, builds one MetaDataTable per table with its rows, then loads
 * each table's rows either in full or filtered by visibility according to the ScopeOptions flags;
 * rows that fail the filter are set to null in the table. While TypeRef and TypeDef rows load, the
 * scope records the row IDs of the InternalsVisibleTo and XmlnsDefinition attribute types, and
 * later callers match against them through the Add...NumberRow and Is... methods. Members that
 * need loaded data call DemandLoad first, and Close and Reload mark the scope closed so that Load
 * parses the file again when it next runs. ElementConstantIndex keeps constant field and optional
 * parameter values by rid, and the static LoadMethodsOption flag is set from LoadMethodBodies
 * around parsing and restored afterwards.
 */
using System;
using System.IO;
using System.Text;
using System.Security.Policy;
using System.Security.Permissions;
using System.Collections.Generic;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.Serialization.Formatters;
using System.ComponentModel;

using DevExpress.SolriNex.Common.Collections;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.ZenmeRix.Diagnostics.MetaData;
using DevExpress.ZenmeRix.MetaData.Internal.Rows;
using DevExpress.ZenmeRix.Common;
using DevExpress.ZenmeRix.AssemblyParser;
using DevExpress.ZenmeRix.AssemblyParser.Analyzer;
using DevExpress.ZenmeRix.MetaData.Internal.Info;
using DevExpress.ZenmeRix.MetaData.Internal;
using DevExpress.ZenmeRix.MetaData.Internal.Signatures;
using DevExpress.ZenmeRix.MetaData.Interop;

namespace DevExpress.ZenmeRix.MetaData.Internal {
	#region MetaDataScope
	/// <summary>
	/// Tracks whether the image is parsed and open; Load and Close take a lock on this instance, so
	/// both run one at a time per scope.
	/// </summary>
	internal class MetaDataScope : LODObject, IMetaDataScope {
		#region nested types
		/// <summary>
		/// Open is set only after Load has parsed metadata and loaded rows; Closed makes the next
		/// Load read the file at m_Location again.
		/// </summary>
		enum ScopeState {
			Closed,
			Open
		}
		private delegate void SyncDelegate();
		#endregion
		#region Fields
		private const string STR_Mscorlib = "mscorlib"; // do not localize
		private const string STR_SystemArray = "System.Array";

		string			        m_Location;
        /// <summary>
        /// Timestamp and size recorded at construction and after a reload; ReloadIfModified
        /// compares them with the file on disk.
        /// </summary>
        DateTime                m_LastWriteTime;
        long                    m_FileSize;
		ScopeState				m_State;
		MetaDataTable[]		    m_Tables;
		AssemblyInfo			m_Assembly;
		ModuleInfo				m_Module;
		ITypeInfo			    m_VoidType;
		ITypeInfo			    m_StringType;
		ITypeInfo			    m_ObjectType;
        ITypeInfo               m_ArrayType;
		/// <summary>
		/// Cache keyed by primitive type full name, created lazily by GetPrimitiveType and dropped
		/// by Close(true).
		/// </summary>
		Hashtable				m_PrimitiveTypes;
		IAssemblyInfo			m_MscorlibAssembly;
		IAssemblyResolver		m_AssemblyResolver;
		#endregion
		bool _HasAssembly;
		bool _HasModule;
		private DevExpress.ZenmeRix.AssemblyParser.MetaData _MetaData;
		bool _IsAssemblyReferencesLoaded;
		bool _LoadInternalMembers;
		bool _LoadPrivateMembers;
		bool _LoadMethodBodies;
		bool _HasInternalVisibilityAttribute;
		bool _SkipInstructionArgumentsParsing;
		/// <summary>
		/// Keyed by TypeDef rid; the value is the name passed to AddInvisibleType.
		/// </summary>
		Dictionary<uint, string> _InvisibleTypeNames;
		/// <summary>
		/// Keyed by member rid; the value is the parent type's invisible name, or null when the
		/// parent was not registered as invisible.
		/// </summary>
		Dictionary<uint, string> _InvisibleMemberNames;
		public MetaDataScope(string location, IAssemblyResolver assemblyResolver)
			: this(location, assemblyResolver, ScopeOptions.None){
		}
		List<string> _FriendAssembliesNames = new List<string>();
		XmlNamespaces _XmlNamespaces = new XmlNamespaces();
        /// <summary>
        /// TypeRef rids whose name is the InternalsVisibleTo attribute, filled by TypeRefsLoad.
        /// </summary>
        List<uint> _RowInternalsVisibleNumbers = new List<uint>();
        /// <summary>
        /// TypeRef and TypeDef rids whose name is the XmlnsDefinition attribute; TypeRefsLoad and
        /// ProcessTypeDef both add to this one list.
        /// </summary>
        List<uint> _RowXmlNamespacesNumbers = new List<uint>();
        List<uint> _XmlnsAttributeRefsOrDefs = new List<uint>();
		/// <summary>
		/// Rids accepted by AddInternalsVisibleNumberRow because their type was found in
		/// _RowInternalsVisibleNumbers.
		/// </summary>
		List<uint> _RowInternalsVisibleNumbersFromMemberRef = new List<uint>();
		ElementConstantIndex _ElementConstantIndex = new ElementConstantIndex();
		/// <summary>
		/// Only records the path, file time and size; the file itself is read later by Load, so a
		/// missing file makes FileInfo report no data here rather than failing to parse.
		/// </summary>
		public MetaDataScope(string location, IAssemblyResolver assemblyResolver, ScopeOptions options) {
			LoadScopeOptions(options);
			m_Location = location;
			FileInfo fi = new FileInfo(m_Location);
			m_LastWriteTime = fi.LastWriteTime;
            m_FileSize = fi.Length;
			SetAssemblyResolver(assemblyResolver);
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public MetaDataScope(IList<byte> bytes, IAssemblyResolver assemblyResolver, ScopeOptions options, bool hasInternalVisibilityAttr) {
			// Options must be loaded before GetMetaData, because parsing reads LoadMethodBodies to
			// set the global method-loading flag.
			LoadScopeOptions(options);
			_MetaData = GetMetaData(bytes);
			_HasInternalVisibilityAttribute = hasInternalVisibilityAttr;
			DemandLoad();
			SetAssemblyResolver(assemblyResolver);
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public MetaDataScope(byte[] bytes) {
			_MetaData = GetMetaData(bytes);
		}
		private void LoadScopeOptions(ScopeOptions options) {
			_IsAssemblyReferencesLoaded = (options & ScopeOptions.LoadAssemblyReferences) == ScopeOptions.LoadAssemblyReferences;
			_LoadInternalMembers = (options & ScopeOptions.LoadInternalElements) == ScopeOptions.LoadInternalElements;
			_LoadPrivateMembers = (options & ScopeOptions.LoadPrivateElements) == ScopeOptions.LoadPrivateElements;
			_LoadMethodBodies = (options & ScopeOptions.LoadMethodBodies) == ScopeOptions.LoadMethodBodies;
			_SkipInstructionArgumentsParsing = (options & ScopeOptions.SkipInstructionArgumentsParsing) == ScopeOptions.SkipInstructionArgumentsParsing;
		}
		/// <summary>
		/// Returns null for null or empty input, leaving _HasAssembly and _HasModule unchanged;
		/// otherwise it also records whether the image has Assembly and Module rows.
		/// </summary>
		DevExpress.ZenmeRix.AssemblyParser.MetaData GetMetaData(IList<byte> fileData) {
			bool bLoadMethodsOptionsValue = LoadMethodsOption.Load;
			try {
				// LoadMethodsOption.Load is a static flag shared by every scope, so it is switched
				// to this scope's option only for the parse and restored in finally, even when
				// FromBytes throws.
				LoadMethodsOption.Load = LoadMethodBodies;
				if (fileData == null || fileData.Count == 0) return null;
				DevExpress.ZenmeRix.AssemblyParser.MetaData result = DevExpress.ZenmeRix.AssemblyParser.MetaData.FromBytes(fileData);
				_HasAssembly = result.TableStream.HasAssembly;
				_HasModule = result.TableStream.HasModule;
				return result;
			} finally {
				LoadMethodsOption.Load = bLoadMethodsOptionsValue;
			}
		}
		/// <summary>
		/// Tables are visited in index order, which matters because TypeRefsLoad sets
		/// _HasInternalVisibilityAttribute and later tables choose their filter from it.
		/// </summary>
		void LoadRows(DevExpress.ZenmeRix.AssemblyParser.MetaData mInfo)
		{
			if (mInfo == null)
				return;
			int count = m_Tables.Length;
			for(int i=0;i<count;i++)
			{
				MetaDataTable item = m_Tables[i];
				LoadRows(item);
			}
		}
		public void AddFriendAssemblyName(string name) {
			// Null, empty and duplicate names are ignored, so FriendAssemblyNames returns each
			// name once.
			if (string.IsNullOrEmpty(name)) return;
			if (_FriendAssembliesNames.Contains(name)) return;
			_FriendAssembliesNames.Add(name);
		}
		public void AddXmlNamespace(string xmlNamespaceName, string namespaceName, string assemblyName) {
			// Entries without an XML namespace or a CLR namespace are dropped; the assembly name
			// may be empty.
			if (string.IsNullOrEmpty(xmlNamespaceName) || string.IsNullOrEmpty(namespaceName)) return;
			_XmlNamespaces.Add(xmlNamespaceName, namespaceName, assemblyName);
		}
		public string[] FriendAssemblyNames { get { DemandLoad(); return _FriendAssembliesNames.ToArray(); } }
		public XmlNamespaces XmlNamespaces { get { DemandLoad(); return _XmlNamespaces; } }
		internal bool IsInvisibleType(uint rid) { return InvisibleTypeNames.ContainsKey(rid); }
		public bool IsInvisibleType(string name) {
			// Searches the dictionary values, so this scans every registered invisible type.
			return InvisibleTypeNames.ContainsValue(name);
		}
		internal bool IsInvisibleMember(uint rid) { return InvisibleMemberNames.ContainsKey(rid); }
		internal string GetAttributeNameFromInvisibleType(uint typeToken) {
			if(!InvisibleTypeNames.ContainsKey(typeToken))
				return null;
			return InvisibleTypeNames[typeToken];
		}
		internal void AddInvisibleType(uint id, string fullName) {
			InvisibleTypeNames[id] = fullName;
		}
		/// <summary>
		/// Decodes the token with GetRefTableProps and answers only when it refers to the TypeDef
		/// table; the decoded rid is then looked up among invisible members.
		/// </summary>
		internal string GetAttributeNameFromInvisibleMember(uint token) {
			int tableId;
			uint rid;
			TableStream.GetRefTableProps(token, 66u, out tableId, out rid);
			if(tableId != MetaDataTableConstants.GLOBALTABLE_TYPEDEF)
				return null;
			if(!InvisibleMemberNames.ContainsKey(rid))
				return null;
			return InvisibleMemberNames[rid];
		}
		/// <summary>
		/// A member is always registered, so IsInvisibleMember turns true for it even when its
		/// parent is not an invisible type and the stored name is null.
		/// </summary>
		internal void AddInvisibleMember(uint id, uint parentId) {
			if(InvisibleTypeNames.ContainsKey(parentId)) {
				string name = InvisibleTypeNames[parentId];
				InvisibleMemberNames[id] = name;
			} else
				InvisibleMemberNames[id] = null;
		}
		/// <summary>
		/// With internal members requested, TypeRefs are scanned for attribute names, other tables
		/// load fully when privates are also requested, or else drop private rows; without internal
		/// members, LoadWithoutInternalVisibilities decides.
		/// </summary>
		void LoadRows(MetaDataTable table) {
			if(LoadInternalMembers) {
				if(table.ID == MetaDataTableConstants.GLOBALTABLE_TYPEREF)
					TypeRefsLoad(table);
				else if(LoadPrivateMembers)
					FullRowsLoad(table);
				else
					LoadWithoutPrivates(table);
			} else
				LoadWithoutInternalVisibilities(table);
		}
		/// <summary>
		/// Only the field, type, method, event and property tables carry visibility; every other
		/// table is loaded in full.
		/// </summary>
		void LoadWithoutPrivates(MetaDataTable table) {
			int tableId = table.ID;
			switch(tableId) {
				case MetaDataTableConstants.GLOBALTABLE_FIELD:
				case MetaDataTableConstants.GLOBALTABLE_TYPEDEF:
				case MetaDataTableConstants.GLOBALTABLE_METHODDEF:
				case MetaDataTableConstants.GLOBALTABLE_EVENT:
				case MetaDataTableConstants.GLOBALTABLE_PROPERTY:
					LoadWithoutPrivateVisibilities(table);
					return;
			}
			FullRowsLoad(table);
		}
		void LoadWithoutInternalVisibilities(MetaDataTable table) {
			int tableId = table.ID;
			if (tableId == MetaDataTableConstants.GLOBALTABLE_TYPEREF) {
				TypeRefsLoad(table);
				return;
			}
			switch(tableId) {
				case MetaDataTableConstants.GLOBALTABLE_FIELD:
				case MetaDataTableConstants.GLOBALTABLE_TYPEDEF:
				case MetaDataTableConstants.GLOBALTABLE_METHODDEF:
				case MetaDataTableConstants.GLOBALTABLE_EVENT:
				case MetaDataTableConstants.GLOBALTABLE_PROPERTY:
					// If an InternalsVisibleTo reference was seen, internal rows are kept because
					// friend assemblies may use them, and only private rows are dropped.
					if (!_HasInternalVisibilityAttribute)
						LoadTableWithoutInternalVisiblity(table);
					else 
						LoadWithoutPrivateVisibilities(table);
					return;
			}
			FullRowsLoad(table);
		}
		/// <summary>
		/// A row whose LoadWithoutPrivateData returns false is replaced with null, so consumers of
		/// table.Rows and FindRowByToken must allow null entries.
		/// </summary>
		void LoadWithoutPrivateVisibilities(MetaDataTable table) {
			MetaDataTableRow[] rows = table.Rows;
			int count = rows.Length;
			int tableId = table.ID;
			for (int i = 0; i < count; i++) {
				IVisibilityRow row = rows[i] as IVisibilityRow;
				if (!row.LoadWithoutPrivateData()) {
					rows[i] = null;
					continue;
				}
				ProcessTypeDef(tableId, row);
			}
		}
		/// <summary>
		/// Same as LoadWithoutPrivateVisibilities but filters with LoadWithoutInternalData;
		/// rejected rows become null.
		/// </summary>
		void LoadTableWithoutInternalVisiblity(MetaDataTable table) {
			MetaDataTableRow[] rows = table.Rows;
			int count = rows.Length;
			int tableId = table.ID;
			for (int i = 0; i < count; i++) {
				IVisibilityRow row = rows[i] as IVisibilityRow;
				if (!row.LoadWithoutInternalData()) {
					rows[i] = null;
					continue;
				}
				ProcessTypeDef(tableId, row);
			}
		}
		/// <summary>
		/// Records a TypeDef row whose name matches the XmlnsDefinition attribute name, so a type
		/// defined in this image is matched the same way as a referenced one; rows of other tables
		/// and non-TypeDef rows are ignored.
		/// </summary>
		void ProcessTypeDef(int tableId, IVisibilityRow visRow) {
			if (tableId != MetaDataTableConstants.GLOBALTABLE_TYPEDEF)
				return;
			MetaDataTypeDefRow row = visRow as MetaDataTypeDefRow;
			if (row == null) return;
			string name = row.Name;
			if (name != _XmlDefinitionAttributeName) return;
			_RowXmlNamespacesNumbers.Add((uint)row.ID);
		}
		/// <summary>
		/// Second stage of attribute matching: the rid is kept only if typeRefRid is one of the
		/// InternalsVisibleTo type rows found while loading, and IsInternalVisibileToAttribute then
		/// checks it.
		/// </summary>
		public void AddInternalsVisibleNumberRow(uint typeRefRid, uint rid) {
			if(!_RowInternalsVisibleNumbers.Contains(typeRefRid)) return;
			_RowInternalsVisibleNumbersFromMemberRef.Add(rid);
		}
		/// <summary>
		/// Keeps the rid only if typeRefRid is one of the XmlnsDefinition type rows found during
		/// loading; IsXmlnsDefinitionAttribute checks against the kept rids.
		/// </summary>
		public void AddXmlNamespaceNumberRow(uint typeRefRid, uint rid) {
			if (!_RowXmlNamespacesNumbers.Contains(typeRefRid)) return;
			_XmlnsAttributeRefsOrDefs.Add(rid);
		}
		public bool IsInternalVisibileToAttribute(uint rid) {
			return _RowInternalsVisibleNumbersFromMemberRef.Contains(rid);
		}
		public bool IsXmlnsDefinitionAttribute(uint rid) {
			return _XmlnsAttributeRefsOrDefs.Contains(rid);
		}

		static string _InternalsVisibilityAttributeName = "System.Runtime.CompilerServices.InternalsVisibleToAttribute";
		static string _XmlDefinitionAttributeName = "System.Windows.Markup.XmlnsDefinitionAttribute";
		/// <summary>
		/// Every TypeRef row is loaded in full; its name decides whether its ID joins the
		/// InternalsVisibleTo list, which also sets _HasInternalVisibilityAttribute, or the
		/// XmlnsDefinition list.
		/// </summary>
		void TypeRefsLoad(MetaDataTable table) {
			MetaDataTableRow[] rows = table.Rows;
			int count = rows.Length;
			for (uint i = 0; i < count; i++) {
				MetaDataTypeRefRow row = rows[i] as MetaDataTypeRefRow;
				row.LoadData();
				string name = row.Name;
				if (name == _InternalsVisibilityAttributeName) {
					_RowInternalsVisibleNumbers.Add((uint)row.ID);
					if (!_HasInternalVisibilityAttribute)
						_HasInternalVisibilityAttribute = true;
				} else if (name == _XmlDefinitionAttributeName) {
					_RowXmlNamespacesNumbers.Add((uint)row.ID);
				}
			}
		}

		void FullRowsLoad(MetaDataTable table) {
			MetaDataTableRow[] rows = table.Rows;
			int count = rows.Length;
			for(int i=0; i<count; i++) {
				MetaDataTableRow row = rows[i];
				row.LoadData();
				ProcessTypeDef(table.ID, row as IVisibilityRow);
			}
		}
		/// <summary>
		/// MarkUnloaded runs on every call, but the state change, the optional release and the
		/// ScopeManager notice happen only when the scope is open, so closing twice notifies once.
		/// </summary>
		void SyncClose(bool release) {
			MarkUnloaded();
			if(m_State == ScopeState.Open) {
					m_State = ScopeState.Closed;
					// Without release the tables and cached types stay in memory until the next
					// Load replaces them; with release every cache is dropped, including
					// _MetaData, so a byte-based scope without a location has nothing left to
					// load.
					if(release) {
						m_Tables = null;
						_InvisibleTypeNames = null;
						_InvisibleMemberNames = null;
						m_Assembly = null;
						m_Module = null;
						_MetaData = null;
						m_VoidType = null;
						if (m_PrimitiveTypes != null)
							m_PrimitiveTypes.Clear();
						m_PrimitiveTypes = null;
						m_ObjectType = null;
						m_StringType = null;
						m_ArrayType = null;
						TypedByRefElement.Clear();
					}
					ScopeManager.OnScopeClosed(this);
			}
		}
		IList<byte> ReadLocation() {
			return GetAssemblyBytes(m_Location);
		}
		void SetAssemblyResolver(IAssemblyResolver assemblyResolver) {
			m_AssemblyResolver = assemblyResolver;
			if(m_AssemblyResolver == null)
				m_AssemblyResolver = new DefaultAssemblyResolver();
		}
		/// <summary>
		/// When closed and backed by a file, the file is parsed again; a scope built from bytes
		/// reuses _MetaData as it stands. With no metadata the table array is empty, the state
		/// stays Closed and OnScopeOpened is not raised.
		/// </summary>
		protected override void Load() {
			lock (this) {
				if (m_State == ScopeState.Closed && !string.IsNullOrEmpty(m_Location)) {
					IList<byte> fileData = ReadLocation();
					_MetaData = GetMetaData(fileData);
					LogBase<Log>.SendMsg("MetaData read: '{0}'", m_Location);
				}
				TableRowsInfo mii = _MetaData != null ? _MetaData.TableStream.MetaDataInfo : null;
				int count = mii != null ? mii.Count : 0;
				m_Tables = new MetaDataTable[count];
				for (int i = 0; i < count; i++) {
					TableInfo tableInfo = mii[i];
					// Each table gets its row count from the parsed table info, and MetaDataTable
					// creates that many rows with rids starting at 1.
					int rowsCount = (int)tableInfo.RowsCount;
					m_Tables[i] = new MetaDataTable(this, i, rowsCount);
				}
				if (_MetaData != null) {
					LoadRows(_MetaData);
					m_State = ScopeState.Open;
					ScopeManager.OnScopeOpened(this);
				}
				uint asmRId;
				// An image with an Assembly row uses rid 1; otherwise rid 0 gives a nil token and
				// no AssemblyInfo is created. The module token follows the same rule.
				if (_HasAssembly) {
					asmRId = MetaDataToken.TokenFromRid(1u, MetaDataToken.TYPE_Assembly);
				} else {
					asmRId = MetaDataToken.TokenFromRid(0u, MetaDataToken.TYPE_Assembly);
				}
				if (!MetaDataToken.IsNilToken(asmRId)) {
					m_Assembly = new AssemblyInfo(this, asmRId);
				}
				uint moduleRId;
				if (_HasModule) {
					moduleRId = MetaDataToken.TokenFromRid(1u, MetaDataToken.TYPE_Module);
				} else {
					moduleRId = MetaDataToken.TokenFromRid(0u, MetaDataToken.TYPE_Module);
				}
				if (!MetaDataToken.IsNilToken(moduleRId))
					m_Module = new ModuleInfo(this, moduleRId, m_Assembly);
			}
		}
		/// <summary>
		/// With LoadAssemblyReferences set, every unresolved reference is resolved and its scope
		/// force-loaded in turn, so the load spreads through the reference graph; any failure
		/// there, including a null resolve result, is swallowed.
		/// </summary>
		public void ForceLoad() {
			if(m_State != ScopeState.Open)
				DemandLoad();
			if (_IsAssemblyReferencesLoaded) {
				foreach (AssemblyReferenceInfo reference in m_Module.AssemblyReferences) {
					if(reference.Resolved)
						continue;
					try {
						MetaDataScope scope = reference.Resolve().Scope;
						scope.ForceLoad();
					}
					catch {}
				}
			}
		}
		protected override void OnLoaded() {
			ScopeManager.OnScopeLoaded(this);
		}
		/// <summary>
		/// Only the reference-loading and internal-member options pass to the resolved assembly;
		/// private members and method bodies are not requested for it. Partial selects
		/// ResolvePartial instead of Resolve.
		/// </summary>
		internal IAssemblyInfo ResolveAssembly(IAssemblyReferenceInfo reference, bool partial) {
			ScopeOptions options = ScopeOptions.None;
			if(IsAssemblyReferencesLoaded)
				options = ScopeOptions.LoadAssemblyReferences;
			if(LoadInternalMembers)
				options |= ScopeOptions.LoadInternalElements;
			if (!partial)
				return m_AssemblyResolver.Resolve(reference, options);
			else
				return m_AssemblyResolver.ResolvePartial(reference, options);
		}
		internal AssemblyInfo Assembly {
			get {
				DemandLoad();
				return m_Assembly;
			}
		}
		internal ModuleInfo Module {
			get {
				DemandLoad();
				return m_Module;
			}
		}
		public MetaDataTable[] Tables {
			get {
				DemandLoad();
				return m_Tables;
			}
		}
		/// <summary>
		/// The token's type is shifted right 24 bits to get the table index; for token 0x02000003
		/// that is table 2, rid 3, and Rows[2] is returned. A type byte of 0x80 or more turns
		/// negative after the int cast, which the index &lt; 0 check rejects.
		/// </summary>
		public MetaDataTableRow FindRowByToken(uint token) {
			uint result = MetaDataToken.TypeFromToken(token);
			int	index = ((int)result) >> 24;
			
			if(index < 0 || index >= Tables.Length ){ 
				throw new ArgumentException(@"Token does not contain a valid table ID.", "token");
			}

			MetaDataTable table = m_Tables[index];
			int rid = (int)MetaDataToken.RidFromToken(token);

			if( rid == 0 ) {
				throw new ArgumentException(@"Token is nil", "token");
			}
			else if( rid > table.Rows.Length ) {
				throw new ArgumentException(@"Token does not contain a valid row ID.", "token");
			}

			// Rids are 1-based, so rid 1 is element 0; the element may be null if the row was
			// filtered out during loading.
			return table.Rows[rid - 1];
		}

		public MetaDataTable GetTable(MetaDataTableType type){ 
			// Indexes the loaded tables directly by the enum value, so a value past the last table
			// throws IndexOutOfRangeException.
			return Tables[(int)type];
		}
		/// <summary>
		/// Uses this scope's assembly when the names match; otherwise it searches references only
		/// when reference loading is on or mscorlib is asked for, and returns the first matching
		/// reference that resolves, even if that assembly lacks the type.
		/// </summary>
		public TypeInfo SearchForType(string typeName, string assemblyName) {
			if (Assembly != null && Assembly.Name == assemblyName) {
				return Assembly.GetType(typeName);
			}
			if (_IsAssemblyReferencesLoaded || assemblyName == STR_Mscorlib) {
				AssemblyReferenceInfo[] refs = Module.AssemblyReferences;
				for (int i = 0; i < refs.Length; i++) {
					if (refs[i].Name == assemblyName) {
						AssemblyInfo ai = refs[i].Resolve();
						if (ai != null)
							return ai.GetType(typeName);
					}
				}
			}
			return null;
		}
		/// <summary>
		/// Tries this assembly first, then, with reference loading on, each reference in order:
		/// full resolve, then partial resolve, and the first assembly that has the type wins.
		/// </summary>
		public TypeInfo SearchForType(string typeName) {
			if (Assembly == null) return null;
			TypeInfo type = Assembly.GetType(typeName);
			if (type != null) return type;
			if (_IsAssemblyReferencesLoaded) {
				AssemblyReferenceInfo[] refs = Module.AssemblyReferences;
				IAssemblyInfo assembly;
				foreach (AssemblyReferenceInfo reference in refs) {
					if (reference == null) continue;
					assembly = ResolveAssembly(reference, false);
					if (assembly == null) {
						assembly = ResolveAssembly(reference, true);
					}
					if (assembly != null) {
						type = assembly.GetType(typeName) as TypeInfo;
						if (type != null)
							return type;
					}
				}
			}
			return null;
		}
		/// <summary>
		/// With QualifyNames and FullNames, a type in assembly A is written as "[" then A's display
		/// text then "]" then the full name; without FullNames the short name is appended.
		/// </summary>
		public void BuildCoreTypeDisplayText(StringBuilder builder, DisplayTextOptions options, string fullName, string name) {
			if ((options & DisplayTextOptions.QualifyNames) == DisplayTextOptions.QualifyNames) {
				AssemblyInfo refInfo = Assembly;
				if (refInfo != null) {
					builder.Append('[');
					refInfo.BuildDisplayText(builder, options);
					builder.Append(']');
				}
			}
			if ((options & DisplayTextOptions.FullNames) == DisplayTextOptions.FullNames)
				builder.Append(fullName);
			else
				builder.Append(name);
		}
		/// <summary>
		/// Returns null when the file does not exist. The buffer is sized to the file length and
		/// filled in 4096-byte chunks, and the loop ends at the first short read: a 10000-byte file
		/// reads 4096, 4096 and 1808 bytes, and an 8192-byte file stops on a third read returning
		/// 0.
		/// </summary>
		public static IList<byte> GetAssemblyBytes(string assemblyPath) {
			if (!File.Exists(assemblyPath))
				return null;
			BufferedByteArray buffer = null;
			const int bufSize = 4096;
			using (Stream fs = File.Open(assemblyPath, FileMode.Open, FileAccess.Read, FileShare.Read)) {
				int length = (int)fs.Length;
				buffer = new BufferedByteArray(length);
				byte[] buf = new byte[bufSize];
				int bytesRead, read = bufSize;
				for (bytesRead = 0; read == bufSize; bytesRead++) {
					read = fs.Read(buf, 0, bufSize);
					for (int i = 0; i < read; i++) {
						// bytesRead counts chunks, not bytes, so chunk 2 writes from offset 8192.
						buffer[i + bytesRead * bufSize] = buf[i];
					}
				}
				return buffer;
			}
		}

		IMetaDataTable IMetaDataScope.GetTable(MetaDataTableType type) {
			return GetTable(type);
		}
		/// <summary>
		/// Closes without release, then clears the tables, invisible-name maps and assembly and
		/// module info; because the state is now Closed, the next Load reads the file again.
		/// </summary>
		public void Reload() {
			Close();
			m_Tables = null;
			_InvisibleTypeNames = null;
			_InvisibleMemberNames = null;
			m_Assembly = null;
			m_Module = null;
			ScopeManager.OnScopeUnloaded(this);
		}
		public bool ReloadIfModified() {
			if (m_Location == null)
				return false;
			FileInfo fileInfo = new FileInfo(m_Location);
			// Times are compared by their string form, so changes below the formatted precision
			// count as equal unless the size also differs.
			if (m_LastWriteTime.ToString() == fileInfo.LastWriteTime.ToString() && m_FileSize == fileInfo.Length)
				return false;
			Reload();
			// The new time and size are recorded only after Reload, so the next call compares
			// against this version of the file.
			m_LastWriteTime = fileInfo.LastWriteTime;
			m_FileSize = fileInfo.Length;
			return true;
		}
		public void Close() {
			Close(false);
		}
		public void Close(bool release) {
			lock (this) {
				SyncClose(release);
			}
		}
		/// <summary>
		/// Both maps are created on first use, so lookups after Release or Reload work on empty
		/// maps instead of failing.
		/// </summary>
		Dictionary<uint, string> InvisibleTypeNames { get { 
			if(_InvisibleTypeNames == null) _InvisibleTypeNames = new Dictionary<uint, string>(); 
				return _InvisibleTypeNames; } }
		Dictionary<uint, string> InvisibleMemberNames { get { 
			if(_InvisibleMemberNames == null) _InvisibleMemberNames = new Dictionary<uint, string>(); 
				return _InvisibleMemberNames; } }


		ITypeInfo IMetaDataScope.FindType(string typeName, string assemblyName) {
			return SearchForType(typeName, assemblyName);
		}
		ITypeInfo IMetaDataScope.FindType(string typeName) {
			return SearchForType(typeName);
		}

		#region Public properties
		public string Location {
			get { return m_Location; }
		}
		public int TotalMemory { 
			get { return GetTotalMemory();} 
		}
	#endregion 
	#region Internal properties
		
		IAssemblyInfo IMetaDataScope.Assembly { get { DemandLoad(); return m_Assembly; } }
		IModuleInfo IMetaDataScope.Module { get { DemandLoad(); return m_Module; } }
		IMetaDataTable[] IMetaDataScope.Tables { get { DemandLoad(); return m_Tables; } }
		public DevExpress.ZenmeRix.AssemblyParser.MetaData MetaData { get { return _MetaData; } }
		public bool IsAssemblyReferencesLoaded { 
			get { return _IsAssemblyReferencesLoaded; } 
			set { _IsAssemblyReferencesLoaded = value; }
		}
		public bool LoadInternalMembers { 
			get { return _LoadInternalMembers; } 
			set { _LoadInternalMembers = value; }
		}
		public bool LoadPrivateMembers { 
			get { return _LoadPrivateMembers; } 
			set { _LoadPrivateMembers = value; }
		}
		public bool HasInternalVisibilityAttribute { get { return _HasInternalVisibilityAttribute; } }
		public bool LoadMethodBodies { get { return _LoadMethodBodies; } }
		public bool SkipInstructionArgumentsParsing { get { return _SkipInstructionArgumentsParsing; } }
		#endregion
		/// <summary>
		/// Throws when the element type has no primitive name. A found type is cached by full name;
		/// a null result is stored too, but reads back as null, so the search repeats on the next
		/// call.
		/// </summary>
		public ITypeInfo GetPrimitiveType(uint elementType) {
			string fullName = PrimitiveTypeElement.GetPrimitiveTypeFullName(elementType);
			if (fullName == null)
				throw new InvalidOperationException("Invalid primitive element type");
			if (m_PrimitiveTypes == null)
				m_PrimitiveTypes = new Hashtable();
			ITypeInfo result = m_PrimitiveTypes[fullName] as ITypeInfo;
			if (result == null) {
				result = SearchForType(fullName, STR_Mscorlib);
				if (result == null)
					result = SearchForType(fullName);
				m_PrimitiveTypes[fullName] = result;
			}
			return result;
		}
		/// <summary>
		/// Tries mscorlib first, then any visible assembly; a null result is not cached, so later
		/// calls search again. StringType, ObjectType and ArrayType follow the same pattern.
		/// </summary>
		public ITypeInfo VoidType { get {
				if (m_VoidType == null)
					m_VoidType = SearchForType(@"System.Void", STR_Mscorlib);
				if (m_VoidType == null)
					m_VoidType = SearchForType(@"System.Void");
				return m_VoidType;
			} }
		public ITypeInfo StringType { get {
				if (m_StringType == null)
					m_StringType = SearchForType(@"System.String", STR_Mscorlib);
				if (m_StringType == null)
					m_StringType = SearchForType(@"System.String");
				return m_StringType;
			} }
		public ITypeInfo ObjectType { get {
				if (m_ObjectType == null)
					m_ObjectType = SearchForType(@"System.Object", STR_Mscorlib);
				if (m_ObjectType == null)
					m_ObjectType = SearchForType(@"System.Object");
				return m_ObjectType;
			} }
		public ITypeInfo ArrayType { get {
				if (m_ArrayType == null)
					m_ArrayType = SearchForType(STR_SystemArray, STR_Mscorlib);
				if (m_ArrayType == null)
					m_ArrayType = SearchForType(STR_SystemArray);
				return m_ArrayType;
			} }
		/// <summary>
		/// Uses the first reference named mscorlib; if it cannot be resolved an
		/// UnresolvedAssemblyInfo stands for it, and with no such reference the result is null,
		/// which MscorlibAssembly does not cache.
		/// </summary>
		IAssemblyInfo GetMscorlibAssembly() {
			foreach (AssemblyReferenceInfo reference in this.Module.AssemblyReferences) {
				if (reference != null && reference.Name == STR_Mscorlib) {
					IAssemblyInfo result = reference.Resolve();
					if (result != null)
						return result;
					return new UnresolvedAssemblyInfo(reference);
				}
			}
			return null;
		}
		public IAssemblyInfo MscorlibAssembly {
			get {
				if (m_MscorlibAssembly == null)
					m_MscorlibAssembly = GetMscorlibAssembly();
				return m_MscorlibAssembly;
			}
		}
		public void AddConstantFieldValue(int rid, object value) { _ElementConstantIndex.AddConstantFieldValue(rid, value); }
		public bool TryGetConstantFieldValue(int rid, out object value) { return _ElementConstantIndex.TryGetConstantFieldValue(rid, out value); }
		public void AddOptionalParameterValue(int rid, object value) { _ElementConstantIndex.AddOptionalParameterValue(rid, value); }
		public bool TryGetOptionalParameterValue(int rid, out object value) { return _ElementConstantIndex.TryGetOptionalParameterValue(rid, out value); }
	}
	#endregion
	/// <summary>
	/// Holds constant field values and optional parameter default values in separate maps keyed by
	/// row ID; the first value added for an ID is kept and later ones are ignored.
	/// </summary>
	internal class ElementConstantIndex {
		Dictionary<int, object> _Fields = new Dictionary<int, object>();
		Dictionary<int, object> _Parameters = new Dictionary<int, object>();
		public ElementConstantIndex() {}
		void AddValue(int rid, object value, Dictionary<int, object> table) {
			if (table.ContainsKey(rid))
				return;
			table.Add(rid, value);
		}
		bool TryGetValue(int rid, Dictionary<int, object> table, out object value) {
			return table.TryGetValue(rid, out value);
		}
		public void AddConstantFieldValue(int rid, object value) { AddValue(rid, value, _Fields); }
		public bool TryGetConstantFieldValue(int rid, out object value) {
			return _Fields.TryGetValue(rid, out value);
		}
		public void AddOptionalParameterValue(int rid, object value) { AddValue(rid, value, _Parameters); }
		public bool TryGetOptionalParameterValue(int rid, out object value) {
			return _Parameters.TryGetValue(rid, out value);
		}
	}
}
namespace DevExpress.ZenmeRix.MetaData.Internal
{
	/// <summary>
	/// Process-wide flag that GetMetaData and the MetaDataTable constructor set from the scope's
	/// LoadMethodBodies option during parsing and row creation, restoring the previous value
	/// afterwards.
	/// </summary>
	internal static class LoadMethodsOption {
		internal static bool Load = false;
	}
	internal class MetaDataTable : MetaDataScopeItem, IMetaDataTable
	{
		int m_ID;
		MetaDataTableRow[] m_Rows;
		/// <summary>
		/// Requires scope.MetaData to be parsed; Load constructs tables only when table info
		/// exists, which needs parsed metadata.
		/// </summary>
		public MetaDataTable(MetaDataScope scope, int id, int rowsCount ) : base(scope) {
			m_ID = id;
			bool bLoadMethodsOptionsValue = LoadMethodsOption.Load;
			try {
				LoadMethodsOption.Load = scope.LoadMethodBodies;
				TableContainer tablesRoot = scope.MetaData.TableStream.Tables;
				m_Rows = new MetaDataTableRow[rowsCount];
				// Rows are created with rids 1 to rowsCount and stored at rid - 1, the layout
				// FindRowByToken relies on.
				for(int i=1; i<=rowsCount; i++) {
					m_Rows[i-1] = MetaDataTableRowFactory.NewRow(this, i, scope, tablesRoot);
				}
			} finally {
				LoadMethodsOption.Load = bLoadMethodsOptionsValue;
			}
		}
		internal MetaDataTableRow[] Rows { 
			get { return m_Rows; }
			set { m_Rows = value; } 
		}
		public int ID { get { return m_ID; } }
		#region IMetaDataTable Members

		IMetaDataTableRow[] IMetaDataTable.Rows {
			get { return this.Rows; }
		}
		#endregion
	}
}
