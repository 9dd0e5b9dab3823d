// The add-in's PE/metadata byte reader (DevExpress.ZenmeRix.AssemblyParser), handed on to System.Reflection.Metadata:
// headers, streams, heaps and method bodies come from its PEReader/MetadataReader, rows are read into raw schemes.
using System;
using System.Collections.Generic;
using System.Collections.Immutable;
using System.Reflection.Metadata;
using System.Reflection.Metadata.Ecma335;
using System.Reflection.PortableExecutable;
using DevExpress.ZenmeRix.AssemblyParser.Analyzer;
using DevExpress.ZenmeRix.MetaData;
using DevExpress.ZenmeRix.MetaData.Internal;
using DevExpress.ZenmeRix.MetaData.Interop;

namespace DevExpress.ZenmeRix.AssemblyParser {
	public enum TableType {
		Module, TypeRef, TypeDef, FieldPtr, Field, MethodPtr, MethodDef, ParamPtr, Param, InterfaceImpl, MemberRef,
		Constant, CustomAttribute, FieldMarshal, DeclSecurity, ClassLayout, FieldLayout, StandAloneSig, EventMap, EventPtr,
		Event, PropertyMap, PropertyPtr, Property, MethodSemantics, MethodImpl, ModuleRef, TypeSpec, ImplMap, FieldRVA,
		EncLog, EncMap, Assembly, AssemblyProcessor, AssemblyOS, AssemblyRef, AssemblyRefProcessor, AssemblyRefOS, File,
		ExportedType, ManifestResource, NestedClass, GenericParam, MethodSpec, GenericParamConstraint
	}
	/// <summary>
	/// A loaded image: the PE file and its metadata. Bytes that are not a managed PE image throw
	/// BadImageFormatException.
	/// </summary>
	public class MetaData {
		readonly PEReader _PEReader;
		readonly MetadataReader _Reader;
		readonly TableStream _TableStream;
		MetaData(byte[] bytes) {
			_PEReader = new PEReader(ImmutableArray.Create(bytes));
			if (!_PEReader.HasMetadata)
				throw new BadImageFormatException("The image has no CLI metadata.");
			_Reader = _PEReader.GetMetadataReader();
			_TableStream = new TableStream(this);
		}
		public static MetaData FromBytes(IList<byte> bytes) {
			byte[] data = bytes as byte[];
			if (data == null) {
				data = new byte[bytes.Count];
				bytes.CopyTo(data, 0);
			}
			return new MetaData(data);
		}
		public TableStream TableStream { get { return _TableStream; } }
		public MetadataReader Reader { get { return _Reader; } }
		public string GetString(uint index) {
			return _Reader.GetString(MetadataTokens.StringHandle((int)index));
		}
		public string GetUserString(uint token) {
			return _Reader.GetUserString(MetadataTokens.UserStringHandle((int)MetaDataToken.RidFromToken(token)));
		}
		public byte[] GetBlob(uint index) {
			return _Reader.GetBlobBytes(MetadataTokens.BlobHandle((int)index));
		}
		public Guid GetGuid(uint index) {
			return _Reader.GetGuid(MetadataTokens.GuidHandle((int)index));
		}
		/// <summary>
		/// An embedded resource at the given offset of the resources directory; null when there is
		/// none.
		/// </summary>
		public byte[] GetResource(uint offset) {
			CorHeader header = _PEReader.PEHeaders.CorHeader;
			if (header == null || header.ResourcesDirectory.Size == 0)
				return null;
			PEMemoryBlock block = _PEReader.GetSectionData(header.ResourcesDirectory.RelativeVirtualAddress);
			BlobReader reader = block.GetReader((int)offset, block.Length - (int)offset);
			int length = reader.ReadInt32();
			return reader.ReadBytes(length);
		}
		/// <summary>
		/// The body at a method's RVA: its IL, the StandAloneSig token of its locals (0 for none) and
		/// its exception clauses.
		/// </summary>
		public byte[] GetMethodBody(uint rva, out uint localVariablesToken, out List<ExceptionHandlerData> handlers) {
			localVariablesToken = 0;
			handlers = null;
			if (rva == 0)
				return null;
			MethodBodyBlock body = _PEReader.GetMethodBody((int)rva);
			if (!body.LocalSignature.IsNil)
				localVariablesToken = (uint)MetadataTokens.GetToken(body.LocalSignature);
			handlers = new List<ExceptionHandlerData>();
			foreach (ExceptionRegion region in body.ExceptionRegions) {
				ExceptionHandlerData data = new ExceptionHandlerData();
				data.Type = (ExceptionHandlerType)(int)region.Kind;
				data.TryOffset = region.TryOffset;
				data.TryLength = region.TryLength;
				data.HandlerOffset = region.HandlerOffset;
				data.HandlerLength = region.HandlerLength;
				if (region.Kind == ExceptionRegionKind.Filter)
					data.ExceptionClassTokenOrFilterOffset = (uint)region.FilterOffset;
				else if (!region.CatchType.IsNil)
					data.ExceptionClassTokenOrFilterOffset = (uint)MetadataTokens.GetToken(region.CatchType);
				handlers.Add(data);
			}
			return body.GetILBytes();
		}
	}
	public class TableInfo {
		public TableInfo(uint rowsCount) {
			RowsCount = rowsCount;
		}
		public uint RowsCount { get; private set; }
	}
	/// <summary>
	/// Row counts of every table, indexed by table number; absent tables have none.
	/// </summary>
	public class TableRowsInfo {
		readonly TableInfo[] _Tables;
		public TableRowsInfo(MetadataReader reader) {
			_Tables = new TableInfo[MetaDataTableConstants.GLOBALTABLE_COUNT];
			for (int i = 0; i < _Tables.Length; i++)
				_Tables[i] = new TableInfo((uint)reader.GetTableRowCount((TableIndex)i));
		}
		public int Count { get { return _Tables.Length; } }
		public TableInfo this[int index] { get { return _Tables[index]; } }
	}
	/// <summary>
	/// A property or event run of a type: rids from Start up to, not including, End.
	/// </summary>
	public class MappingContainer {
		public MappingContainer(uint start, uint end) {
			Start = start;
			End = end;
		}
		public uint Start { get; private set; }
		public uint End { get; private set; }
	}
	/// <summary>
	/// The rows of one table as schemes, read on first use; rids are 1-based.
	/// </summary>
	public class TableSchemeList {
		readonly MetaData _MetaData;
		readonly TableType _Type;
		readonly TableScheme[] _Rows;
		public TableSchemeList(MetaData metaData, TableType type) {
			_MetaData = metaData;
			_Type = type;
			_Rows = new TableScheme[metaData.Reader.GetTableRowCount((TableIndex)type)];
		}
		public int Count { get { return _Rows.Length; } }
		public TableType Type { get { return _Type; } }
		public TableScheme this[int rid] {
			get {
				if (rid < 1 || rid > _Rows.Length)
					return null;
				if (_Rows[rid - 1] == null) {
					TableScheme[] all = SchemeReader.ReadTable(_MetaData, _Type);
					if (all != null)
						Array.Copy(all, _Rows, Math.Min(all.Length, _Rows.Length));
				}
				if (_Rows[rid - 1] == null)
					_Rows[rid - 1] = SchemeReader.Read(_MetaData, _Type, rid);
				return _Rows[rid - 1];
			}
		}
	}
	public class TableContainer {
		readonly MetaData _MetaData;
		readonly TableSchemeList[] _Tables = new TableSchemeList[MetaDataTableConstants.GLOBALTABLE_COUNT];
		public TableContainer(MetaData metaData) {
			_MetaData = metaData;
		}
		public MetaData MetaData { get { return _MetaData; } }
		public TableSchemeList GetTable(TableType type) {
			int index = (int)type;
			if (index < 0 || index >= _Tables.Length)
				return null;
			if (_Tables[index] == null)
				_Tables[index] = new TableSchemeList(_MetaData, type);
			return _Tables[index];
		}
	}
	/// <summary>
	/// The "#~" stream: table row counts, the row schemes, and the lookups that go through the
	/// sorted and mapping tables (custom attributes, interfaces, nesting, property and event maps,
	/// generic parameters, method semantics).
	/// </summary>
	public class TableStream {
		readonly MetaData _MetaData;
		readonly MetadataReader _Reader;
		TableRowsInfo _MetaDataInfo;
		TableContainer _Tables;
		public TableStream(MetaData metaData) {
			_MetaData = metaData;
			_Reader = metaData.Reader;
		}
		public bool HasAssembly { get { return _Reader.IsAssembly; } }
		public bool HasModule { get { return _Reader.GetTableRowCount(TableIndex.Module) > 0; } }
		public TableRowsInfo MetaDataInfo {
			get {
				if (_MetaDataInfo == null)
					_MetaDataInfo = new TableRowsInfo(_Reader);
				return _MetaDataInfo;
			}
		}
		public TableContainer Tables {
			get {
				if (_Tables == null)
					_Tables = new TableContainer(_MetaData);
				return _Tables;
			}
		}
		/// <summary>
		/// Splits a coded index of the given kind (MdToken ...Bits) into its table number and rid.
		/// </summary>
		public static void GetRefTableProps(uint codedToken, uint codedKind, out int tableId, out uint rid) {
			uint token = MetaDataToken.TokenFromCodedToken(codedToken, codedKind);
			tableId = (int)(MetaDataToken.TypeFromToken(token) >> 24);
			rid = MetaDataToken.RidFromToken(token);
		}
		static List<uint> Rids<T>(IEnumerable<T> handles, Func<T, EntityHandle> toEntity) {
			List<uint> result = new List<uint>();
			foreach (T handle in handles)
				result.Add((uint)MetadataTokens.GetRowNumber(toEntity(handle)));
			return result;
		}
		TypeDefinition GetTypeDef(uint rid) {
			return _Reader.GetTypeDefinition(MetadataTokens.TypeDefinitionHandle((int)rid));
		}
		public List<uint> GetAssemblyCustomAttributes(uint rid) {
			return Rids(_Reader.GetAssemblyDefinition().GetCustomAttributes(), h => (EntityHandle)h);
		}
		public List<uint> GetTypeCustomAttributes(uint rid) {
			return GetCustomAttributes(MetaDataToken.TokenFromRid(rid, MdToken.tkTypeDef));
		}
		/// <summary>
		/// The CustomAttribute rids whose parent is the given token.
		/// </summary>
		public List<uint> GetCustomAttributes(uint parentToken) {
			EntityHandle parent = MetadataTokens.EntityHandle((int)parentToken);
			return Rids(_Reader.GetCustomAttributes(parent), h => (EntityHandle)h);
		}
		public List<uint> GetInterfaceImpl(uint typeRid) {
			return Rids(GetTypeDef(typeRid).GetInterfaceImplementations(), h => (EntityHandle)h);
		}
		public uint GetEnclosingClass(uint typeRid) {
			if (typeRid == 0 || typeRid > _Reader.TypeDefinitions.Count)
				return 0;
			TypeDefinitionHandle parent = GetTypeDef(typeRid).GetDeclaringType();
			return parent.IsNil ? 0 : (uint)MetadataTokens.GetRowNumber(parent);
		}
		static MappingContainer GetMapping(List<uint> rids) {
			if (rids.Count == 0)
				return null;
			return new MappingContainer(rids[0], rids[rids.Count - 1] + 1);
		}
		public MappingContainer GetPropertiesTypeMapping(uint typeRid) {
			return GetMapping(Rids(GetTypeDef(typeRid).GetProperties(), h => (EntityHandle)h));
		}
		public MappingContainer GetEventsTypeMapping(uint typeRid) {
			return GetMapping(Rids(GetTypeDef(typeRid).GetEvents(), h => (EntityHandle)h));
		}
		public List<uint> TypeGenericArguments(uint typeRid) {
			return Rids(GetTypeDef(typeRid).GetGenericParameters(), h => (EntityHandle)h);
		}
		public List<uint> MethodGenericArguments(uint methodRid) {
			MethodDefinition method = _Reader.GetMethodDefinition(MetadataTokens.MethodDefinitionHandle((int)methodRid));
			return Rids(method.GetGenericParameters(), h => (EntityHandle)h);
		}
		public List<uint> GetGenericParamConstraints(uint genericParamRid) {
			GenericParameter parameter = _Reader.GetGenericParameter(MetadataTokens.GenericParameterHandle((int)genericParamRid));
			return Rids(parameter.GetConstraints(), h => (EntityHandle)h);
		}
		/// <summary>
		/// The MethodSemantics rows that name the given method; MethodSemanticsScheme.Association
		/// is the property or event they tie it to.
		/// </summary>
		public List<MethodSemanticsScheme> GetMethodSemantics(uint methodRid) {
			List<MethodSemanticsScheme> result;
			if (!SemanticsByMethod.TryGetValue(methodRid, out result))
				return new List<MethodSemanticsScheme>();
			return result;
		}
		Dictionary<uint, List<MethodSemanticsScheme>> _SemanticsByMethod;
		Dictionary<uint, List<MethodSemanticsScheme>> _SemanticsByAssociation;
		Dictionary<uint, List<MethodSemanticsScheme>> SemanticsByMethod {
			get {
				if (_SemanticsByMethod == null)
					IndexSemantics();
				return _SemanticsByMethod;
			}
		}
		Dictionary<uint, List<MethodSemanticsScheme>> SemanticsByAssociation {
			get {
				if (_SemanticsByAssociation == null)
					IndexSemantics();
				return _SemanticsByAssociation;
			}
		}
		static void AddTo(Dictionary<uint, List<MethodSemanticsScheme>> index, uint key, MethodSemanticsScheme row) {
			List<MethodSemanticsScheme> list;
			if (!index.TryGetValue(key, out list))
				index[key] = list = new List<MethodSemanticsScheme>();
			list.Add(row);
		}
		void IndexSemantics() {
			_SemanticsByMethod = new Dictionary<uint, List<MethodSemanticsScheme>>();
			_SemanticsByAssociation = new Dictionary<uint, List<MethodSemanticsScheme>>();
			TableSchemeList table = Tables.GetTable(TableType.MethodSemantics);
			for (int rid = 1; rid <= table.Count; rid++) {
				MethodSemanticsScheme row = (MethodSemanticsScheme)table[rid];
				AddTo(_SemanticsByMethod, row.Method, row);
				AddTo(_SemanticsByAssociation, row.Association, row);
			}
		}
		/// <summary>
		/// The MethodSemantics rows of a property or event token, as (semantics, MethodDef rid).
		/// </summary>
		public List<MethodSemanticsScheme> GetAssociatedMethods(uint associationToken) {
			List<MethodSemanticsScheme> result;
			uint coded = MdToken.CodedTokenFromToken(associationToken, MdToken.HasSemanticsBits);
			if (!SemanticsByAssociation.TryGetValue(coded, out result))
				return new List<MethodSemanticsScheme>();
			return result;
		}
		/// <summary>
		/// The TypeDef rid whose method run holds the given MethodDef rid; 0 for none.
		/// </summary>
		public uint GetMethodOwner(uint methodRid) {
			TypeDefinitionHandle owner = _Reader.GetMethodDefinition(MetadataTokens.MethodDefinitionHandle((int)methodRid)).GetDeclaringType();
			return owner.IsNil ? 0 : (uint)MetadataTokens.GetRowNumber(owner);
		}
		public uint GetFieldOwner(uint fieldRid) {
			TypeDefinitionHandle owner = _Reader.GetFieldDefinition(MetadataTokens.FieldDefinitionHandle((int)fieldRid)).GetDeclaringType();
			return owner.IsNil ? 0 : (uint)MetadataTokens.GetRowNumber(owner);
		}
	}
}
