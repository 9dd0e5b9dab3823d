/*
 * Row classes that each read one metadata table row into plain fields. Each LoadData fetches the
 * row's raw scheme through GetRowData, takes names and blobs from the string and blob heaps, and
 * decodes coded indexes into full tokens. Field, method, property and event rows can first check
 * access flags with MemberVisibilityFilter and load only when the member is kept. A method body is
 * read later, on first use, from the RVA that LoadData stored. MemberRef and CustomAttribute rows
 * report to their scope as they load, so the scope learns friend assembly names and XAML
 * namespaces.
 */
using System;
using System.Collections.Generic;
using System.Reflection.Metadata;
using System.Reflection.PortableExecutable;
using DevExpress.ZenmeRix.AssemblyParser;
using DevExpress.ZenmeRix.MetaData.Internal.Signatures;
using DevExpress.ZenmeRix.MetaData.Internal.Familys;
using DevExpress.ZenmeRix.MetaData.Internal;
using DevExpress.ZenmeRix.MetaData.Interop;

namespace DevExpress.ZenmeRix.MetaData.Internal.Rows {
	/// <summary>
	/// The Module table row: the module's name, its MVID and the full lists of AssemblyRef and
	/// ModuleRef tokens.
	/// </summary>
	internal class MetaDataModuleRow : MetaDataTableRow {
		public MetaDataModuleRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		/// <summary>
		/// The module owns every AssemblyRef and ModuleRef row, so their tokens cover rids 1 to Count.
		/// </summary>
		internal override void LoadData() {
			ModuleScheme info = GetRowData(TableType.Module) as ModuleScheme;
			m_Name = GetStringsHeapItem(info.NameIndex);
			// Mvid is an index into the GUID heap, so the GUID itself has to be fetched from the
			// metadata.
			m_MVID = _TableContainer.MetaData.GetGuid(info.Mvid);
			m_AssemblyReferences = GetTokens(TableType.AssemblyRef, MdToken.tkAssemblyRef);
			m_ModuleReferences = GetTokens(TableType.ModuleRef, MdToken.tkModuleRef);
		}
		uint[] GetTokens(TableType type, uint tokenType) {
			// A token keeps the table type in its high byte and the rid in the low three bytes, so
			// rid 1 of AssemblyRef becomes 0x23000001.
			uint[] result = MetaDataToken.TokensFromRids(tokenType, 1, GetRowDataEndIndex(type));
			// Callers always get an array, never null; when there are no rows it may be the shared
			// empty array.
			return result ?? MemoryHelper.EmptyUint32Array;
		}
		public string Name { get { return m_Name; } }
		public Guid MVID { get { return m_MVID; } }
		public uint[] AssemblyReferences { get { return m_AssemblyReferences; } }
		public uint[] ModuleReferences { get { return m_ModuleReferences; } }
		private string m_Name;
		private Guid m_MVID;
		private uint[] m_AssemblyReferences;
		private uint[] m_ModuleReferences;
	}
	/// <summary>
	/// A TypeRef row: a type named from another scope, with the coded ResolutionScope that says
	/// where that type lives.
	/// </summary>
	internal class MetaDataTypeRefRow : MetaDataTableRow {
		public MetaDataTypeRefRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		internal override void LoadData() {
			TypeRefScheme info = GetRowData(TableType.TypeRef) as TypeRefScheme;
			m_TypeName = GetStringsHeapItem(info.TypeNameIndex);
			m_Namespace = GetStringsHeapItem(info.TypeNamespaceIndex);
			m_Name = RowHelper.CombainName(m_Namespace, m_TypeName);
			// A null coded index is kept as 0 and not decoded into a token with rid 0. Otherwise,
			// under ECMA-335's two-bit ResolutionScope tag, coded 0x0A (tag 2 AssemblyRef, rid 2)
			// decodes to 0x23000002.
			m_ResolutionScope = info.ResolutionScope == 0 ? 0 : MetaDataToken.TokenFromCodedToken(info.ResolutionScope, MdToken.ResolutionScopeBits);
		}
		/// <summary>
		/// The full name, namespace and type name joined by a dot.
		/// </summary>
		public string Name { get { return m_Name; } }
		public string TypeName { get { return m_TypeName; } }
		public string Namespace { get { return m_Namespace; } }
		public uint ResolutionScope { get { return m_ResolutionScope; } }
		private string m_Name;
		private string m_TypeName;
		private string m_Namespace;
		private uint m_ResolutionScope;
	}
	/// <summary>
	/// A Field row: flags, name, raw signature blob and the tokens of the custom attributes placed
	/// on the field.
	/// </summary>
	internal class MetaDataFieldRow : MetaDataTableRow, IVisibilityRow {
		public MetaDataFieldRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		internal override void LoadData() {
			FieldScheme info = GetRowData(TableType.Field) as FieldScheme;
			m_Flags = info.Flags;
			m_Name = GetStringsHeapItem(info.NameIndex);
			// The field signature stays raw bytes; nothing in this row parses it.
			m_Blob = GetBlobHeapItem(info.Signature);
			m_CustomAttributes = GetCustomAttributesTokens();
		}
		/// <summary>
		/// Reads only the flags column of the raw row, so the visibility decision costs no string
		/// or blob lookups.
		/// </summary>
		uint ReadFlags() {
			return (GetRowData(TableType.Field) as FieldScheme).Flags;
		}
		/// <summary>
		/// Returns false and leaves the row unloaded for private and compiler-controlled fields; in
		/// every other case the row is fully loaded and true is returned.
		/// </summary>
		public bool LoadWithoutPrivateData() {
			if (MemberVisibilityFilter.IsPrivate(ReadFlags()))
				return false;
			LoadData();
			return true;
		}
		/// <summary>
		/// Works like LoadWithoutPrivateData but also drops family-and-assembly and assembly
		/// fields.
		/// </summary>
		public bool LoadWithoutInternalData() {
			if (MemberVisibilityFilter.IsInternalOrPrivate(ReadFlags()))
				return false;
			LoadData();
			return true;
		}
		public string Name { get { return m_Name; } }
		public uint Flags { get { return m_Flags; } }
		public byte[] Blob { get { return m_Blob; } }
		public IList<uint> CustomAttributes { get { return m_CustomAttributes; } }
		private string m_Name;
		private uint m_Flags;
		private byte[] m_Blob;
		private IList<uint> m_CustomAttributes;
	}
	/// <summary>
	/// A method row. The body (IL, locals token, exception clauses) is read from its RVA when the
	/// row was made while method bodies were to be loaded, on first use.
	/// </summary>
	internal abstract class MetaDataMethodDefRow : MetaDataTableRow, IVisibilityRow {
		/// <summary>
		/// Fixed when the row is built; after that, LoadBody never reads a body if it was false.
		/// </summary>
		readonly bool _LoadBody;
		/// <summary>
		/// Guards LoadBody so the body is read at most once, even when there is none.
		/// </summary>
		bool _BodyLoaded;
		public MetaDataMethodDefRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
			_LoadBody = LoadMethodsOption.Load;
		}
		public abstract uint[] GenericArguments { get; }
		internal override void LoadData() {
			MethodDefScheme info = GetRowData(TableType.MethodDef) as MethodDefScheme;
			m_Flags = info.Flags;
			m_ImplFlags = info.ImplFlags;
			m_CodeRVA = info.RVA;
			m_Name = GetStringsHeapItem(info.NameIndex);
			m_Blob = GetBlobHeapItem(info.Signature);
			// Parameters and associations are rebuilt from scratch on each LoadData call, so a
			// reload replaces the earlier arrays.
			LoadParameters(info);
			LoadEventsOrProperties();
			m_CustomAttributes = GetCustomAttributesTokens();
		}
		/// <summary>
		/// Param rows run from this row's ParamList to the next row's; sequence 0 is the return
		/// value, kept apart as ReturnType.
		/// </summary>
		void LoadParameters(MethodDefScheme info) {
			MethodDefScheme next = GetNextRowData(TableType.MethodDef) as MethodDefScheme;
			// Example: method 5 has ParamList 10 and method 6 has ParamList 13, so method 5 owns
			// Param rids 10, 11 and 12. The last method runs to the end of the Param table.
			uint end = next == null ? GetRowDataEndIndex(TableType.Param) : next.ParamList;
			List<uint> parameters = new List<uint>();
			// Reset so that a method with no sequence-0 row reports 0 rather than a value left
			// over from an earlier load.
			m_ReturnType = 0;
			// A ParamList of 0 stops the loop at once. The loop also stops as soon as rid reaches
			// the next method's start.
			for (uint rid = info.ParamList; rid < end && rid != 0; rid++) {
				ParamScheme param = GetRowData(TableType.Param, (int)rid) as ParamScheme;
				uint token = MetaDataToken.TokenFromRid(rid, MdToken.tkParamDef);
				// Should several rows have sequence 0, the last one wins.
				if (param.Sequence == 0)
					m_ReturnType = token;
				else
					parameters.Add(token);
			}
			m_Parameters = parameters.ToArray();
		}
		void LoadEventsOrProperties() {
			// The MethodSemantics entries naming this method's rid are kept, so GetSemanticsFlags
			// can scan them later.
			m_Semantics = TableStream.GetMethodSemantics((uint)ID);
			List<uint> tokens = new List<uint>();
			foreach (MethodSemanticsScheme semantics in m_Semantics)
				tokens.Add(MetaDataToken.TokenFromCodedToken(semantics.Association, MdToken.HasSemanticsBits));
			m_EventsOrProperties = tokens.ToArray();
		}
		/// <summary>
		/// The MethodSemantics flags that tie this method to the property or event token; 0 for none.
		/// </summary>
		public uint GetSemanticsFlags(uint token) {
			uint flags = 0;
			if (m_Semantics == null)
				return flags;
			foreach (MethodSemanticsScheme semantics in m_Semantics)
				if (MetaDataToken.TokenFromCodedToken(semantics.Association, MdToken.HasSemanticsBits) == token)
					flags |= semantics.Semantics;
			return flags;
		}
		void LoadBody() {
			if (_BodyLoaded)
				return;
			// The flag is set before any check. A method without a body, or a row built with
			// loading off, is not rechecked, and a failing read is not retried.
			_BodyLoaded = true;
			// It relies on m_CodeRVA from LoadData. A body property read before LoadData sees RVA
			// 0, marks the body as loaded, and leaves it null for good.
			if (!_LoadBody || m_CodeRVA == 0)
				return;
			uint localsToken;
			List<ExceptionHandlerData> handlers;
			// GetMethodBody returns the IL bytes and fills in the locals signature token and the
			// exception clauses.
			m_MethodBody = _TableContainer.MetaData.GetMethodBody(m_CodeRVA, out localsToken, out handlers);
			m_LocalVariablesToken = localsToken;
			m_ExceptionHandlers = handlers;
		}
		uint ReadFlags() {
			return (GetRowData(TableType.MethodDef) as MethodDefScheme).Flags;
		}
		/// <summary>
		/// Virtual, so derived method rows can change the filter. The base version drops private
		/// and compiler-controlled methods before anything is loaded.
		/// </summary>
		public virtual bool LoadWithoutPrivateData() {
			if (MemberVisibilityFilter.IsPrivate(ReadFlags()))
				return false;
			LoadData();
			return true;
		}
		public virtual bool LoadWithoutInternalData() {
			if (MemberVisibilityFilter.IsInternalOrPrivate(ReadFlags()))
				return false;
			LoadData();
			return true;
		}
		public string Name { get { return m_Name; } }
		public uint Flags { get { return m_Flags; } }
		public uint ImplFlags { get { return m_ImplFlags; } }
		public uint CodeRVA { get { return m_CodeRVA; } }
		public byte[] Blob { get { return m_Blob; } }
		public uint[] Parameters { get { return m_Parameters; } }
		public uint ReturnType { get { return m_ReturnType; } }
		public uint[] EventsOrProperties { get { return m_EventsOrProperties; } }
		public IList<uint> CustomAttributes { get { return m_CustomAttributes; } }
		/// <summary>
		/// Each of these three getters triggers the one-time body read. All of them stay null or 0
		/// when the RVA is 0 or body loading was off.
		/// </summary>
		public byte[] MethodBody { get { LoadBody(); return m_MethodBody; } }
		public uint LocalVariablesToken { get { LoadBody(); return m_LocalVariablesToken; } }
		public List<ExceptionHandlerData> ExceptionHandlers { get { LoadBody(); return m_ExceptionHandlers; } }
		private string m_Name;
		private uint m_Flags;
		private uint m_ImplFlags;
		private uint m_CodeRVA;
		private byte[] m_Blob;
		private uint[] m_Parameters;
		private uint m_ReturnType;
		private uint[] m_EventsOrProperties;
		private List<MethodSemanticsScheme> m_Semantics;
		private IList<uint> m_CustomAttributes;
		private byte[] m_MethodBody;
		private uint m_LocalVariablesToken;
		private List<ExceptionHandlerData> m_ExceptionHandlers;
	}
	/// <summary>
	/// A Param row: flags, sequence number (0 for the return value, 1 and up for parameters), name
	/// and custom attribute tokens.
	/// </summary>
	internal class MetaDataParamRow : MetaDataTableRow {
		public MetaDataParamRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		internal override void LoadData() {
			ParamScheme info = GetRowData(TableType.Param) as ParamScheme;
			m_Flags = info.Flags;
			m_Sequence = info.Sequence;
			m_Name = GetStringsHeapItem(info.NameIndex);
			m_CustomAttributes = GetCustomAttributesTokens();
		}
		public string Name { get { return m_Name; } }
		public uint Flags { get { return m_Flags; } }
		public uint Sequence { get { return m_Sequence; } }
		public IList<uint> CustomAttributes { get { return m_CustomAttributes; } }
		private string m_Name;
		private uint m_Flags;
		private uint m_Sequence;
		private IList<uint> m_CustomAttributes;
	}
	/// <summary>
	/// An InterfaceImpl row. Only the implemented interface is read; the implementing class column
	/// is not.
	/// </summary>
	internal class MetaDataInterfaceImplRow : MetaDataTableRow {
		public MetaDataInterfaceImplRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		internal override void LoadData() {
			InterfaceImplScheme info = GetRowData(TableType.InterfaceImpl) as InterfaceImplScheme;
			// TypeDefOrRef is a two-bit coded index that picks the TypeDef, TypeRef or TypeSpec
			// table.
			m_Interface = MetaDataToken.TokenFromCodedToken(info.Interface, MdToken.TypeDefOrRefOrSpecBits);
		}
		public uint Interface { get { return m_Interface; } }
		private uint m_Interface;
	}
	internal class MetaDataMemberRefRow : MetaDataTableRow {
		public MetaDataMemberRefRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		/// <summary>
		/// A MemberRef named InternalsVisibleToAttribute's or XmlnsDefinitionAttribute's constructor
		/// is registered with the scope by its parent TypeRef or TypeDef rid.
		/// </summary>
		internal override void LoadData() {
			MemberRefScheme info = GetRowData(TableType.MemberRef) as MemberRefScheme;
			// MemberRefParent is a three-bit coded index, so the parent can be a TypeDef, TypeRef,
			// ModuleRef, MethodDef or TypeSpec token.
			m_Parent = MetaDataToken.TokenFromCodedToken(info.Class, MdToken.MemberRefParentBits);
			m_Name = GetStringsHeapItem(info.NameIndex);
			m_Blob = GetBlobHeapItem(info.Signature);
			uint parentType = MetaDataToken.TypeFromToken(m_Parent);
			uint parentRid = MetaDataToken.RidFromToken(m_Parent);
			// Every MemberRef with a TypeRef parent is handed to the scope here, and the scope
			// calls decide which parents count. Each LoadData call hands it over again.
			if (parentType == MdToken.tkTypeRef)
				Scope.AddInternalsVisibleNumberRow(parentRid, (uint)ID);
			// XmlNamespace registration also accepts a TypeDef parent, which covers the attribute
			// type being declared in this module.
			if (parentType == MdToken.tkTypeRef || parentType == MdToken.tkTypeDef)
				Scope.AddXmlNamespaceNumberRow(parentRid, (uint)ID);
		}
		public uint Parent { get { return m_Parent; } }
		public string Name { get { return m_Name; } }
		public byte[] Blob { get { return m_Blob; } }
		private uint m_Parent;
		private string m_Name;
		private byte[] m_Blob;
	}
	/// <summary>
	/// A CustomAttribute row: the token it is attached to, its constructor token and its raw value
	/// blob.
	/// </summary>
	internal class MetaDataCustomAttributeRow : MetaDataTableRow {
		public MetaDataCustomAttributeRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		internal override void LoadData() {
			CustomAttributeScheme info = GetRowData(TableType.CustomAttribute) as CustomAttributeScheme;
			// HasCustomAttribute is a five-bit coded index; CustomAttributeType is a three-bit one
			// whose used tags pick MethodDef or MemberRef.
			m_Parent = MetaDataToken.TokenFromCodedToken(info.Parent, MdToken.HasCustomAttributeBits);
			m_Type = MetaDataToken.TokenFromCodedToken(info.Type, MdToken.CustomAttributeTypeBits);
			m_Blob = GetBlobHeapItem(info.Value);
			// Runs during load, so the scope's friend and XAML namespace lists fill in as these
			// rows are loaded.
			RegisterFriendOrXmlNamespace();
		}
		/// <summary>
		/// InternalsVisibleTo and XmlnsDefinition attributes, recognised by their MemberRef
		/// constructor when the scope loads, give the scope its friend assemblies and XAML
		/// namespaces.
		/// </summary>
		void RegisterFriendOrXmlNamespace() {
			// Only MemberRef constructors are looked at, so attributes whose constructor is a
			// MethodDef in this module are skipped. A value blob starts with a two-byte prolog, so
			// anything shorter has no arguments to read.
			if (MetaDataToken.TypeFromToken(m_Type) != MdToken.tkMemberRef || m_Blob == null || m_Blob.Length < 2)
				return;
			uint rid = MetaDataToken.RidFromToken(m_Type);
			// The friend check comes first; the XmlnsDefinition check runs only when the
			// constructor is not a friend one.
			bool friend = Scope.IsInternalVisibileToAttribute(rid);
			if (!friend && !Scope.IsXmlnsDefinitionAttribute(rid))
				return;
			MetaDataMemberRefRow constructor = Scope.FindRowByToken(m_Type) as MetaDataMemberRefRow;
			if (constructor == null || constructor.Blob == null || constructor.Blob.Length == 0)
				return;
			CustomAttributeArgument[] arguments;
			try {
				// The constructor's signature supplies the argument types, and the value blob is
				// then read against it; the blob alone does not say how to read the arguments.
				SignatureParser parser = SignatureParser.New(constructor.Blob);
				MethodSig signature = parser.ReadMethodSig(this);
				SignatureParser.Release(parser);
				parser = SignatureParser.New(m_Blob);
				arguments = parser.ReadCustomAttributeArguments(signature);
				SignatureParser.Release(parser);
			} catch (InvalidOperationException) {
				return;
			}
			if (arguments == null || arguments.Length == 0 || arguments[0] == null)
				return;
			if (friend) {
				string name = arguments[0].Value as string;
				if (name != null)
					Scope.AddFriendAssemblyName(name.Split(',')[0].Trim());
			} else if (arguments.Length > 1 && arguments[1] != null)
				Scope.AddXmlNamespace(arguments[0].Value as string, arguments[1].Value as string, null);
		}
		public uint Parent { get { return m_Parent; } }
		/// <summary>
		/// The attribute's constructor: a MethodDef or MemberRef token.
		/// </summary>
		public uint Type { get { return m_Type; } }
		public byte[] Blob { get { return m_Blob; } }
		private uint m_Parent;
		private uint m_Type;
		private byte[] m_Blob;
	}
	/// <summary>
	/// A StandAloneSig row; only its raw signature blob is kept.
	/// </summary>
	internal class MetaDataSignatureRow : MetaDataTableRow {
		public MetaDataSignatureRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		internal override void LoadData() {
			StandAloneSigScheme info = GetRowData(TableType.StandAloneSig) as StandAloneSigScheme;
			m_Blob = GetBlobHeapItem(info.Signature);
		}
		public byte[] Blob { get { return m_Blob; } }
		private byte[] m_Blob;
	}
	/// <summary>
	/// A TypeSpec row; only its raw type signature blob is kept.
	/// </summary>
	internal class MetaDataTypeSpecRow : MetaDataTableRow {
		public MetaDataTypeSpecRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		internal override void LoadData() {
			TypeSpecScheme info = GetRowData(TableType.TypeSpec) as TypeSpecScheme;
			m_Blob = GetBlobHeapItem(info.Signature);
		}
		public byte[] Blob { get { return m_Blob; } }
		private byte[] m_Blob;
	}
	/// <summary>
	/// Properties and events have no access of their own: they are dropped when every accessor
	/// method is.
	/// </summary>
	internal abstract class MetaDataAccessorOwnerRow : MetaDataTableRow, IVisibilityRow {
		protected MetaDataAccessorOwnerRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		protected void LoadMethods() {
			// Keeps the MethodSemantics entries associated with this row's token, which GetMethod
			// then searches.
			m_Methods = TableStream.GetAssociatedMethods(Token);
		}
		/// <summary>
		/// True when the row should be kept. That is the case when it has no accessors at all, or
		/// when at least one accessor's MethodDef flags pass the filter. A property with a private
		/// getter and a public setter is kept. Only the raw flags are read; no method rows are
		/// loaded.
		/// </summary>
		bool AnyAccessor(Func<uint, bool> hidden) {
			List<MethodSemanticsScheme> methods = TableStream.GetAssociatedMethods(Token);
			if (methods.Count == 0)
				return true;
			foreach (MethodSemanticsScheme method in methods) {
				MethodDefScheme info = GetRowData(TableType.MethodDef, (int)method.Method) as MethodDefScheme;
				if (!hidden(info.Flags))
					return true;
			}
			return false;
		}
		public bool LoadWithoutPrivateData() {
			if (!AnyAccessor(MemberVisibilityFilter.IsPrivate))
				return false;
			LoadData();
			return true;
		}
		public bool LoadWithoutInternalData() {
			if (!AnyAccessor(MemberVisibilityFilter.IsInternalOrPrivate))
				return false;
			LoadData();
			return true;
		}
		/// <summary>
		/// The MethodDef token of the accessor with the given semantics flag; 0 for none.
		/// </summary>
		public uint GetMethod(uint semantics) {
			if (m_Methods == null)
				return 0;
			foreach (MethodSemanticsScheme method in m_Methods)
				if ((method.Semantics & semantics) != 0)
					return MetaDataToken.TokenFromRid(method.Method, MdToken.tkMethodDef);
			return 0;
		}
		public IList<uint> CustomAttributes { get { return m_CustomAttributes; } }
		/// <summary>
		/// Filled by the derived LoadData, after LoadMethods.
		/// </summary>
		protected IList<uint> m_CustomAttributes;
		private List<MethodSemanticsScheme> m_Methods;
	}
	/// <summary>
	/// A Property row. Blob is the property signature read from the Type column, and the accessors
	/// come from the base class.
	/// </summary>
	internal class MetaDataPropertyRow : MetaDataAccessorOwnerRow {
		public MetaDataPropertyRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		internal override void LoadData() {
			PropertyScheme info = GetRowData(TableType.Property) as PropertyScheme;
			m_Flags = info.Flags;
			m_Name = GetStringsHeapItem(info.NameIndex);
			m_Blob = GetBlobHeapItem(info.Type);
			LoadMethods();
			m_CustomAttributes = GetCustomAttributesTokens();
		}
		public string Name { get { return m_Name; } }
		public uint Flags { get { return m_Flags; } }
		public byte[] Blob { get { return m_Blob; } }
		private string m_Name;
		private uint m_Flags;
		private byte[] m_Blob;
	}
	/// <summary>
	/// An Event row: flags, name, the event's delegate type token, plus accessors and custom
	/// attributes.
	/// </summary>
	internal class MetaDataEventRow : MetaDataAccessorOwnerRow {
		public MetaDataEventRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		internal override void LoadData() {
			EventScheme info = GetRowData(TableType.Event) as EventScheme;
			m_Flags = info.EventFlags;
			m_Name = GetStringsHeapItem(info.NameIndex);
			// A null type index stays 0; otherwise it is decoded like any TypeDefOrRef coded
			// index.
			m_EventType = info.EventType == 0 ? 0 : MetaDataToken.TokenFromCodedToken(info.EventType, MdToken.TypeDefOrRefOrSpecBits);
			LoadMethods();
			m_CustomAttributes = GetCustomAttributesTokens();
		}
		public string Name { get { return m_Name; } }
		public uint Flags { get { return m_Flags; } }
		public uint EventType { get { return m_EventType; } }
		private string m_Name;
		private uint m_Flags;
		private uint m_EventType;
	}
	/// <summary>
	/// A ModuleRef row; only its name is kept.
	/// </summary>
	internal class MetaDataModuleRefRow : MetaDataTableRow {
		public MetaDataModuleRefRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		internal override void LoadData() {
			ModuleRefScheme info = GetRowData(TableType.ModuleRef) as ModuleRefScheme;
			m_Name = GetStringsHeapItem(info.NameIndex);
		}
		public string Name { get { return m_Name; } }
		private string m_Name;
	}
	/// <summary>
	/// A File row: flags, file name and the hash blob of the file's contents.
	/// </summary>
	internal class MetaDataFileRow : MetaDataTableRow {
		public MetaDataFileRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		internal override void LoadData() {
			FileScheme info = GetRowData(TableType.File) as FileScheme;
			m_Flags = info.Flags;
			m_Name = GetStringsHeapItem(info.NameIndex);
			m_HashValue = GetBlobHeapItem(info.HashValue);
		}
		public string Name { get { return m_Name; } }
		public uint Flags { get { return m_Flags; } }
		public byte[] HashValue { get { return m_HashValue; } }
		private string m_Name;
		private uint m_Flags;
		private byte[] m_HashValue;
	}
	/// <summary>
	/// An ExportedType row: flags, full name and where the type is implemented.
	/// </summary>
	internal class MetaDataExportedTypeRow : MetaDataTableRow {
		public MetaDataExportedTypeRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		internal override void LoadData() {
			ExportedTypeScheme info = GetRowData(TableType.ExportedType) as ExportedTypeScheme;
			m_Flags = info.Flags;
			// Namespace and name are joined as for TypeRef rows; the TypeDefId column is not read.
			m_Name = RowHelper.CombainName(GetStringsHeapItem(info.TypeNamespaceIndex), GetStringsHeapItem(info.TypeNameIndex));
			// Implementation is a two-bit coded index over File, AssemblyRef and ExportedType. A
			// null index stays 0.
			m_Implementation = info.Implementation == 0 ? 0 : MetaDataToken.TokenFromCodedToken(info.Implementation, MdToken.ImplementationBits);
		}
		public string Name { get { return m_Name; } }
		public uint Flags { get { return m_Flags; } }
		/// <summary>
		/// Where the type lives: a File, an AssemblyRef (a forwarded type) or an enclosing ExportedType.
		/// </summary>
		public uint Implementation { get { return m_Implementation; } }
		private string m_Name;
		private uint m_Flags;
		private uint m_Implementation;
	}
	/// <summary>
	/// A ManifestResource row: flags, name and, for an embedded resource, its bytes.
	/// </summary>
	internal class MetaDataManifestResourceRow : MetaDataTableRow {
		public MetaDataManifestResourceRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
			: base(table, id, scope, tableContainer) {
		}
		/// <summary>
		/// An embedded resource (no Implementation) is read from the image's resources directory,
		/// where it is stored as a 4-byte length and its bytes.
		/// </summary>
		internal override void LoadData() {
			ManifestResourceScheme info = GetRowData(TableType.ManifestResource) as ManifestResourceScheme;
			m_Flags = info.Flags;
			m_Name = GetStringsHeapItem(info.NameIndex);
			// For a resource held in another file or assembly, HashValue stays null. For an
			// embedded one it holds the bytes that GetResource returns.
			if (info.Implementation == 0)
				m_HashValue = _TableContainer.MetaData.GetResource(info.Offset);
		}
		public string Name { get { return m_Name; } }
		public uint Flags { get { return m_Flags; } }
		public byte[] HashValue { get { return m_HashValue; } }
		private string m_Name;
		private uint m_Flags;
		private byte[] m_HashValue;
	}
}
namespace DevExpress.ZenmeRix.MetaData.Internal.Familys {
	/// <summary>
	/// Member access of fields and methods (ECMA-335 II.23.1.10): 0 compiler-controlled, 1 private,
	/// 2 family-and-assembly, 3 assembly; these are the ones the scope's filters drop.
	/// </summary>
	internal static class MemberVisibilityFilter {
		/// <summary>
		/// Example: flags 0x0011 give access 1, which is true; public virtual 0x0046 gives access
		/// 6, which is false.
		/// </summary>
		public static bool IsPrivate(uint flags) {
			uint access = flags & CorMethodAttr.mdMemberAccessMask;
			return access == 0 || access == 1;
		}
		/// <summary>
		/// Family (4), family-or-assembly (5) and public (6) pass. For example, 0x0003 gives true
		/// and 0x0004 gives false.
		/// </summary>
		public static bool IsInternalOrPrivate(uint flags) {
			uint access = flags & CorMethodAttr.mdMemberAccessMask;
			return access <= 3;
		}
	}
}
