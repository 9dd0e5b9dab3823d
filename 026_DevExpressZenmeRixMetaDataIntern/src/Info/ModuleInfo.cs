/*
 * Wraps one metadata module of a scope and serves its contents on demand. The module row found by
 * token in the constructor supplies the name and MVID. References, type definitions, type
 * references, custom attributes, ImplMap and ClassLayout rows are each read from the scope's
 * tables into arrays the first time a property or lookup needs them; a null field means not yet
 * loaded. Global fields, methods and properties come from the "<Module>" type among the loaded
 * types. Searches walk these cached arrays, and the import and layout helpers rebuild
 * DllImportAttribute and StructLayoutAttribute arguments from raw flag and row values.
 */
using System;
using System.Collections.Generic;
using System.Text;
using System.Collections;
using System.Reflection;

using DevExpress.ZenmeRix.MetaData.Internal;
using DevExpress.ZenmeRix.MetaData.Interop;
using DevExpress.ZenmeRix.MetaData.Internal.Info;
using DevExpress.ZenmeRix.MetaData.Internal.Rows;

namespace DevExpress.ZenmeRix.MetaData.Internal.Info
{
	internal class ModuleInfo : AssemblyItem, IModuleInfo
	{
		/// <summary>
		/// Full type names passed to FindType; they resolve only if this module's Types list
		/// contains a type with exactly that FullName, otherwise the related argument is skipped.
		/// </summary>
		const string STR_StructLayoutAttribute = "System.Runtime.InteropServices.StructLayoutAttribute";
		const string STR_LayoutKind = "System.Runtime.InteropServices.LayoutKind";
		const string STR_CharSet = "System.Runtime.InteropServices.CharSet";
		const string STR_CallingConvention = "System.Runtime.InteropServices.CallingConvention";

		/// <summary>
		/// Module table row for this module, fetched once in the constructor; Name and MVID read
		/// straight from it.
		/// </summary>
		MetaDataModuleRow m_Row;
		/// <summary>
		/// This and the other array fields below are filled lazily by the Load methods; null means
		/// not loaded yet, so the accessors test for null before returning.
		/// </summary>
		AssemblyReferenceInfo[] m_AssemblyReferences;
		ModuleReferenceInfo[] m_ModuleReferences;
		FieldInfo[] m_GlobalFields;
        PropertyInfo[] m_GlobalProperties;
		MethodInfo[] m_GlobalMethods;
		TypeInfo[] m_TypeDefs;
		TypeInfo[] m_TypeRefs;
		CustomAttributeInfo[] m_CustomAttributes;
		/// <summary>
		/// Filled with an "as" cast, so a table row of any other row type leaves a null slot, which
		/// GetImplMapRow and GetClassLayoutRow skip.
		/// </summary>
		MetaDataImplMapRow[] m_ImplMapRows;
        MetaDataClassLayoutRow[] m_ClassLayoutRows;

		Hashtable _TypeInfoHash;

		public ModuleInfo(MetaDataScope scope, uint token, AssemblyInfo assembly)
			: base(scope, token, assembly)
		{
            // The row also gets a back link to this object. Clone runs this constructor again, so
            // it reassigns ParentInfo to the new instance.
            m_Row = (MetaDataModuleRow)Scope.FindRowByToken(Token);
            m_Row.ParentInfo = this;
		}

		#region Load arrays of information

		/// <summary>
		/// One AssemblyReferenceInfo per token listed on the module row, kept in the row's order.
		/// </summary>
		void LoadAssemblyReferences()
		{
			uint[] tokens = m_Row.AssemblyReferences;
			int count = tokens.Length;

			m_AssemblyReferences = new AssemblyReferenceInfo[count];
			for (int i = 0; i < count; i++)
				m_AssemblyReferences[i] = new AssemblyReferenceInfo(
					Scope,
					tokens[i],
					this);
		}

		void LoadModuleReferences()
		{
			uint[] tokens = m_Row.ModuleReferences;
			int count = tokens.Length;

			m_ModuleReferences = new ModuleReferenceInfo[count];
			for (int i = 0; i < count; i++)
				m_ModuleReferences[i] = new ModuleReferenceInfo(
					Scope,
					tokens[i],
					this);
		}

		/// <summary>
		/// Opens every access level so the "&lt;Module&gt;" type is matched whatever its visibility
		/// flags are; the three global-member loaders use it.
		/// </summary>
		TypeMatchOptions CreateModuleLevelMatchOptions()
		{
			TypeMatchOptions options = new TypeMatchOptions();
			options.Private = true;
			options.Assembly = true;
			options.Family = true;
			options.FamilyAndAssembly = true;
			options.FamilyOrAssembly = true;
			options.Private = true;
			return options;
		}

		/// <summary>
		/// Global fields are the fields of the "&lt;Module&gt;" type. If no such type is found the
		/// shared empty array is stored, so GlobalFields never returns null and the lookup is not
		/// repeated.
		/// </summary>
		void LoadGlobalFields()
		{
			TypeInfo moduleLevelType = GetType(
				"<Module>", // DON'T LOCALIZE
				CreateModuleLevelMatchOptions());

			if (moduleLevelType == null)
			{
				m_GlobalFields = MemoryHelper.EmptyFieldArray;
				return;
			}

			m_GlobalFields = (FieldInfo[])moduleLevelType.Fields;
		}

        /// <summary>
        /// Same scheme as LoadGlobalFields, taking the properties of "&lt;Module&gt;" or the shared
        /// empty property array.
        /// </summary>
        void LoadGlobalProperties()
        {
            TypeInfo moduleLevelType = GetType(
                "<Module>", // DON'T LOCALIZE
                CreateModuleLevelMatchOptions());

            if (moduleLevelType == null)
            {
                m_GlobalProperties = MemoryHelper.EmptyPropertyArray;
                return;
            }

            m_GlobalProperties = (PropertyInfo[])moduleLevelType.Properties;
        }

		/// <summary>
		/// Same scheme as LoadGlobalFields, taking the methods of "&lt;Module&gt;" or the shared
		/// empty method array.
		/// </summary>
		void LoadGlobalMethods()
		{
			TypeInfo moduleLevelType = GetType(
				"<Module>", // DON'T LOCALIZE
				CreateModuleLevelMatchOptions());

			if (moduleLevelType == null)
			{
				m_GlobalMethods = MemoryHelper.EmptyMethodArray;
				return;
			}

			m_GlobalMethods = (MethodInfo[])moduleLevelType.Methods;
		}

		/// <summary>
		/// Returns null, not an empty array, when the ExportedType table is empty or no owning
		/// assembly is set; LoadTypeDefs relies on the null to append nothing.
		/// </summary>
		TypeInfo[] GetExportedTypes()
		{
			MetaDataTableRow[] rows = Scope.GetTable(MetaDataTableType.ExportedType).Rows;
			if (rows.Length == 0 || Assembly == null)
				return null;
			return Assembly.GetExportedTypes(rows);
		}

		/// <summary>
		/// Builds the Types array: TypeDef rows fill slots 0 to n-1 in table order, then exported
		/// types are appended. GetType(uint) depends on this layout, mapping a TypeDef token with
		/// RID r to slot r-1.
		/// </summary>
		void LoadTypeDefs()
		{
			MetaDataTableRow[] defRows = Scope.GetTable(MetaDataTableType.TypeDef).Rows;
			int total = defRows.Length;
			TypeInfo[] exportTypes = GetExportedTypes();
			if (exportTypes != null)
				total += exportTypes.Length;
			m_TypeDefs = new TypeInfo[total];
			// The wrapper class is chosen by framework major version: 1 selects TypeDefInfo1, any
			// other value TypeDefInfo2.
			bool is1 = (ScopeManager.FrameworkVersion.Major == 1);
			for (int i = 0; i < defRows.Length; i++)
			{
				MetaDataTableRow row = defRows[i];
				// A null table row leaves its slot null, which is why every walk over Types skips
				// null entries.
				if (row != null)
				{
					if (is1)
						m_TypeDefs[i] = new TypeDefInfo1(Scope, row, this);
					else
						m_TypeDefs[i] = new TypeDefInfo2(Scope, row, this);
				}
			}
			if (exportTypes != null)
			{
				int exportIndex = 0;
				// Example: 10 TypeDef rows and 3 exported types give total 13; slots 10, 11 and 12
				// take exported types 0, 1 and 2.
				for (int i = defRows.Length; i < total; i++)
					m_TypeDefs[i] = exportTypes[exportIndex++];
			}
		}

		/// <summary>
		/// Slot i holds the TypeRef row with RID i+1, matching the RID-1 indexing in GetType(uint).
		/// </summary>
		void LoadTypeRefs()
		{
			MetaDataTableRow[] rows = Scope.GetTable(MetaDataTableType.TypeRef).Rows;

			int count = rows.Length;
			m_TypeRefs = new TypeInfo[count];
			for (int i = 0; i < count; i++)
				m_TypeRefs[i] = TypeInfo.New(Scope, rows[i].Token, this);
		}

		/// <summary>
		/// Slot i corresponds to table row i, so GetCustomAttribute can index by RID minus one.
		/// </summary>
		void LoadCustomAttributes()
		{
			MetaDataTableRow[] rows = Scope.GetTable(MetaDataTableType.CustomAttribute).Rows;

			int count = rows.Length;
			m_CustomAttributes = new CustomAttributeInfo[count];
			for (int i = 0; i < count; i++)
				m_CustomAttributes[i] = new CustomAttributeInfo(
					Scope,
					rows[i].Token);
		}
        
		void LoadImplMapRows()
		{
			MetaDataTableRow[] rows = Scope.GetTable(MetaDataTableType.ImplMap).Rows;

			int count = rows.Length;
			m_ImplMapRows = new MetaDataImplMapRow[count];
			for (int i = 0; i < count; i++)
				m_ImplMapRows[i] = rows[i] as MetaDataImplMapRow;
		}

		void LoadClassLayoutRows()
		{
			MetaDataTableRow[] rows = Scope.GetTable(MetaDataTableType.ClassLayout).Rows;

			int count = rows.Length;
			m_ClassLayoutRows = new MetaDataClassLayoutRow[count];
			for (int i = 0; i < count; i++)
				m_ClassLayoutRows[i] = rows[i] as MetaDataClassLayoutRow;
		}

		#endregion

		#region Find methods

		/// <summary>
		/// Scans the global fields from first to last and returns the first match, or null when
		/// none match or there are no global fields.
		/// </summary>
		internal FieldInfo FindField(FieldPredicate predicate)
		{
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			FieldInfo[] fields = GlobalFields;

			for (int i = 0; i < fields.Length; i++)
			{
				if (predicate(fields[i]))
					return fields[i];
			}

			return null;
		}

		/// <summary>
		/// The ArrayList comes from a pool and is handed back in finally, even if the predicate
		/// throws. With no matches the result is an empty array, not null.
		/// </summary>
		internal FieldInfo[] FindAllFields(FieldPredicate predicate)
		{
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			ArrayList fields = MemoryHelper.RequestArrayList();
			try
			{
				foreach (FieldInfo field in GlobalFields)
				{
					if (predicate(field))
						fields.Add(field);
				}
				return (FieldInfo[])fields.ToArray(typeof(FieldInfo));
			}
			finally
			{
				MemoryHelper.ReleaseArrayList(fields);
			}
		}

		/// <summary>
		/// Same test as FindField but scanning from the end, so among several matches the one
		/// declared last wins.
		/// </summary>
		internal FieldInfo FindLastField(FieldPredicate predicate)
		{
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			FieldInfo[] fields = GlobalFields;

			for (int i = fields.Length - 1; i >= 0; i--)
			{
				if (predicate(fields[i]))
					return fields[i];
			}

			return null;
		}

		/// <summary>
		/// Method counterparts of the field searches: first match, all matches through a pooled
		/// list, and last match, each returning null or an empty array when nothing matches.
		/// </summary>
		internal MethodInfo FindMethod(MethodPredicate predicate)
		{
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			MethodInfo[] methods = GlobalMethods;

			for (int i = 0; i < methods.Length; i++)
			{
				if (predicate(methods[i]))
					return methods[i];
			}

			return null;
		}

		internal MethodInfo[] FindAllMethods(MethodPredicate predicate)
		{
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			ArrayList methods = MemoryHelper.RequestArrayList();
			try
			{
				foreach (MethodInfo method in GlobalMethods)
				{
					if (predicate(method))
						methods.Add(method);
				}
				return (MethodInfo[])methods.ToArray(typeof(MethodInfo));
			}
			finally
			{
				MemoryHelper.ReleaseArrayList(methods);
			}
		}

		internal MethodInfo FindLastMethod(MethodPredicate predicate)
		{
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			MethodInfo[] methods = GlobalMethods;

			for (int i = methods.Length - 1; i >= 0; i--)
			{
				if (predicate(methods[i]))
					return methods[i];
			}

			return null;
		}

		/// <summary>
		/// Property counterparts of the field searches, working over GlobalProperties with the same
		/// first, all and last semantics.
		/// </summary>
		internal PropertyInfo FindProperty(PropertyPredicate predicate)
		{
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			PropertyInfo[] Properties = GlobalProperties;

			for (int i = 0; i < Properties.Length; i++)
			{
				if (predicate(Properties[i]))
					return Properties[i];
			}

			return null;
		}

		internal PropertyInfo[] FindAllProperties(PropertyPredicate predicate)
		{
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			ArrayList Properties = MemoryHelper.RequestArrayList();
			try
			{
				foreach (PropertyInfo Property in GlobalProperties)
				{
					if (predicate(Property))
						Properties.Add(Property);
				}
				return (PropertyInfo[])Properties.ToArray(typeof(PropertyInfo));
			}
			finally
			{
				MemoryHelper.ReleaseArrayList(Properties);
			}
		}

		internal PropertyInfo FindLastProperty(PropertyPredicate predicate)
		{
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			PropertyInfo[] Properties = GlobalProperties;

			for (int i = Properties.Length - 1; i >= 0; i--)
			{
				if (predicate(Properties[i]))
					return Properties[i];
			}

			return null;
		}

		/// <summary>
		/// Walks Types in array order, TypeDefs before exported types, skipping the null slots left
		/// by missing rows; the import and layout helpers use it to find interop types by full
		/// name.
		/// </summary>
		internal TypeInfo FindType(TypePredicate predicate)
		{
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			foreach (TypeInfo type in Types)
			{
				if (type == null)
					continue;
				if (predicate(type))
					return type;
			}

			return null;
		}

		internal TypeInfo[] FindAllTypes(TypePredicate predicate)
		{
			if (predicate == null)
				throw new ArgumentNullException("predicate");
			ArrayList types = MemoryHelper.RequestArrayList();
			try
			{
				foreach (TypeInfo type in Types)
				{
					if (type == null)
						continue;
					if (predicate(type))
						types.Add(type);
				}
				return (TypeInfo[])types.ToArray(typeof(TypeInfo));
			}
			finally
			{
				MemoryHelper.ReleaseArrayList(types);
			}
		}

		/// <summary>
		/// Scans Types backwards, so an exported type wins over a TypeDef when both match.
		/// </summary>
		internal TypeInfo FindLastType(TypePredicate predicate)
		{
			if (predicate == null)
				throw new ArgumentNullException("predicate");
		
			TypeInfo[] types = Types;

			for (int i = types.Length - 1; i >= 0; i--)
			{
				TypeInfo type = types[i];

				if (type == null)
					continue;

				if (predicate(type))
					return type;
			}

			return null;
		}

		#endregion

		#region Get methods

		/// <summary>
		/// Rejects any token whose type is not mdtModuleRef with ArgumentException. A valid token
		/// that matches no loaded reference gives null.
		/// </summary>
		internal ModuleReferenceInfo GetModuleReference(uint token)
		{
			if (MetaDataToken.TypeFromToken(token) != CorTokenType.mdtModuleRef)
                throw new ArgumentException("token must be a module reference", "token");

			foreach (ModuleReferenceInfo reference in ModuleReferences)
			{
				if (reference.Token == token)
					return reference;
			}

			return null;
		}

		/// <summary>
		/// RID r maps to slot r-1, so RID 1 is the first row; an RID outside 1..count throws
		/// IndexOutOfRangeException from the array access.
		/// </summary>
		internal CustomAttributeInfo GetCustomAttribute(uint token)
		{
			if (m_CustomAttributes == null)
				LoadCustomAttributes();

			return m_CustomAttributes[MetaDataToken.RidFromToken(token) - 1];
		}

		/// <summary>
		/// Linear search for the ImplMap row whose decoded MemberForwarded coded token equals the
		/// given token; the first match wins and null means the member has no ImplMap row.
		/// </summary>
		MetaDataImplMapRow GetImplMapRow(uint token)
		{
			if (m_ImplMapRows == null)
				LoadImplMapRows();

			MetaDataImplMapRow found = null;

			foreach (MetaDataImplMapRow row in m_ImplMapRows)
			{
				if (row == null)
					continue;

				if (MetaDataToken.TokenFromCodedToken(row.MemberForwarded, 73u) == token)
				{
					found = row;
					break;
				}
			}

			return found;
		}

        /// <summary>
        /// Compares each row's Parent with the given value, which GetStructLayoutArguments supplies
        /// as the TypeDef row id; first match or null.
        /// </summary>
        internal MetaDataClassLayoutRow GetClassLayoutRow(int token)
        {
            if (m_ClassLayoutRows == null)
                LoadClassLayoutRows();

            MetaDataClassLayoutRow found = null;

            foreach (MetaDataClassLayoutRow row in m_ClassLayoutRows)
            {
                if (row == null)
                    continue;

                if ((int)row.Parent == token)
                {
                    found = row;
                    break;
                }
            }

            return found;
        }

		/// <summary>
		/// Gives the DLL name of a P/Invoke member. It returns an empty string when the member has
		/// no ImplMap row and null when the row's ImportScope resolves to no known module
		/// reference.
		/// </summary>
		internal string GetImportScope(uint token)
		{
			MetaDataImplMapRow row = GetImplMapRow(token);
			if (row == null)
				return String.Empty;

			// ImportScope holds only a row index, so it is rebuilt into a full ModuleRef token
			// before lookup, because GetModuleReference compares whole tokens.
			ModuleReferenceInfo reference = GetModuleReference(MetaDataToken.TokenFromRid(row.ImportScope, CorTokenType.mdtModuleRef));
			if (reference == null)
				return null;

			return reference.Name;
		}

        /// <summary>
        /// Maps the layout bits of TypeDef flags to the matching LayoutKind enum field, testing
        /// Auto, then Explicit, then Sequential. It returns null when this module has no LayoutKind
        /// type or no bit test matches.
        /// </summary>
        private CustomAttributeArgument GetLayoutKindArgument(uint flags)
        {
            TypeInfo type = FindType(delegate(ITypeInfo info) { return (info.FullName == STR_LayoutKind); });
            if (type == null)
                return null;
            if (CorTypeAttr.IsTdAutoLayout(flags))
                return new CustomAttributeArgument(
                    CustomAttributeArgumentType.EnumElement,
                    type.FindField(delegate(IFieldInfo field) { return (field.Name == "Auto"); })); // DON'T LOCALIZE
            if (CorTypeAttr.IsTdExplicitLayout(flags))
                return new CustomAttributeArgument(
                    CustomAttributeArgumentType.EnumElement,
                    type.FindField(delegate(IFieldInfo field) { return (field.Name == "Explicit"); })); // DON'T LOCALIZE
            if (CorTypeAttr.IsTdSequentialLayout(flags))
                return new CustomAttributeArgument(
                    CustomAttributeArgumentType.EnumElement,
                    type.FindField(delegate(IFieldInfo field) { return (field.Name == "Sequential"); })); // DON'T LOCALIZE
            return null;
        }

        /// <summary>
        /// Result order is LayoutKind, then Size, then Pack. It returns null instead of an empty
        /// array when nothing applies. Without a ClassLayout row or a StructLayoutAttribute type,
        /// only the LayoutKind argument can appear.
        /// </summary>
        internal CustomAttributeArgument[] GetStructLayoutArguments(int typeDefRowID, uint typeDefFlags)
        {
            List<CustomAttributeArgument> arguments = new List<CustomAttributeArgument>();

            CustomAttributeArgument param = GetLayoutKindArgument(typeDefFlags);
            if (param != null)
                arguments.Add(param);

            MetaDataClassLayoutRow row = GetClassLayoutRow(typeDefRowID);
            if (row == null)
            {
                if (arguments.Count > 0)
                    return arguments.ToArray();

                return null;
            }

            TypeInfo type = FindType(delegate(ITypeInfo info) { return (info.FullName == STR_StructLayoutAttribute); });
            if (type == null)
            {
                if (arguments.Count > 0)
                    return arguments.ToArray();

                return null;
            }

            // Size and Pack are taken from ClassSize and PackingSize of the ClassLayout row, each
            // added only if the attribute type exposes a field of that name.
            IFieldInfo fieldInfo = type.FindField(delegate(IFieldInfo field) { return (field.Name == "Size"); }); // DON'T LOCALIZE
            if (fieldInfo != null)
                arguments.Add(new CustomAttributeArgument(
                    CustomAttributeArgumentType.PrimitiveValue,
                    row.ClassSize)
                    {
                        Info = fieldInfo
                    });

            fieldInfo = type.FindField(delegate(IFieldInfo field) { return (field.Name == "Pack"); }); // DON'T LOCALIZE
            if (fieldInfo != null)
                arguments.Add(new CustomAttributeArgument(
                    CustomAttributeArgumentType.PrimitiveValue,
                    row.PackingSize)
                    {
                        Info = fieldInfo
                    });

            if (arguments.Count > 0)
                return arguments.ToArray();

            return null;
        }

		/// <summary>
		/// Null when there is no CharSet field to attach the value to. The flags are tested as
		/// Ansi, Auto, Unicode in that order, so the first set bit decides the enum element.
		/// </summary>
		CustomAttributeArgument GetCharSetArgument(IFieldInfo charSetField, uint flags)
        {
            if (charSetField == null)
                return null;

            TypeInfo type = FindType(delegate(ITypeInfo info) { return (info.FullName == STR_CharSet); });
			if (type == null)
				return null;

			if (CorImplMapFlags.IsCharSetAnsi(flags))
				return new CustomAttributeArgument(
					CustomAttributeArgumentType.EnumElement,
					type.FindField(delegate(IFieldInfo field) { return (field.Name == "Ansi"); }))
					{
						Info = charSetField
					}; // DON'T LOCALIZE

			if (CorImplMapFlags.IsCharSetAuto(flags))
				return new CustomAttributeArgument(
					CustomAttributeArgumentType.EnumElement,
					type.FindField(delegate(IFieldInfo field) { return (field.Name == "Auto"); }))
					{
						Info = charSetField
					}; // DON'T LOCALIZE

			if (CorImplMapFlags.IsCharSetUnicode(flags))
				return new CustomAttributeArgument(
					CustomAttributeArgumentType.EnumElement,
					type.FindField(delegate(IFieldInfo field) { return (field.Name == "Unicode"); }))
					{
						Info = charSetField
					}; // DON'T LOCALIZE

			return null;
		}

        /// <summary>
        /// Unlike GetCharSetArgument there is no null check on the field, so a missing
        /// CallingConvention field yields an argument with a null Info. Tests run Cdecl, FastCall,
        /// StdCall, ThisCall; the first match wins.
        /// </summary>
        CustomAttributeArgument GetCallingConventionArgument(IFieldInfo callingConventionField, uint flags)
		{
            TypeInfo type = FindType(delegate(ITypeInfo info) { return (info.FullName == STR_CallingConvention); });
			if (type == null)
				return null;

			if (CorImplMapFlags.IsCallConvCdecl(flags))
				return new CustomAttributeArgument(
					CustomAttributeArgumentType.EnumElement,
					type.FindField(delegate(IFieldInfo field) { return (field.Name == "Cdecl"); }))
					{
                        Info = callingConventionField
					}; // DON'T LOCALIZE

			if (CorImplMapFlags.IsCallConvFastcall(flags))
				return new CustomAttributeArgument(
					CustomAttributeArgumentType.EnumElement,
					type.FindField(delegate(IFieldInfo field) { return (field.Name == "FastCall"); }))
					{
						Info = callingConventionField
					}; // DON'T LOCALIZE

			if (CorImplMapFlags.IsCallConvStdcall(flags))
				return new CustomAttributeArgument(
					CustomAttributeArgumentType.EnumElement,
					type.FindField(delegate(IFieldInfo field) { return (field.Name == "StdCall"); }))
					{
						Info = callingConventionField
					}; // DON'T LOCALIZE

			if (CorImplMapFlags.IsCallConvThiscall(flags))
				return new CustomAttributeArgument(
					CustomAttributeArgumentType.EnumElement,
					type.FindField(delegate(IFieldInfo field) { return (field.Name == "ThisCall"); }))
					{
						Info = callingConventionField
					}; // DON'T LOCALIZE

			return null;
		}

		/// <summary>
		/// Rebuilds DllImportAttribute named arguments for a method from its ImplMap row. It
		/// returns null when there is no row or this module has no DllImportAttribute type;
		/// otherwise it returns a possibly empty array.
		/// </summary>
		internal CustomAttributeArgument[] GetImportAttributeArguments(MethodInfo info)
		{
			MetaDataImplMapRow row = GetImplMapRow(info.Token);

			if (row == null)
				return null;

			List<CustomAttributeArgument> arguments = new List<CustomAttributeArgument>();

			TypeInfo type = FindType(delegate(ITypeInfo typeInfo) { return (typeInfo.FullName == "System.Runtime.InteropServices.DllImportAttribute"); }); // DON'T LOCALIZE
			if (type == null)
				return null;

			string importName = row.ImportName;
			// EntryPoint is emitted only when the imported name differs from the method name.
			// Example: method "Foo" importing "Foo" adds nothing, while importing "FooW" adds
			// EntryPoint = "FooW".
			if (importName != info.Name)
			{
				IFieldInfo field = type.FindField(delegate(IFieldInfo fieldInfo) { return (fieldInfo.Name == "EntryPoint"); }); // DON'T LOCALIZE
				if (field != null)
					arguments.Add(new CustomAttributeArgument(
						CustomAttributeArgumentType.PrimitiveValue,
						importName)
						{
							Info = field
						});
			}

			uint mappingFlags = row.MappingFlags;

			if (CorImplMapFlags.IsNoMangle(mappingFlags))
			{
				IFieldInfo field = type.FindField(delegate(IFieldInfo fieldInfo) { return (fieldInfo.Name == "ExactSpelling"); }); // DON'T LOCALIZE
				if (field != null)
					arguments.Add(new CustomAttributeArgument(
						CustomAttributeArgumentType.PrimitiveValue,
						true)
						{
							Info = field
						});
			}

			// Arguments are appended in a fixed order: EntryPoint, ExactSpelling, CharSet,
			// SetLastError, CallingConvention, PreserveSig.
			CustomAttributeArgument attribute = GetCharSetArgument(type.FindField(delegate(IFieldInfo field) { return field.Name == "CharSet"; }), mappingFlags);
			if (attribute != null)
				arguments.Add(attribute);

			if (CorImplMapFlags.IsSupportsLastError(mappingFlags))
			{
				IFieldInfo field = type.FindField(delegate(IFieldInfo fieldInfo) { return (fieldInfo.Name == "SetLastError"); }); // DON'T LOCALIZE
				if (field != null)
					arguments.Add(new CustomAttributeArgument(
						CustomAttributeArgumentType.PrimitiveValue,
						true)
						{
							Info = field
						});
			}

			attribute = GetCallingConventionArgument(type.FindField(delegate(IFieldInfo field) { return field.Name == "CallingConvention"; }), mappingFlags);
			if (attribute != null)
				arguments.Add(attribute);

            // PreserveSig is written only as false, and only when the method lacks the
            // preserve-sig flag.
            if (!info.IsPreserveSig)
            {
                IFieldInfo field = type.FindField(delegate(IFieldInfo fieldInfo) { return (fieldInfo.Name == "PreserveSig"); }); // DON'T LOCALIZE
                if (field != null)
                    arguments.Add(new CustomAttributeArgument(
                        CustomAttributeArgumentType.PrimitiveValue,
                        false)
                        {
                            Info = field
                        });
            }

			return arguments.ToArray();
		}

		/// <summary>
		/// Resolves a token by its table: a TypeDef RID r reads Types[r-1], a TypeRef RID r reads
		/// the lazily loaded TypeRefs[r-1], and any other token kind is handed to TypeInfo.New.
		/// </summary>
		internal TypeInfo GetType(uint token)
		{
			uint type = MetaDataToken.TypeFromToken(token);

			if (type == CorTokenType.mdtTypeDef)
				return Types[MetaDataToken.RidFromToken(token) - 1];

			if (type == CorTokenType.mdtTypeRef)
			{
				if (m_TypeRefs == null)
					LoadTypeRefs();

				return m_TypeRefs[MetaDataToken.RidFromToken(token) - 1];
			}

			return TypeInfo.New(Scope, token, this);
		}

		internal TypeInfo GetType(string name)
		{
			return GetType(name, null);
		}

		/// <summary>
		/// Splits at the last dot, so "System.Runtime.InteropServices.LayoutKind" yields namespace
		/// "System.Runtime.InteropServices" and name "LayoutKind"; "&lt;Module&gt;" has no dot and
		/// is matched whole.
		/// </summary>
		internal TypeInfo GetType(string name, TypeMatchOptions options)
		{
			if (name == null)
				throw new ArgumentNullException("name");

			if (name.Length == 0)
				throw new ArgumentException("Argument cannot be an empty string.", "name");

			if (options == null)
				options = new TypeMatchOptions();

			string typeName = name;
			int index = typeName.LastIndexOf('.');
			if (index >= 0)
			{
				// The namespace is added to the options object the caller passed in, not to a
				// copy.
				options.AddNamespace(name.Substring(0, index));
				typeName = typeName.Substring(index + 1);
			}

			foreach (TypeInfo type in Types)
			{
                if (type == null)
                    continue;
				// The short name is compared with NestedName after the options filter; the first
				// match in Types order is returned.
				if (options.MatchesType(type) && type.NestedName == typeName)
					return type;
			}

			return null;
		}

		internal TypeInfo[] GetTypes()
		{
			return GetTypes(null);
		}

		/// <summary>
		/// Null options become a default TypeMatchOptions before filtering. The pooled list is
		/// released in finally, and no match gives an empty array.
		/// </summary>
		internal TypeInfo[] GetTypes(TypeMatchOptions options)
		{
			if (options == null)
				options = new TypeMatchOptions();

			ArrayList types = MemoryHelper.RequestArrayList();
			try
			{
				foreach (TypeInfo type in Types)
				{
                    if (type == null)
                        continue;

					if (options.MatchesType(type))
						types.Add(type);
				}
				return (TypeInfo[])types.ToArray(typeof(TypeInfo));
			}
			finally
			{
				MemoryHelper.ReleaseArrayList(types);
			}
		}

		#endregion

		#region Properties

		private Hashtable TypeInfoHash
		{
			get
			{
				if (_TypeInfoHash == null)
					_TypeInfoHash = new Hashtable();
				return _TypeInfoHash;
			}
		}

		/// <summary>
		/// Each property below triggers its Load method on first read and returns the same cached
		/// array afterwards.
		/// </summary>
		internal AssemblyReferenceInfo[] AssemblyReferences
		{
			get
			{
				if (m_AssemblyReferences == null)
					LoadAssemblyReferences();

				return m_AssemblyReferences;
			}
		}

		internal ModuleReferenceInfo[] ModuleReferences
		{
			get
			{
				if (m_ModuleReferences == null)
					LoadModuleReferences();

				return m_ModuleReferences;
			}
		}

		internal FieldInfo[] GlobalFields
		{
			get
			{
				if (m_GlobalFields == null)
					LoadGlobalFields();

				return m_GlobalFields;
			}
		}

		internal MethodInfo[] GlobalMethods
		{
			get
			{
				if (m_GlobalMethods == null)
					LoadGlobalMethods();

				return m_GlobalMethods;
			}
		}

		internal PropertyInfo[] GlobalProperties
		{
			get
			{
				if (m_GlobalProperties == null)
					LoadGlobalProperties();

				return m_GlobalProperties;
			}
		}

		internal TypeInfo[] Types
		{
			get
			{
				if (m_TypeDefs == null)
					LoadTypeDefs();

				return m_TypeDefs;
			}
		}

		#endregion

		/// <summary>
		/// Display text is just the module name; the options argument is not consulted.
		/// </summary>
		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options)
		{
			builder.Append(Name);
		}

		/// <summary>
		/// Builds a fresh ModuleInfo over the same scope and token for another assembly. Its caches
		/// start empty and reload on demand.
		/// </summary>
		public ModuleInfo Clone(AssemblyInfo assembly)
		{
			return new ModuleInfo(Scope, Token, assembly);
		}

		public override string Name
		{
			get
			{
				return m_Row.Name;
			}
		}

		#region IModuleInfo Members

		/// <summary>
		/// The explicit interface members below forward to the internal implementations, returning
		/// the concrete arrays and objects typed as their interfaces.
		/// </summary>
		IFieldInfo IModuleInfo.FindField(FieldPredicate predicate)
		{
			return FindField(predicate);
		}

		IFieldInfo[] IModuleInfo.FindAllFields(FieldPredicate predicate)
		{
			return FindAllFields(predicate);
		}

		IFieldInfo IModuleInfo.FindLastField(FieldPredicate predicate)
		{
			return FindLastField(predicate);
		}

		IMethodInfo IModuleInfo.FindMethod(MethodPredicate predicate)
		{
			return FindMethod(predicate);
		}

		IMethodInfo[] IModuleInfo.FindAllMethods(MethodPredicate predicate)
		{
			return FindAllMethods(predicate);
		}

		IMethodInfo IModuleInfo.FindLastMethod(MethodPredicate predicate)
		{
			return FindLastMethod(predicate);
		}

        IPropertyInfo IModuleInfo.FindProperty(PropertyPredicate predicate)
        {
            return FindProperty(predicate);
        }

        IPropertyInfo[] IModuleInfo.FindAllProperties(PropertyPredicate predicate)
        {
            return FindAllProperties(predicate);
        }

        IPropertyInfo IModuleInfo.FindLastProperty(PropertyPredicate predicate)
        {
            return FindLastProperty(predicate);
        }

		ITypeInfo IModuleInfo.FindType(TypePredicate predicate)
		{
			return FindType(predicate);
		}

		ITypeInfo[] IModuleInfo.FindAllTypes(TypePredicate predicate)
		{
			return FindAllTypes(predicate);
		}

		ITypeInfo IModuleInfo.FindLastType(TypePredicate predicate)
		{
			return FindLastType(predicate);
		}

		ITypeInfo IModuleInfo.GetType(string name)
		{
			return GetType(name);
		}

		ITypeInfo IModuleInfo.GetType(string name, TypeMatchOptions options)
		{
			return GetType(name, options);
		}

		/// <summary>
		/// Module version identifier read from the module row.
		/// </summary>
		public Guid MVID
		{
			get
			{
				return m_Row.MVID;
			}
		}

		ITypeInfo[] IModuleInfo.GetTypes()
		{
			return GetTypes();
		}

		ITypeInfo[] IModuleInfo.GetTypes(TypeMatchOptions options)
		{
			return GetTypes(options);
		}

		IAssemblyReferenceInfo[] IModuleInfo.AssemblyReferences
		{
			get
			{
				return AssemblyReferences;
			}
		}

		IModuleReferenceInfo[] IModuleInfo.ModuleReferences
		{
			get
			{
				return ModuleReferences;
			}
		}

		IFieldInfo[] IModuleInfo.GlobalFields
		{
			get
			{
				return GlobalFields;
			}
		}

		IMethodInfo[] IModuleInfo.GlobalMethods
		{
			get
			{
				return GlobalMethods;
			}
		}

		ITypeInfo[] IModuleInfo.Types
		{
			get
			{
				return Types;
			}
		}

		#endregion
	}
}
