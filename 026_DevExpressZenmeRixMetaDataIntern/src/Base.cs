/*
 * Base types for the info objects and table rows of the metadata reader, and the helpers they
 * share. MetaDataScopeItem holds the scope, and BaseInfo adds the token and builds display text in
 * a pooled StringBuilder. AssemblyItem, ModuleItem and MemberInfo link each info to its assembly,
 * module and declaring type; the assembly comes through the module when there is one.
 * MetaDataTableRow reads its raw scheme and heap entries through a TableContainer, and
 * MetaDataTableRowFactory picks the row class from the table ID. LODObject gives load-once
 * behaviour under a lock, and MemoryHelper keeps per-thread pools of lists and builders.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Text;
using DevExpress.ZenmeRix.AssemblyParser;
using DevExpress.ZenmeRix.Common;
using DevExpress.ZenmeRix.MetaData.Internal.Info;
using DevExpress.ZenmeRix.MetaData.Internal.Rows;
using DevExpress.ZenmeRix.MetaData.Internal;
using DevExpress.ZenmeRix.MetaData.Interop;

namespace DevExpress.ZenmeRix.MetaData.Internal {
	/// <summary>
	/// Holds the scope and exposes it both as the concrete MetaDataScope and through the interface.
	/// </summary>
	internal abstract class MetaDataScopeItem : IMetaDataScopeItem {
		MetaDataScope _Scope;
		protected MetaDataScopeItem(MetaDataScope scope) {
			_Scope = scope;
		}
		public MetaDataScope Scope { get { return _Scope; } }
		IMetaDataScope IMetaDataScopeItem.Scope { get { return _Scope; } }
	}
	/// <summary>
	/// An info over one metadata row, known by its token.
	/// </summary>
	internal abstract class BaseInfo : MetaDataScopeItem, IMetaDataInfo {
		uint _Token;
		/// <summary>
		/// A constructor taking a token or a row; the row form copies the row's token.
		/// </summary>
		protected BaseInfo(MetaDataScope scope, uint token) : base(scope) {
			_Token = token;
		}
		protected BaseInfo(MetaDataScope scope, MetaDataTableRow row) : base(scope) {
			_Token = row.Token;
		}
		public uint Token { get { return _Token; } }
		public abstract string Name { get; }
		public abstract void BuildDisplayText(StringBuilder builder, DisplayTextOptions options);
		public string GetDisplayText() {
			return GetDisplayText(DisplayTextOptions.None);
		}
		public string GetDisplayText(DisplayTextOptions options) {
			// The builder is released in the finally block even when BuildDisplayText throws.
			// ToString runs before that because releasing clears the builder.
			StringBuilder builder = MemoryHelper.RequestStringBuilder();
			try {
				BuildDisplayText(builder, options);
				return builder.ToString();
			} finally {
				MemoryHelper.ReleaseStringBuilder(builder);
			}
		}
		internal virtual int GetTotalMemory() {
			// A byte estimate of three pointer-sized words plus the 4-byte token, which gives 28
			// on a 64-bit process.
			return IntPtr.Size * 3 + sizeof(uint);
		}
		public override string ToString() {
			// ToString uses full names, while GetDisplayText() without options does not.
			return GetDisplayText(DisplayTextOptions.FullNames);
		}
	}
	internal abstract class AssemblyItem : BaseInfo, IAssemblyItem {
		AssemblyInfo _Assembly;
		protected AssemblyItem(MetaDataScope scope, uint token, AssemblyInfo assembly) : base(scope, token) {
			_Assembly = assembly;
		}
		protected AssemblyItem(MetaDataScope scope, MetaDataTableRow row, AssemblyInfo assembly) : base(scope, row) {
			_Assembly = assembly;
		}
		protected virtual IAssemblyInfo GetAssembly() {
			return _Assembly;
		}
		/// <summary>
		/// GetAssembly returns the interface, so this is null when the assembly is not an
		/// AssemblyInfo.
		/// </summary>
		public AssemblyInfo Assembly { get { return GetAssembly() as AssemblyInfo; } }
		IAssemblyInfo IAssemblyItem.Assembly { get { return GetAssembly(); } }
	}
	internal abstract class ModuleItem : AssemblyItem, IModuleItem {
		ModuleInfo _Module;
		/// <summary>
		/// The assembly passed to the base is taken from the module, and null when the module is
		/// null.
		/// </summary>
		protected ModuleItem(MetaDataScope scope, uint token, ModuleInfo module) : base(scope, token, module == null ? null : module.Assembly) {
			_Module = module;
		}
		protected ModuleItem(MetaDataScope scope, MetaDataTableRow row, ModuleInfo module) : base(scope, row, module == null ? null : module.Assembly) {
			_Module = module;
		}
		public ModuleInfo Module { get { return _Module; } }
		IModuleInfo IModuleItem.Module { get { return _Module; } }
		/// <summary>
		/// With a module present, the module's assembly wins over the stored one; the stored value
		/// is the fallback.
		/// </summary>
		protected override IAssemblyInfo GetAssembly() {
			if (_Module == null)
				return base.GetAssembly();
			return ((IAssemblyItem)_Module).Assembly;
		}
	}
	/// <summary>
	/// A field, method, property or event of a type; custom attributes come from the row's
	/// CustomAttribute tokens.
	/// </summary>
	internal abstract class MemberInfo : ModuleItem, IMemberInfo, IGenericResolver {
		protected const string STR_SystemRuntimeCompilerServicesDynamicAttribute = "System.Runtime.CompilerServices.DynamicAttribute";
		TypeInfo _ParentType;
		/// <summary>
		/// Without a declaring type the member belongs to the scope's module, otherwise to the
		/// type's module.
		/// </summary>
		protected MemberInfo(MetaDataScope scope, uint token, TypeInfo type) : base(scope, token, type == null ? scope.Module : type.Module) {
			_ParentType = type;
		}
		protected MemberInfo(MetaDataScope scope, MetaDataTableRow row, TypeInfo type) : base(scope, row, type == null ? scope.Module : type.Module) {
			_ParentType = type;
		}
		internal abstract MemberInfo Clone(TypeInfo type);
		/// <summary>
		/// Subclasses supply their own CustomAttribute tokens.
		/// </summary>
		protected abstract IList<uint> GetCustomAttributes();
		public TypeInfo ParentType { get { return _ParentType; } }
		ITypeInfo IMemberInfo.ParentType { get { return _ParentType; } }
		public virtual bool IsDynamic {
			get { return false; }
		}
		/// <summary>
		/// Type variables in a member's signatures stand for its declaring type's parameters.
		/// </summary>
		public virtual ITypeInfo GetGenericParameter(int index) {
			IGenericResolver resolver = _ParentType;
			return resolver == null ? null : resolver.GetGenericParameter(index);
		}
		public ICustomAttributeInfo[] GetCustomAttributes(bool inherited) {
			// The array is built from this member's own attribute tokens, resolved in its module.
			return CustomAttributeInfo.GetCustomAttributes(Module, GetCustomAttributes());
		}
		public bool IsDefined(string attribute, bool inherited) {
			return CustomAttributeInfo.IsDefined(GetCustomAttributes(inherited), attribute);
		}
	}
	/// <summary>
	/// Pools of lists and builders, and the shared empty arrays.
	/// </summary>
	internal static class MemoryHelper {
		/// <summary>
		/// Shared zero-length arrays, returned in place of new empty arrays.
		/// </summary>
		public static readonly uint[] EmptyUint32Array = new uint[0];
		public static readonly TypeInfo[] EmptyTypeArray = new TypeInfo[0];
		public static readonly FieldInfo[] EmptyFieldArray = new FieldInfo[0];
		public static readonly MethodInfo[] EmptyMethodArray = new MethodInfo[0];
		public static readonly PropertyInfo[] EmptyPropertyArray = new PropertyInfo[0];
		public static readonly EventInfo[] EmptyEventArray = new EventInfo[0];
		public static readonly CustomAttributeInfo[] EmptyCustomAttributeArray = new CustomAttributeInfo[0];
		/// <summary>
		/// The pools are per thread, so a list released on one thread goes into that thread's pool.
		/// ThreadStatic fields start null on each thread, hence the null checks.
		/// </summary>
		[ThreadStatic]
		static Stack<ArrayList> _ArrayLists;
		[ThreadStatic]
		static Stack<StringBuilder> _StringBuilders;
		public static ArrayList RequestArrayList() {
			if (_ArrayLists == null || _ArrayLists.Count == 0)
				return new ArrayList();
			return _ArrayLists.Pop();
		}
		/// <summary>
		/// A released list is cleared before it is pooled; a null list is ignored, and the pool has
		/// no size limit.
		/// </summary>
		public static void ReleaseArrayList(ArrayList list) {
			if (list == null)
				return;
			list.Clear();
			if (_ArrayLists == null)
				_ArrayLists = new Stack<ArrayList>();
			_ArrayLists.Push(list);
		}
		public static StringBuilder RequestStringBuilder() {
			return RequestStringBuilder(16);
		}
		/// <summary>
		/// capacity applies only to a new builder; a pooled one keeps whatever capacity it had.
		/// </summary>
		public static StringBuilder RequestStringBuilder(int capacity) {
			if (_StringBuilders == null || _StringBuilders.Count == 0)
				return new StringBuilder(capacity);
			return _StringBuilders.Pop();
		}
		public static void ReleaseStringBuilder(StringBuilder builder) {
			if (builder == null)
				return;
			// Setting Length to 0 empties the builder but keeps its buffer for reuse.
			builder.Length = 0;
			if (_StringBuilders == null)
				_StringBuilders = new Stack<StringBuilder>();
			_StringBuilders.Push(builder);
		}
	}
	/// <summary>
	/// A row of a metadata table: its rid (ID) and token, the info built over it (ParentInfo), and
	/// access to its raw scheme and the heaps.
	/// </summary>
	internal class MetaDataTableRow : IMetaDataTableRow, IMetaDataScopeItem {
		MetaDataTable _Table;
		int _ID;
		MetaDataScope _Scope;
		protected TableContainer _TableContainer;
		public MetaDataTableRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer) {
			_Table = table;
			_ID = id;
			_Scope = scope;
			_TableContainer = tableContainer;
		}
		public int ID { get { return _ID; } }
		/// <summary>
		/// The table ID goes into the top byte and the rid into the low bits; for example, TypeDef
		/// (table 2) rid 5 gives 0x02000005.
		/// </summary>
		public uint Token { get { return MetaDataToken.TokenFromRid((uint)_ID, (uint)_Table.ID << 24); } }
		public MetaDataScope Scope { get { return _Scope; } }
		IMetaDataScope IMetaDataScopeItem.Scope { get { return _Scope; } }
		/// <summary>
		/// Set by the info built over the row, e.g. AssemblyInfo's constructor, so the row can
		/// reach its info.
		/// </summary>
		public IMetaDataInfo ParentInfo { get; set; }
		internal virtual void LoadData() {
		}
		protected TableScheme GetRowData(TableType type) {
			return GetRowData(type, _ID);
		}
		/// <summary>
		/// Returns null when the container has no such table; otherwise the scheme is looked up by
		/// rid.
		/// </summary>
		protected TableScheme GetRowData(TableType type, int rid) {
			TableSchemeList list = _TableContainer.GetTable(type);
			return list == null ? null : list[rid];
		}
		/// <summary>
		/// The next row's list start marks the end of this row's member run.
		/// </summary>
		protected TableScheme GetNextRowData(TableType type) {
			return GetRowData(type, _ID + 1);
		}
		/// <summary>
		/// One past the last rid of the table, the end of the last row's member run.
		/// </summary>
		protected uint GetRowDataEndIndex(TableType type) {
			TableSchemeList list = _TableContainer.GetTable(type);
			// A missing table gives 1, so a run from 1 to 1 is empty.
			return list == null ? 1 : (uint)list.Count + 1;
		}
		protected string GetStringsHeapItem(uint index) {
			return _TableContainer.MetaData.GetString(index);
		}
		protected byte[] GetBlobHeapItem(uint index) {
			return _TableContainer.MetaData.GetBlob(index);
		}
		protected TableStream TableStream { get { return _TableContainer.MetaData.TableStream; } }
		/// <summary>
		/// Fetches the CustomAttribute entries for this row's token and converts their rids in
		/// place before returning.
		/// </summary>
		protected IList<uint> GetCustomAttributesTokens() {
			List<uint> result = TableStream.GetCustomAttributes(Token);
			RowHelper.CustomAttributesRidsConvert(result);
			return result;
		}
	}
	/// <summary>
	/// Rows that a scope may drop by visibility; false means the row is dropped.
	/// </summary>
	internal interface IVisibilityRow {
		bool LoadWithoutPrivateData();
		bool LoadWithoutInternalData();
	}
	internal static class MetaDataTableRowFactory {
		public static MetaDataTableRow NewRow(MetaDataTable table, int rid, MetaDataScope scope, TableContainer container) {
			// The table ID chooses the row class; tables with no case get a plain
			// MetaDataTableRow.
			switch ((MetaDataTableType)table.ID) {
				case MetaDataTableType.Module: return new MetaDataModuleRow(table, rid, scope, container);
				case MetaDataTableType.TypeRef: return new MetaDataTypeRefRow(table, rid, scope, container);
				case MetaDataTableType.TypeDef:
					// The TypeDef row class depends on the framework major version the
					// ScopeManager reports.
					if (ScopeManager.FrameworkVersion.Major == 1)
						return new MetaDataTypeDefRow1(table, rid, scope, container);
					return new MetaDataTypeDefRow2(table, rid, scope, container);
				case MetaDataTableType.Field: return new MetaDataFieldRow(table, rid, scope, container);
				case MetaDataTableType.MethodDef: return new MetaDataMethodDefRow2(table, rid, scope, container);
				case MetaDataTableType.Param: return new MetaDataParamRow(table, rid, scope, container);
				case MetaDataTableType.InterfaceImpl: return new MetaDataInterfaceImplRow(table, rid, scope, container);
				case MetaDataTableType.MemberRef: return new MetaDataMemberRefRow(table, rid, scope, container);
				case MetaDataTableType.Constant: return new MetaDataConstantRow(table, rid, scope, container);
				case MetaDataTableType.CustomAttribute: return new MetaDataCustomAttributeRow(table, rid, scope, container);
				case MetaDataTableType.ClassLayout: return new MetaDataClassLayoutRow(table, rid, scope, container);
				case MetaDataTableType.StandAloneSig: return new MetaDataSignatureRow(table, rid, scope, container);
				case MetaDataTableType.Event: return new MetaDataEventRow(table, rid, scope, container);
				case MetaDataTableType.Property: return new MetaDataPropertyRow(table, rid, scope, container);
				case MetaDataTableType.ModuleRef: return new MetaDataModuleRefRow(table, rid, scope, container);
				case MetaDataTableType.TypeSpec: return new MetaDataTypeSpecRow(table, rid, scope, container);
				case MetaDataTableType.ImplMap: return new MetaDataImplMapRow(table, rid, scope, container);
				case MetaDataTableType.Assembly: return new MetaDataAssemblyRow(table, rid, scope, container);
				case MetaDataTableType.AssemblyRef: return new MetaDataAssemblyRefRow(table, rid, scope, container);
				case MetaDataTableType.File: return new MetaDataFileRow(table, rid, scope, container);
				case MetaDataTableType.ExportedType: return new MetaDataExportedTypeRow(table, rid, scope, container);
				case MetaDataTableType.ManifestResource: return new MetaDataManifestResourceRow(table, rid, scope, container);
				case MetaDataTableType.GenericParam: return new MetaDataGenericParamRow(table, rid, scope, container);
				case MetaDataTableType.MethodSpec: return new MetaDataMethodSpecRow(table, rid, scope, container);
				case MetaDataTableType.GenericParamConstraint: return new MetaDataGenericParamConstraintRow(table, rid, scope, container);
			}
			return new MetaDataTableRow(table, rid, scope, container);
		}
	}
}
namespace DevExpress.ZenmeRix.Common {
	/// <summary>
	/// Load on demand: the first DemandLoad runs Load and then OnLoaded; MarkUnloaded makes the
	/// next DemandLoad load again. The loaded mark is set before Load, so members that Load
	/// reaches do not load a second time.
	/// </summary>
	internal abstract class LODObject {
		bool _Loaded;
		/// <summary>
		/// Unlocked fast path; the second check inside the lock stops two threads that both passed
		/// the first check from loading twice.
		/// </summary>
		protected void DemandLoad() {
			if (_Loaded)
				return;
			// Monitor locks are re-entrant, so a member reached from Load on the same thread does
			// not deadlock; it sees the mark and returns.
			lock (this) {
				if (_Loaded)
					return;
				_Loaded = true;
				try {
					Load();
				} catch {
					// On failure the mark is cleared so a later DemandLoad tries again, and the
					// exception still reaches the caller.
					_Loaded = false;
					throw;
				}
			}
			// OnLoaded runs outside the lock, and only on the call that ran Load.
			OnLoaded();
		}
		/// <summary>
		/// Clears the mark without taking the lock; the next DemandLoad runs Load again.
		/// </summary>
		protected void MarkUnloaded() {
			_Loaded = false;
		}
		protected bool IsLoaded { get { return _Loaded; } }
		protected abstract void Load();
		protected virtual void OnLoaded() {
		}
		internal virtual int GetTotalMemory() {
			// Two pointer-sized words, which gives 16 bytes on a 64-bit process.
			return IntPtr.Size * 2;
		}
	}
}
namespace DevExpress.ZenmeRix.Diagnostics.MetaData {
	/// <summary>
	/// Logger of the metadata reader.
	/// </summary>
	public sealed class Log : DevExpress.SolriNex.Diagnostics.LogBase<Log> {
		protected override string Category { get { return "MetaData"; } }
		protected override System.Drawing.Color Color { get { return System.Drawing.Color.FromArgb(0x6B, 0x8E, 0x23); } }
	}
}
