/*
 * Loads a TypeDef table row into its name, flags, base type, enclosing class and token arrays for
 * interfaces, fields, methods, properties, events and custom attributes. There are three entry
 * points. LoadData loads everything. LoadWithoutPrivateData and LoadWithoutInternalData first
 * check the type's visibility and that of each enclosing type; they record a rejected type with
 * the scope as invisible and return false. Every path that loads runs LoadCore, whose last step is
 * the LoadAdditionalData hook that subclasses override. MetaDataTypeDefRow1 reports no generic
 * arguments.
 */
using System.Collections.Generic;
using DevExpress.ZenmeRix.AssemblyParser;
using DevExpress.ZenmeRix.MetaData.Internal.Signatures;
using DevExpress.ZenmeRix.MetaData.Interop;
namespace DevExpress.ZenmeRix.MetaData.Internal.Rows {
    internal abstract class MetaDataTypeDefRow : MetaDataTableRow, IVisibilityRow {
        /// <summary>
        /// Initializes a new instance of the <see cref="MetaDataTypeDefRow"/> class.
        /// </summary>
        public MetaDataTypeDefRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
            : base(table, id, scope, tableContainer) {
        }
        /// <summary>
        /// Subclasses decide whether this type has generic parameters. Row1 always returns an empty
        /// array, and Row2 fills it through LoadAdditionalData.
        /// </summary>
        public abstract uint[] GenericArguments { get; }

        private void LoadInterfaces() {
            List<uint> interfaces = GetInterfaces();
            m_Interfaces = RowHelper.InterfaceImplConvert(interfaces);
        }

        /// <summary>
        /// Asks the table stream for the InterfaceImpl row ids of this type. The caller turns them
        /// into tokens, with null becoming an empty array.
        /// </summary>
        private List<uint> GetInterfaces() {
            TableStream tables = Scope.MetaData.TableStream;
            return tables.GetInterfaceImpl((uint)ID);
        }

        /// <summary>
        /// Under ECMA-335 a type owns the run of Field rows from its own FieldList up to the next
        /// TypeDef row's FieldList. For the last TypeDef row, the end of the Field table bounds the
        /// run instead. For example, FieldList 5 here and 8 in the next row passes the bounds 5 and
        /// 8. A null result becomes the empty array.
        /// </summary>
        private void LoadFields() {
            uint fieldListEnd = 0;
            TypeDefScheme tableInfoScheme = (GetRowData(TableType.TypeDef) as TypeDefScheme);
            uint fieldListStart = tableInfoScheme.FieldList;
            tableInfoScheme = (GetNextRowData(TableType.TypeDef) as TypeDefScheme);
            if (tableInfoScheme == null) {
                fieldListEnd = GetRowDataEndIndex(TableType.Field);
            } else {
                fieldListEnd = tableInfoScheme.FieldList;
            }
            m_Fields = MetaDataToken.TokensFromRids(MdToken.tkFieldDef, fieldListStart, fieldListEnd);
            if (m_Fields == null)
                m_Fields = MemoryHelper.EmptyUint32Array;
        }
        /// <summary>
        /// Uses the same run rule as LoadFields, with MethodList and the MethodDef table.
        /// </summary>
        private void LoadMethods() {
            uint methodListEnd = 0;
            TypeDefScheme tableInfoScheme = (GetRowData(TableType.TypeDef) as TypeDefScheme);
            uint methodListStart = tableInfoScheme.MethodList;
            tableInfoScheme = (GetNextRowData(TableType.TypeDef) as TypeDefScheme);
            if (tableInfoScheme == null) {
                methodListEnd = GetRowDataEndIndex(TableType.MethodDef);
            } else {
                methodListEnd = tableInfoScheme.MethodList;
            }
            m_Methods = MetaDataToken.TokensFromRids(MdToken.tkMethodDef, methodListStart, methodListEnd);
            if (m_Methods == null)
                m_Methods = MemoryHelper.EmptyUint32Array;
        }
        /// <summary>
        /// Properties come from a separate PropertyMap lookup, not from this row. No mapping means
        /// the type has no properties, so the result is the empty array.
        /// </summary>
        private void LoadProperties() {
            MappingContainer mapping = GetPropertiesMapping();
            if (mapping == null) {
                m_Properties = MemoryHelper.EmptyUint32Array;
                return;
            }
            uint index = mapping.Start;
            uint last = mapping.End;
            m_Properties = MetaDataToken.TokensFromRids(MdToken.tkProperty, index, last);
        }
        private MappingContainer GetPropertiesMapping() {
            TableStream tables = Scope.MetaData.TableStream;
            return tables.GetPropertiesTypeMapping((uint)ID);
        }
        /// <summary>
        /// Works like LoadProperties, with the EventMap lookup and event tokens.
        /// </summary>
        private void LoadEvents() {
            MappingContainer mapping = GetEventsMapping();
            if (mapping == null) {
                m_Events = MemoryHelper.EmptyUint32Array;
                return;
            }
            uint index = mapping.Start;
            uint last = mapping.End;
            m_Events = MetaDataToken.TokensFromRids(MdToken.tkEvent, index, last);
        }

        private MappingContainer GetEventsMapping() {
            TableStream tables = Scope.MetaData.TableStream;
            return tables.GetEventsTypeMapping((uint)ID);
        }
        /// <summary>
        /// The list returned by the table stream is converted in place to custom attribute tokens.
        /// </summary>
        private void LoadCustomAttributes() {
            m_CustomAttributes = GetCustomAttributes();
            RowHelper.CustomAttributesRidsConvert(m_CustomAttributes);
        }
        private IList<uint> GetCustomAttributes() {
            TableStream tables = Scope.MetaData.TableStream;
            return tables.GetTypeCustomAttributes((uint)ID);
        }
        /// <summary>
        /// A type that is not nested gets rid 0, which still yields a TypeDef token whose row id is
        /// zero.
        /// </summary>
        private uint GetEnclosingClass() {
            TableStream tables = Scope.MetaData.TableStream;
            uint rid = tables.GetEnclosingClass((uint)ID);
            return MetaDataToken.TokenFromRid(rid, MdToken.tkTypeDef);
        }

        /// <summary>
        /// Sets m_EnclosingClass as a side effect, so the filtered loaders need no separate lookup.
        /// A type with no enclosing class counts as visible; otherwise the whole enclosing chain is
        /// checked.
        /// </summary>
        private bool IsNestedVisible(uint visibility) {
            TableStream tables = Scope.MetaData.TableStream;
            uint parentClass = tables.GetEnclosingClass((uint)ID);
            m_EnclosingClass = MetaDataToken.TokenFromRid(parentClass, MdToken.tkTypeDef);
            if (parentClass == 0)
                return true;
            return ParentIsVisible(tables, parentClass);
        }

        /// <summary>
        /// Works like IsNestedVisible, but checks the chain with the looser private-only rule.
        /// </summary>
        private bool IsNestedVisibleForPrivate(uint visibility) {
            TableStream tables = Scope.MetaData.TableStream;
            uint parentClass = tables.GetEnclosingClass((uint)ID);
            m_EnclosingClass = MetaDataToken.TokenFromRid(parentClass, MdToken.tkTypeDef);
            if (parentClass == 0)
                return true;
            return ParentIsVisibleForPrivate(tables, parentClass);
        }

        /// <summary>
        /// Walks outward through the enclosing types. It returns false at the first one whose
        /// visibility bits are 0, 3, 5 or 6 (NotPublic, NestedPrivate, NestedAssembly and
        /// NestedFamANDAssem in ECMA-335 TypeAttributes), and true once a type has no enclosing
        /// class.
        /// </summary>
        private bool ParentIsVisible(TableStream tables, uint parentClass) {
            TypeDefScheme info = GetRowData(TableType.TypeDef, (int)parentClass) as TypeDefScheme;
            uint visibility = info.TypeAttributesMask & 0x00000007;
            switch (visibility) {
                case 0x00000000:
                case 0x00000003:
                case 0x00000005:
                case 0x00000006: return false;
            }
            uint nextParentClass = tables.GetEnclosingClass(parentClass);
            if (nextParentClass == 0)
                return true;
            return ParentIsVisible(tables, nextParentClass);
        }

        /// <summary>
        /// Only a NestedPrivate enclosing type (visibility 3) blocks here, so assembly-only or
        /// family-and-assembly parents still pass.
        /// </summary>
        private bool ParentIsVisibleForPrivate(TableStream tables, uint parentClass) {
            TypeDefScheme info = GetRowData(TableType.TypeDef, (int)parentClass) as TypeDefScheme;
            uint visibility = info.TypeAttributesMask & 0x00000007;
            if (visibility == 0x00000003)
                return false;
            uint nextParentClass = tables.GetEnclosingClass(parentClass);
            if (nextParentClass == 0)
                return true;
            return ParentIsVisibleForPrivate(tables, nextParentClass);
        }

        /// <summary>
        /// The type is rejected if it is NestedPrivate itself or any enclosing type is. Because ||
        /// short-circuits, a type with visibility 3 never calls IsNestedVisibleForPrivate, but that
        /// path returns false anyway. The rejected type is recorded with its full name and loads
        /// nothing else.
        /// </summary>
        public bool LoadWithoutPrivateData() {
            TypeDefScheme info = this.GetRowData(TableType.TypeDef) as TypeDefScheme;
            m_Flags = info.TypeAttributesMask;
            uint visibility = 0x00000007 & m_Flags;
            uint nameIndex = info.TypeNameIndex;
            string name = GetStringsHeapItem(nameIndex);
            uint namespaceIndex = info.TypeNamespaceIndex;
            string namespaceName = GetStringsHeapItem(namespaceIndex);
            if (visibility == 0x00000003 || !IsNestedVisibleForPrivate(visibility)) {
                string fullName = RowHelper.CombainName(namespaceName, name);
                this.Scope.AddInvisibleType((uint)ID, fullName);
                return false;
            }
            LoadCore();
            this.m_Name = RowHelper.CombainName(namespaceName, name);
            uint extends = info.Extends;
            this.m_Extends = GetExtends(extends);
            return true;
        }
        /// <summary>
        /// Records the type as invisible whenever its own visibility or its enclosing chain hides
        /// it. It stops only for NestedPrivate, or for a hidden enclosing chain. So a top-level
        /// NotPublic type (visibility 0, no enclosing class) is recorded as invisible, but
        /// IsNestedVisible returns true and the type is still loaded with a true result. A
        /// top-level NotPublic type is therefore both recorded as invisible and fully loaded.
        /// </summary>
        public bool LoadWithoutInternalData()
        {
            TypeDefScheme info = this.GetRowData(TableType.TypeDef) as TypeDefScheme;
            m_Flags = info.TypeAttributesMask;
            uint visibility = 0x00000007 & m_Flags;
            uint nameIndex = info.TypeNameIndex;
            string name = GetStringsHeapItem(nameIndex);
            uint namespaceIndex = info.TypeNamespaceIndex;
            string namespaceName = GetStringsHeapItem(namespaceIndex);
            bool isVisible;
            switch (visibility) {
                case 0x00000000:
                case 0x00000003:
                case 0x00000005:
                case 0x00000006:
                    isVisible = false;
                    break;
                default:
                    isVisible = IsNestedVisible(visibility);
                    break;
            }
            if (!isVisible) {
                string fullName = RowHelper.CombainName(namespaceName, name);
                this.Scope.AddInvisibleType((uint)ID, fullName);
                // On this path IsNestedVisible may run for the first time, and it sets
                // m_EnclosingClass before loading goes on.
                if (visibility == 0x00000003 || !IsNestedVisible(visibility)) {
                    return false;
                }
            }
            LoadCore();
            m_Name = RowHelper.CombainName(namespaceName, name);            
            uint extends = info.Extends;
            m_Extends = GetExtends(extends);
            return true;
        }
        /// <summary>
        /// Loads every type with no visibility checks. Unlike the filtered loaders, it looks up the
        /// enclosing class directly. It is sealed, so subclasses can add data only through
        /// LoadAdditionalData.
        /// </summary>
        internal sealed override void LoadData() {
            LoadCore();
            TypeDefScheme info = GetRowData(TableType.TypeDef) as TypeDefScheme;
            m_Flags = info.TypeAttributesMask;
            uint nameIndex = info.TypeNameIndex;
            string name = GetStringsHeapItem(nameIndex);
            uint namespaceIndex = info.TypeNamespaceIndex;
            string namespaceName = GetStringsHeapItem(namespaceIndex);
            m_Name = RowHelper.CombainName(namespaceName, name);
            uint extends = info.Extends;
            m_Extends = GetExtends(extends);
            m_EnclosingClass = GetEnclosingClass();
        }
        /// <summary>
        /// Subclass data loads last, after all the shared arrays are filled.
        /// </summary>
        private void LoadCore() {
            LoadInterfaces();
            LoadFields();
            LoadMethods();
            LoadProperties();
            LoadEvents();
            LoadCustomAttributes();
            LoadAdditionalData();
        }

        /// <summary>
        /// A zero coded index, meaning no base type, returns the fixed token 0x01000000. Any other
        /// value is decoded with TypeDefOrRefOrSpecBits.
        /// </summary>
        private uint GetExtends(uint token) {
            if (token == 0)
                return 0x01000000;
            return MetaDataToken.TokenFromCodedToken(token, MdToken.TypeDefOrRefOrSpecBits);
        }
        /// <summary>
        /// Called at the end of every LoadCore run. It does nothing here and is overridden to load
        /// extra data such as generic parameters.
        /// </summary>
        protected virtual void LoadAdditionalData() { }
        #region Props
        public string Name {
            get { return m_Name; }
        }
        public uint Flags {
            get { return m_Flags; }
        }
        public uint Extends {
            get { return m_Extends; }
        }
        public uint EnclosingClass {
            get { return m_EnclosingClass; }
        }
        public uint[] Interfaces {
            get { return m_Interfaces; }
        }
        public uint[] Fields {
            get { return m_Fields; }
        }
        public uint[] Methods {
            get { return m_Methods; }
        }
        public uint[] Properties {
            get { return m_Properties; }
        }
        public uint[] Events {
            get { return m_Events; }
        }
        public IList<uint> CustomAttributes {
            get { return m_CustomAttributes; }
        }
        #endregion
        #region Fields
        private string m_Name;
        private uint m_Flags;
        private uint m_Extends;
        private uint m_EnclosingClass;
        private uint[] m_Interfaces;
        private uint[] m_Fields;
        private uint[] m_Methods;
        private uint[] m_Properties;
        private uint[] m_Events;
        private IList<uint> m_CustomAttributes;
        #endregion
    }
    /// <summary>
    /// TypeDef row for a type without generic parameters: it keeps the base loading and always
    /// reports an empty generic argument array.
    /// </summary>
    internal class MetaDataTypeDefRow1 : MetaDataTypeDefRow {
        public MetaDataTypeDefRow1(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
            : base(table, id, scope, tableContainer) {
        }
        public override uint[] GenericArguments { get { return MemoryHelper.EmptyUint32Array; } }
    }
}
