/*
 * Models the type entries read from metadata signature blobs as objects that answer ITypeInfo
 * queries. TypeElement supplies neutral defaults for every type query, searches over members
 * driven by a predicate, and helpers that copy interfaces, base type and members for a TypeInfo.
 * ArrayTypeElement and the by-ref TypeWithMods subclass wrap an element type parsed from the blob
 * and build their names by adding a suffix; arrays take their members from the scope's array base
 * type. TypeInfoProxyElement instead forwards almost every query to a real type that it looks up
 * once and caches, and ClassTypeElement does that lookup by metadata token. Each subclass's Parse
 * consumes its own tag from the shared SignatureParser and then the values that follow it, so its
 * reads must follow the blob layout.
 */
namespace DevExpress.ZenmeRix.MetaData.Internal.Signatures {
	using System;
	using System.Text;
	using System.Collections;

	using DevExpress.ZenmeRix.MetaData;
	using DevExpress.ZenmeRix.MetaData.Internal.Info;

	//===========================================================================================================================================
	// TypeElement
	//===========================================================================================================================================

	internal abstract class TypeElement : SignatureElement, ITypeInfo {
		public TypeElement(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}
		protected TypeElement() {
		}

		/// <summary>
		/// Writes the type's display text into builder. With QualifyNames set, the assembly's own
		/// display text comes first in square brackets; FullNames then picks FullName over Name.
		/// For example, both flags set give the bracketed assembly followed by the qualified name,
		/// and no flags give only the short name. When a subclass returns null for the chosen name,
		/// nothing is appended for it, because StringBuilder.Append ignores a null string.
		/// </summary>
		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			if ((options & DisplayTextOptions.QualifyNames) == DisplayTextOptions.QualifyNames) {
				builder.Append('[');
				((IDisplayableItem)this.Assembly).BuildDisplayText(builder, options);
				builder.Append(']');
			}
			if ((options & DisplayTextOptions.FullNames) == DisplayTextOptions.FullNames)
				builder.Append(this.FullName);
			else
				builder.Append(this.Name);
		}

		//---------------------------------------------------------------------------------------
		// Clone
		//---------------------------------------------------------------------------------------
		internal TypeInfo[]  CloneInterfaces(TypeInfo owner) {
			// Creates each interface anew through TypeInfo.New from its scope, token and module,
			// keeping the input order. Every entry must be a TypeInfo, or the cast throws
			// InvalidCastException. An empty Interfaces array yields an empty result.
			ITypeInfo[] types = this.Interfaces;
			int ctIntfs = types.Length;
			TypeInfo[] clones = new TypeInfo[ctIntfs];

			for (int i=0; i<ctIntfs; i++) {
				TypeInfo type = (TypeInfo)types[i];
				clones[i] = TypeInfo.New(type.Scope, type.Token, type.Module);
				// Only results that are TypeSpecInfo get the new owner set; any other kind is
				// returned exactly as New built it.
				if (clones[i] is TypeSpecInfo)
					((TypeSpecInfo)clones[i]).SetOwner(owner);
			}

			return clones;
		}
		internal TypeInfo CloneBaseType(TypeInfo owner) {
			// Applies the CloneInterfaces rebuild to the single base type. BaseType must be
			// non-null here, since a null passes through the cast and the next line dereferences
			// it.
			TypeInfo baseType = (TypeInfo)this.BaseType;
			TypeInfo result   = TypeInfo.New(baseType.Scope, baseType.Token, baseType.Module);
			if (result is TypeSpecInfo)
				((TypeSpecInfo)result).SetOwner(owner);
			return result;
		}
		internal FieldInfo[] CloneFields(TypeInfo type) {
			// Copies each field by asking it to clone itself for the target type, and every entry
			// must be a FieldInfo. The result keeps the input order and length, so index i of the
			// result matches index i of Fields.
			IFieldInfo[] fields = this.Fields;
			int ctFields = fields.Length;
			FieldInfo[] clones = new FieldInfo[ctFields];
			for (int i=0; i<ctFields; i++) {
				clones[i] = (FieldInfo)((FieldInfo)fields[i]).Clone(type);
			}

			return clones;
		}
		internal MethodInfo[] CloneMethods(TypeInfo type) {
			// Same one-to-one copy as CloneFields, applied to methods, with each Clone result cast
			// back to MethodInfo; the property and event helpers below repeat the pattern.
			IMethodInfo[] methods = this.Methods;
			int ctMethods = methods.Length;
			MethodInfo[] clones = new MethodInfo[ctMethods];
			for (int i=0; i<ctMethods; i++) {
				clones[i] = (MethodInfo)((MethodInfo)methods[i]).Clone(type);
			}

			return clones;
		}
		internal PropertyInfo[] CloneProperties(TypeInfo type) {
			IPropertyInfo[] properties = this.Properties;
			int ctProperties = properties.Length;
			PropertyInfo[] clones = new PropertyInfo[ctProperties];
			for (int i=0; i<ctProperties; i++) {
				clones[i] = (PropertyInfo)((PropertyInfo)properties[i]).Clone(type);
			}

			return clones;
		}
		internal EventInfo[] CloneEvents(TypeInfo type) {
			IEventInfo[] events = this.Events;
			int ctEvents = events.Length;
			EventInfo[] clones = new EventInfo[ctEvents];
			for (int i=0; i<ctEvents; i++) {
				clones[i] = (EventInfo)((EventInfo)events[i]).Clone(type);
			}

			return clones;
		}


		//---------------------------------------------------------------------------------------
		// IMetaDataInfo
		//---------------------------------------------------------------------------------------
		public virtual IAssemblyInfo Assembly {
			// By default the assembly and module come from the element's scope;
			// TypeInfoProxyElement overrides both to report those of its real type.
			get { return this.Scope.Assembly; }
		}
		public virtual IModuleInfo Module {
			get { return this.Scope.Module; }
		}

		//---------------------------------------------------------------------------------------
		// IAttributeSupporter
		//---------------------------------------------------------------------------------------
		public virtual ICustomAttributeInfo[] GetCustomAttributes(bool inherited) {
			// Types built from signatures report no custom attributes by default, and IsDefined
			// reports false, unless a subclass overrides them.
			return MemoryHelper.EmptyCustomAttributeArray;
		}
		public virtual bool IsDefined(string attribute, bool inherited) {
			return false;
		}

		//---------------------------------------------------------------------------------------
		// ITypeInfo
		//---------------------------------------------------------------------------------------
		public virtual ITypeInfo	Resolve() {
			// A plain element counts as its own resolved form; TypeInfoProxyElement overrides this
			// to resolve through the type it stands for.
			return this;
		}
		/// <summary>
		/// Returns the first event in Events order that the predicate accepts, or null when none
		/// does or the list is empty. Null entries are skipped before the predicate sees them, and
		/// a null predicate is rejected before any scan.
		/// </summary>
		public virtual IEventInfo	FindEvent(EventPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			foreach (IEventInfo member in this.Events) {
				if (member == null)
					continue;
				if (predicate(member))
					return member;
			}
			return null;
		}
		public virtual IEventInfo[] FindAllEvents(EventPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			// The list comes from a pool and goes back in the finally block, so it is released
			// even when the predicate throws. ToArray copies the matches into a new typed array
			// before the release. Example: with events A, null and B and a predicate that matches
			// only B, the result is a one-element array holding B.
			ArrayList results = MemoryHelper.RequestArrayList();
			try {
				foreach (IEventInfo member in this.Events) {
					if (member == null)
						continue;
					if (predicate(member))
						results.Add(member);
				}
				return (IEventInfo[])results.ToArray(typeof(IEventInfo));
			}
			finally {
				MemoryHelper.ReleaseArrayList(results);
			}
		}
		/// <summary>
		/// Scans Events from the end, so the last accepted entry wins; when both A and B are
		/// accepted, FindEvent returns A and this method returns B.
		/// </summary>
		public virtual IEventInfo	FindLastEvent(EventPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			IEventInfo[] members = this.Events;
			for (int i=members.Length-1; i>= 0; i--) {
				IEventInfo member = members[i];
				if (member == null)
					continue;
				if (predicate(member))
					return member;
			}
			return null;
		}

		/// <summary>
		/// Same first-match, all-matches and last-match scheme as for events, applied to Fields,
		/// again skipping null entries.
		/// </summary>
		public virtual IFieldInfo	FindField(FieldPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			foreach (IFieldInfo member in this.Fields) {
				if (member == null)
					continue;
				if (predicate(member))
					return member;
			}
			return null;
		}
		public virtual IFieldInfo[] FindAllFields(FieldPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			ArrayList results = MemoryHelper.RequestArrayList();
			try {
				foreach (IFieldInfo member in this.Fields) {
					if (member == null)
						continue;
					if (predicate(member))
						results.Add(member);
				}
				return (IFieldInfo[])results.ToArray(typeof(IFieldInfo));
			}
			finally {
				MemoryHelper.ReleaseArrayList(results);
			}
		}
		public virtual IFieldInfo	FindLastField(FieldPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			IFieldInfo[] members = this.Fields;
			for (int i=members.Length-1; i>= 0; i--) {
				IFieldInfo member = members[i];
				if (member == null)
					continue;
				if (predicate(member))
					return member;
			}
			return null;
		}

		/// <summary>
		/// Unlike the event and field searches, method entries reach the predicate without a null
		/// check, so a predicate used here receives every array entry as it is.
		/// </summary>
		public virtual IMethodInfo	FindMethod(MethodPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			foreach (IMethodInfo member in this.Methods) {
				if (predicate(member))
					return member;
			}
			return null;
		}
		/// <summary>
		/// Collects matches in Methods order through the same pooled-list pattern as FindAllEvents.
		/// </summary>
		public virtual IMethodInfo[] FindAllMethods(MethodPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			ArrayList results = MemoryHelper.RequestArrayList();
			try {
				foreach (IMethodInfo member in this.Methods) {
					if (predicate(member))
						results.Add(member);
				}
				return (IMethodInfo[])results.ToArray(typeof(IMethodInfo));
			}
			finally {
				MemoryHelper.ReleaseArrayList(results);
			}
		}
		/// <summary>
		/// Reverse scan that returns the matching method with the highest index.
		/// </summary>
		public virtual IMethodInfo	FindLastMethod(MethodPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			IMethodInfo[] members = this.Methods;
			for (int i=members.Length-1; i>= 0; i--) {
				IMethodInfo member = members[i];
				if (predicate(member))
					return member;
			}
			return null;
		}

		/// <summary>
		/// Properties follow the method pattern: first match, all matches and last match, with no
		/// null filtering.
		/// </summary>
		public virtual IPropertyInfo		FindProperty(PropertyPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			foreach (IPropertyInfo member in this.Properties) {
				if (predicate(member))
					return member;
			}
			return null;
		}
		public virtual IPropertyInfo[]	FindAllProperties(PropertyPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			ArrayList results = MemoryHelper.RequestArrayList();
			try {
				foreach (IPropertyInfo member in this.Properties) {
					if (predicate(member))
						results.Add(member);
				}
				return (IPropertyInfo[])results.ToArray(typeof(IPropertyInfo));
			}
			finally {
				MemoryHelper.ReleaseArrayList(results);
			}
		}
		public virtual IPropertyInfo			FindLastProperty(PropertyPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");

			IPropertyInfo[] members = this.Properties;
			for (int i=members.Length-1; i>= 0; i--) {
				IPropertyInfo member = members[i];
				if (predicate(member))
					return member;
			}
			return null;
		}

		/// <summary>
		/// By default a type implements nothing and is not a subclass of any named type; arrays and
		/// proxies override both to defer to another type.
		/// </summary>
		public virtual ITypeInfo[] GetInterfaces() {
			return MemoryHelper.EmptyTypeArray;
		}
		public virtual bool IsSubclassOf(string typeName) {
			return false;
		}

		/// <summary>
		/// Null here, not an empty array, stands for no struct layout arguments;
		/// HasStructLayoutAttribute below also defaults to false.
		/// </summary>
		public virtual CustomAttributeArgument[] GetStructLayoutArguments() {
			return null;
		}

		/// <summary>
		/// The name properties default to null, while NestedName defaults to string.Empty, so
		/// callers that concatenate or compare names should allow for both.
		/// </summary>
		public virtual string		Name				   { get { return null; } }
		public virtual string		Namespace			   { get { return null; } }
		public virtual string		FullName			   { get { return null; } }
		public virtual string		FullyQualifiedName	   { get { return null; } }
		public virtual ITypeInfo	BaseType			   { get { return null; } }
		public virtual ITypeInfo[]	Interfaces			   { get { return MemoryHelper.EmptyTypeArray; } }
		public virtual bool			IsNested			   { get { return false; } }
		public virtual ITypeInfo	ParentType			   { get { return null; } }
		public virtual string		NestedName			   { get { return string.Empty; } }
		/// <summary>
		/// Without an override a type counts as assembly-visible; arrays report Public and
		/// unresolved proxies report NotReferenceable.
		/// </summary>
		public virtual Visibility	Visibility			   { get { return Visibility.Assembly; } }

		public virtual bool			HasElementType		   { get { return false; } }
		public virtual ITypeInfo	ElementType			   { get { return null; } }

		public virtual bool			IsArray				   { get { return false; } }
		public virtual bool			IsByRef				   { get { return false; } }
		public virtual bool			IsPointer			   { get { return false; } }
		public virtual bool			IsClass				   { get { return false; } }
		public virtual bool			IsDelegate			   { get { return false; } }
		public virtual bool			IsEnum				   { get { return false; } }
		public virtual bool			IsInterface			   { get { return false; } }
		public virtual bool			IsValueType 		   { get { return false; } }
		public virtual bool			IsVBModule			   { get { return false; } }
		public virtual bool			IsAbstract			   { get { return false; } }
		public virtual bool			IsSealed			   { get { return false; } }
		public virtual bool			IsSerializable		   { get { return false; } }
		public virtual bool			IsImport			   { get { return false; } }

		/// <summary>
		/// Member lists default to empty arrays, so the searches above return null or an empty
		/// result without ever calling the predicate.
		/// </summary>
		public virtual IFieldInfo[]		Fields			   { get { return MemoryHelper.EmptyFieldArray; } }
		public virtual IMethodInfo[]	Methods			   { get { return MemoryHelper.EmptyMethodArray; } }
		public virtual IPropertyInfo[]	Properties		   { get { return MemoryHelper.EmptyPropertyArray; } }
		public virtual IEventInfo[]		Events			   { get { return MemoryHelper.EmptyEventArray; } }

		//---------------------------------------------------------------------------------------
		// Generics
		//---------------------------------------------------------------------------------------
		public virtual ITypeInfo	GenericDefinition			{ get { return null; } }
		/// <summary>
		/// The value -1 pairs with IsGenericParameter being false, as the default for a type that
		/// is not a generic parameter.
		/// </summary>
		public virtual int			GenericParameterIndex		{ get { return -1; } }
		public virtual bool			IsGeneric					{ get { return false; } }
		public virtual bool			IsGenericDefinition			{ get { return false; } }
		public virtual bool			IsGenericParameter			{ get { return false; } }
		public virtual bool			HasGenericParameters		{ get { return false; } }

		public virtual ITypeInfo[]	GenericArguments			{ get { return MemoryHelper.EmptyTypeArray; } }

		// Assembly/Module
		public virtual bool			DeclaresExtensionMethods	{ get { return false; } }

		// Misc
		public virtual bool			IsUnresolved				{ get { return false; } }
		public virtual bool			HasStructLayoutAttribute	{ get { return false; } }
	}

	//===========================================================================================================================================
	// ArrayTypeElement
	//===========================================================================================================================================

	internal class ArrayTypeElement : TypeElement, IArrayTypeInfo {
		// member variables
		//
		private TypeElement m_Type;
		/// <summary>
		/// Number of dimensions read from the signature; GetArraySuffix writes one slot for each
		/// dimension.
		/// </summary>
		private int m_Rank;
		/// <summary>
		/// Sizes for the leading dimensions only. The signature may list fewer sizes than the rank,
		/// and dimensions past the end of this array print without bounds.
		/// </summary>
		private int[] m_Sizes;
		/// <summary>
		/// Lower bounds, which may be fewer than both the rank and the sizes; when a size exists
		/// but its bound is missing, 0 is used.
		/// </summary>
		private int[] m_LoBounds;

		//---------------------------------------------------------------------------------------
		// Ctor/Dtor
		//---------------------------------------------------------------------------------------
		public ArrayTypeElement(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}

		/// <summary>
		/// Builds the bracketed suffix with one comma-separated slot per dimension, writing
		/// "lower...size" only where a size is known. Example: rank 2, sizes [3] and no lower
		/// bounds give "[0...3,]". Rank 1 with no sizes gives "[]", and rank 3 with none gives
		/// "[,,]".
		/// </summary>
		private void GetArraySuffix(StringBuilder builder) {
			builder.Append('[');
			for (int i = 0; i < m_Rank; ++i) {
				if (m_Sizes.Length > i) {
					int nSize = m_Sizes[i];
					int nLowerBound = 0;
					if (m_LoBounds.Length > i)
						nLowerBound = m_LoBounds[i];
					// Every slot with bounds after the first is preceded by a space, so rank 2
					// with sizes [3,4] and bounds [0,1] reads "[0...3, 1...4]".
					if (i > 0)
						builder.Append(' ');
					builder.Append(nLowerBound);
					builder.Append("...");
					builder.Append(nSize);
				}
				if (i < m_Rank - 1)
					builder.Append(',');
			}
			builder.Append(']');
		}

		/// <summary>
		/// String form of the suffix, built with a pooled builder that goes back to the pool in
		/// finally. The constant is the size requested from the pool, and ToString produces the
		/// text before the builder is released.
		/// </summary>
		private string GetArraySuffix() {
			const int nParamNameLength = 16;
			StringBuilder builder = MemoryHelper.RequestStringBuilder(nParamNameLength);
			try {
				this.GetArraySuffix(builder);
				return builder.ToString();
			}
			finally {
				MemoryHelper.ReleaseStringBuilder(builder);
			}
		}

		//---------------------------------------------------------------------------------------
		// IAssemblyItem
		//---------------------------------------------------------------------------------------
		protected override void Parse(SignatureParser parser) {
			// Follows the ArrayShape layout of ECMA-335: the tag, the element type, the rank, a
			// count of sizes and the sizes, then a count of lower bounds and the bounds. The reads
			// must stay in this order because each one advances through the same blob.
			parser.ReadValue(); // SKIP ELEMENT_TYPE_ARRAY
			
			// The element type is parsed with the same owner as the array itself.
			m_Type = parser.ReadType(this.Owner);

			// get rank
			m_Rank = (int)parser.ReadValue();

			// get sizes
			uint nSizes = parser.ReadValue();
			// A count of zero yields a zero-length array, not null, and GetArraySuffix relies on
			// that when it reads Length.
			m_Sizes = new int[nSizes];
			for (int i=0; i < nSizes; i++)
				m_Sizes[i] = (int)parser.ReadValue();

			// get low bounds
			uint nLoBounds = parser.ReadValue();
			m_LoBounds = new int[nLoBounds];
			for (int j=0; j < nLoBounds; j++)
				m_LoBounds[j] = (int)parser.ReadValue();
		}

		//---------------------------------------------------------------------------------------
		// IArrayTypeInfo
		//---------------------------------------------------------------------------------------
		public TypeElement	 Type		{ get { return m_Type; } }
		public int			 Rank		{ get { return m_Rank; } }
		public int[]		 Sizes		{ get { return m_Sizes; } }
		public int[]		 LoBounds	{ get { return m_LoBounds; } }

		//---------------------------------------------------------------------------------------
		// ITypeInfo
		//---------------------------------------------------------------------------------------
		public override ITypeInfo[] GetInterfaces() {
			// Interfaces and subclass checks come from the scope's array base type; when the scope
			// has none, the array implements nothing and IsSubclassOf is false.
			return this.BaseType != null ? this.BaseType.GetInterfaces() : MemoryHelper.EmptyTypeArray;
		}
		public override bool		IsSubclassOf(string typeName) {
			return this.BaseType != null ? this.BaseType.IsSubclassOf(typeName) : false;
		}

		/// <summary>
		/// Element name plus suffix: an element named "Int32" with rank 1 gives "Int32[]". Each
		/// call rebuilds the suffix.
		/// </summary>
		public override string		Name			  { get { return m_Type.Name + this.GetArraySuffix(); } }
		public override string		Namespace		  { get { return m_Type.Namespace; } }
		/// <summary>
		/// A full name exists only when the array is a generic definition or its element has no
		/// generic parameters. Otherwise it is null, and FullyQualifiedName is null too.
		/// </summary>
		public override string		FullName		  { get { return this.IsGenericDefinition || !this.HasGenericParameters ? m_Type.FullName + this.GetArraySuffix() : null; } }
		/// <summary>
		/// Appends a comma, a space and the assembly's full name to FullName, for example
		/// "System.Int32[]" followed by ", " and the assembly name; Assembly here is the scope's
		/// assembly inherited from TypeElement.
		/// </summary>
		public override string		FullyQualifiedName{ get {
				if (this.IsGenericDefinition || !this.HasGenericParameters)
					return this.FullName + ", " + this.Assembly.FullName;
				return null;
		} }
		/// <summary>
		/// Every array takes its base type from the scope's array type, and with it its interfaces,
		/// fields, methods, properties and events, so arrays of any element type share these
		/// members.
		/// </summary>
		public override ITypeInfo	BaseType		  { get { return this.Scope.ArrayType; } }
		public override ITypeInfo[]	Interfaces		  { get { return this.BaseType != null ? this.BaseType.Interfaces : base.Interfaces; } }
		public override Visibility	Visibility		  { get { return Visibility.Public; } }

		public override bool		HasElementType	  { get { return true; } }
		public override ITypeInfo	ElementType		  { get { return m_Type; } }

		public override bool		IsArray			  { get { return true; } }
		public override bool		IsClass			  { get { return true; } }
		public override bool	 	IsSealed		  { get { return true; } }
		public override bool		IsImport		  { get { return false; } }

		public override IFieldInfo[]		Fields	  { get { return this.BaseType != null ? this.BaseType.Fields     : base.Fields;     } }
		public override IMethodInfo[]		Methods	  { get { return this.BaseType != null ? this.BaseType.Methods    : base.Methods;    } }
		public override IPropertyInfo[]		Properties{ get { return this.BaseType != null ? this.BaseType.Properties : base.Properties; } }
		public override IEventInfo[]		Events	  { get { return this.BaseType != null ? this.BaseType.Events     : base.Events;     } }

		// Generics
		public override bool		HasGenericParameters{ get { return m_Type.HasGenericParameters; } }
	}

	//===========================================================================================================================================
	// TypeWithMods
	//===========================================================================================================================================

	internal abstract class TypeWithMods : TypeElement {
		// member variables
		//
		private CustomModifierInfo[] m_Modifiers;
		/// <summary>
		/// The element type that the modifiers and the type character apply to; it is the void type
		/// when void follows the modifiers in the signature.
		/// </summary>
		private TypeElement m_Type;

		//---------------------------------------------------------------------------------------
		// Ctor/Dtor
		//---------------------------------------------------------------------------------------
		public TypeWithMods(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}

		//---------------------------------------------------------------------------------------
		// IAssemblyItem
		//---------------------------------------------------------------------------------------
		protected override void Parse(SignatureParser parser) {
			// skip element type
			parser.ReadValue();

			// Custom modifiers lie between the tag and the element type, so they are read before
			// the element.
			m_Modifiers = parser.ReadCustomMods(this.Owner);

			// Peeks without consuming, so the chosen reader starts at the element's own tag: void
			// goes to ReadVoid and anything else goes to ReadType.
			uint next = parser.PeekValue();
			if (next == (uint)CorElementType.Void) {
				m_Type = parser.ReadVoid(this.Owner);
			}
			else {
				m_Type = parser.ReadType(this.Owner);
			}
		}

		/// <summary>
		/// With IncludeCustomModifiers set, each modifier's text is written followed by a space,
		/// and the base text comes after, so modifiers precede the type name. The base text uses
		/// Name, which already ends with TypeChar.
		/// </summary>
		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			if ((options & DisplayTextOptions.IncludeCustomModifiers) == DisplayTextOptions.IncludeCustomModifiers) {
				for (int i=0; i< m_Modifiers.Length; i++) {
					((IDisplayableItem)m_Modifiers[i]).BuildDisplayText(builder, options);
					builder.Append(' ');
				}
			}

			base.BuildDisplayText(builder, options);
		}

		//---------------------------------------------------------------------------------------
		// override in derived class
		//---------------------------------------------------------------------------------------
		protected abstract char   TypeChar { get; }

		//---------------------------------------------------------------------------------------
		// TypeWithMods
		//---------------------------------------------------------------------------------------
		public CustomModifierInfo[]	CustomModifiers		{ get { return m_Modifiers; } }
		public TypeElement			Type				{ get { return m_Type; } }		

		//---------------------------------------------------------------------------------------
		// ITypeInfo
		//---------------------------------------------------------------------------------------
		public override string		Name				   { get { return this.Type.Name + this.TypeChar; } }
		/// <summary>
		/// These flags and lists come from the wrapped type when there is one. Name, Namespace and
		/// FullName dereference m_Type directly and so need Parse to have set it.
		/// </summary>
		public override bool		IsArray				   { get { return Type != null ? this.Type.IsArray   : base.IsArray;   } }
		public override bool		IsGeneric			   { get { return Type != null ? this.Type.IsGeneric : base.IsGeneric; } }
		public override bool		IsNested			   { get { return Type != null ? this.Type.IsNested  : base.IsNested;  } }
		/// <summary>
		/// The wrapped element serves as both BaseType and ElementType.
		/// </summary>
		public override ITypeInfo	BaseType			   { get { return this.Type; } }
		public override ITypeInfo	ParentType		       { get { return Type != null ? this.Type.ParentType        : base.ParentType;        } }
		public override ITypeInfo[]	GenericArguments       { get { return Type != null ? this.Type.GenericArguments  : base.GenericArguments;  } }
	
		public override string		Namespace			   { get { return m_Type.Namespace; } }
		/// <summary>
		/// The wrapped full name plus the type character, so for ByRefType "System.Int32" becomes
		/// "System.Int32&amp;". The result is null when the wrapped type has generic parameters and
		/// this is not a generic definition.
		/// </summary>
		public override string		FullName			   { get { return this.IsGenericDefinition || !this.HasGenericParameters ? m_Type.FullName + this.TypeChar : null; } }
		public override string		FullyQualifiedName	   { get {
				if (this.IsGenericDefinition || !this.HasGenericParameters)
					return this.FullName + ", " + this.Assembly.FullName;
				return null;
		} }

		public override bool		HasElementType		   { get { return true; }}
		public override ITypeInfo	ElementType			   { get { return m_Type; } }

		public override bool		IsGenericParameter	   { get { return m_Type.IsGenericParameter; } }
		public override bool		HasGenericParameters   { get { return m_Type.HasGenericParameters; } }
	}

	//===========================================================================================================================================
	// ByRefType
	//===========================================================================================================================================

	internal class ByRefType : TypeWithMods {
		// TypeWithMods
		public ByRefType(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}

		/// <summary>
		/// The character '&amp;' is appended to the names of by-reference types; only this
		/// character and IsByRef set ByRefType apart from its base.
		/// </summary>
		protected override char   TypeChar	{ get { return '&'; } }
		public    override bool	  IsByRef	{ get { return true; } }
	}

	//===========================================================================================================================================
	// TypeInfoProxyElement
	//===========================================================================================================================================

	internal abstract class TypeInfoProxyElement : TypeElement, ITypeInfoProxyElement, IGenericResolver {
		// member variables - avoid getting recursive
		//
		private ITypeInfo m_RealType;

		//---------------------------------------------------------------------------------------
		// abstract
		//---------------------------------------------------------------------------------------
		protected abstract ITypeInfo    GetRealType();

		//---------------------------------------------------------------------------------------
		// Ctor/Dtor
		//---------------------------------------------------------------------------------------
		public TypeInfoProxyElement(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}
		protected TypeInfoProxyElement() {
		}

		//---------------------------------------------------------------------------------------
		// DisplayableItem
		//---------------------------------------------------------------------------------------
		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			((IDisplayableItem)this.RealType).BuildDisplayText(builder, options);
		}

		//-------------------------------------------------------------------------------------
		// ITypeInfoProxyElement
		//-------------------------------------------------------------------------------------
		ITypeInfo ITypeInfoProxyElement.RealType { get { return this.RealType; } }
		/// <summary>
		/// Looks up the real type on first use and caches it. A null lookup result is not cached,
		/// so each later access calls GetRealType again until the lookup succeeds. A real type
		/// equal to this proxy throws InvalidOperationException, because the delegating members
		/// below would otherwise call themselves without end.
		/// </summary>
		internal ITypeInfo RealType {
			get {
				if (m_RealType == null) {
					m_RealType = this.GetRealType();
				}
				if (m_RealType == this)
					throw new InvalidOperationException("RealType == this");
				return m_RealType;
			}
		}

		//---------------------------------------------------------------------------------------
		// IMetaDataInfo
		//---------------------------------------------------------------------------------------
		public override IAssemblyInfo Assembly {
			// Each delegating member reads RealType through the getter above, so on an unresolved
			// proxy every property access retries the lookup before falling back to its default.
			get { return this.RealType != null ? this.RealType.Assembly : null; }
		}
		public override IModuleInfo Module {
			get { return this.RealType != null ? this.RealType.Module : null; }
		}

		//---------------------------------------------------------------------------------------
		// ITypeInfo
		//---------------------------------------------------------------------------------------
		public override ITypeInfo[] GetInterfaces() {
			// Returns the real type's Interfaces property instead of calling its GetInterfaces,
			// and Interfaces below routes back here, so both report the same list.
			return this.RealType != null ? this.RealType.Interfaces : base.Interfaces;
		}
		public override bool	    IsSubclassOf(string typeName) {
			// Like the other members, a null RealType falls back to the base default here and in
			// IsDefined.
			return this.RealType != null ? this.RealType.IsSubclassOf(typeName) : base.IsSubclassOf(typeName);
		}
		public override bool		IsDefined(string attribute, bool inherited) {
			return this.RealType != null ? this.RealType.IsDefined(attribute, inherited) : base.IsDefined(attribute, inherited);
		}

		/// <summary>
		/// Generic parameter lookups pass through only when the real type is itself an
		/// IGenericResolver; otherwise the result is null.
		/// </summary>
		public ITypeInfo GetGenericParameter(int index) {
			IGenericResolver resolver = this.RealType as IGenericResolver;
			if (resolver == null)
				return null;
			return resolver.GetGenericParameter(index);	
		}

		/// <summary>
		/// An unresolved proxy reports empty strings instead of the null defaults of TypeElement,
		/// so its name text stays non-null even before a lookup succeeds.
		/// </summary>
		public override string		Name					   { get { return this.RealType != null ? this.RealType.Name					: string.Empty; } }
		public override string		Namespace				   { get { return this.RealType != null ? this.RealType.Namespace				: string.Empty; } }
		public override string		FullName				   { get { return this.RealType != null ? this.RealType.FullName				: string.Empty; } }
		public override string		FullyQualifiedName		   { get { return this.RealType != null ? this.RealType.FullyQualifiedName		: string.Empty; } }
		public override ITypeInfo	BaseType				   { get { return this.RealType != null ? this.RealType.BaseType				: null; } }
		public override ITypeInfo[]	Interfaces				   { get { return this.GetInterfaces(); } }
		public override bool		IsNested				   { get { return this.RealType != null ? this.RealType.IsNested				: false; } }
		public override ITypeInfo	ParentType				   { get { return this.RealType != null ? this.RealType.ParentType				: null; } }
		public override string		NestedName				   { get { return this.RealType != null ? this.RealType.NestedName				: string.Empty; } }
		/// <summary>
		/// An unresolved proxy reports NotReferenceable, unlike the Assembly default of
		/// TypeElement.
		/// </summary>
		public override Visibility	Visibility				   { get { return this.RealType != null ? this.RealType.Visibility				: Visibility.NotReferenceable; } }

		public override bool		HasElementType			   { get { return this.RealType != null ? this.RealType.HasElementType			: false; } }
		public override ITypeInfo	ElementType				   { get { return this.RealType != null ? this.RealType.ElementType				: null; } }

		public override bool		IsArray					   { get { return this.RealType != null ? this.RealType.IsArray					: false; } }
		public override bool		IsByRef					   { get { return this.RealType != null ? this.RealType.IsByRef					: false; } }
		public override bool		IsPointer				   { get { return this.RealType != null ? this.RealType.IsPointer				: false; } }
		public override bool		IsClass					   { get { return this.RealType != null ? this.RealType.IsClass					: false; } }
		public override bool		IsDelegate				   { get { return this.RealType != null ? this.RealType.IsDelegate				: false; } }
		public override bool		IsEnum					   { get { return this.RealType != null ? this.RealType.IsEnum					: false; } }
		public override bool		IsInterface				   { get { return this.RealType != null ? this.RealType.IsInterface				: false; } }
		public override bool		IsValueType 			   { get { return this.RealType != null ? this.RealType.IsValueType 			: false; } }
		public override bool		IsAbstract				   { get { return this.RealType != null ? this.RealType.IsAbstract				: false; } }
		public override bool		IsSealed				   { get { return this.RealType != null ? this.RealType.IsSealed				: false; } }
		public override bool		IsImport				   { get { return this.RealType != null ? this.RealType.IsImport				: false; } }

		public override IFieldInfo[]	Fields				   { get { return this.RealType != null ? this.RealType.Fields					: base.Fields; } }
		public override IMethodInfo[]	Methods				   { get { return this.RealType != null ? this.RealType.Methods				: base.Methods; } }
		public override IPropertyInfo[]	Properties			   { get { return this.RealType != null ? this.RealType.Properties				: base.Properties; } }
		public override IEventInfo[]	Events				   { get { return this.RealType != null ? this.RealType.Events					: base.Events; } }

		// Generics
		public override int			GenericParameterIndex	   { get { return this.RealType != null ? this.RealType.GenericParameterIndex	: base.GenericParameterIndex; } }
		public override bool		IsGeneric				   { get { return this.RealType != null ? this.RealType.IsGeneric				: base.IsGeneric; } }
		public override bool		IsGenericParameter		   { get { return this.RealType != null ? this.RealType.IsGenericParameter		: base.IsGenericParameter; } }
		public override bool		HasGenericParameters	   { get { return this.RealType != null ? this.RealType.HasGenericParameters	: base.HasGenericParameters; } }
		public override ITypeInfo[]	GenericArguments		   { get { return this.RealType != null ? this.RealType.GenericArguments		: base.GenericArguments; } }

		// Misc
		public override bool		IsUnresolved			   { get { return this.RealType != null ? this.RealType.IsUnresolved			: base.IsUnresolved; } }
		/// <summary>
		/// Resolution continues through the real type's own Resolve, so a chain of proxies ends
		/// with whatever the last one returns; the result is null when no real type is found.
		/// </summary>
		public override ITypeInfo	Resolve() {
			
			return (this.RealType != null)? this.RealType.Resolve() : null;
		}
	}

	//===========================================================================================================================================
	// ClassTypeElement
	//===========================================================================================================================================

	internal class ClassTypeElement : TypeInfoProxyElement {
		// member variables
		//
		private uint m_Token;

		//---------------------------------------------------------------------------------------
		// Ctor/Dtor
		//---------------------------------------------------------------------------------------
		public ClassTypeElement(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}

		//---------------------------------------------------------------------------------------
		// TypeInfoProxyElement
		//---------------------------------------------------------------------------------------
		protected override ITypeInfo    GetRealType() {
			// Looks up the stored token in the scope module; Parse must have read the token before
			// RealType is first accessed.
			return this.Scope.Module.GetType(m_Token);
		}

		//---------------------------------------------------------------------------------------
		// IAssemblyItem
		//---------------------------------------------------------------------------------------
		protected override void Parse(SignatureParser parser) {
			// SKIP ELEMENT_TYPE_VALUETYPE or ELEMENT_TYPE_CLASS
			parser.ReadValue(); 

			// The token follows the class or value-type tag. Only the token is kept here, and the
			// type lookup waits until RealType is first needed.
			m_Token = parser.ReadToken();
		}

		//---------------------------------------------------------------------------------------
		// ClassTypeElement
		//---------------------------------------------------------------------------------------
		public uint Token { get { return m_Token; } }
	}

	//===========================================================================================================================================
	// FunctionPtrTypeElement
	//===========================================================================================================================================

	internal class FunctionPtrTypeElement : TypeElement {
		// member variables
		//
		private SignatureElement m_MethodSig;

		//---------------------------------------------------------------------------------------
		// Ctor/Dtor
		//---------------------------------------------------------------------------------------
		public FunctionPtrTypeElement(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}

		//---------------------------------------------------------------------------------------
		// IAssemblyItem
		//---------------------------------------------------------------------------------------
		protected override void Parse(SignatureParser parser) {
			// SKIP ELEMENT_TYPE_FNPTR
			parser.ReadValue();

			// get method signature
			m_MethodSig = parser.ReadMethodSig(this);
		}

		//---------------------------------------------------------------------------------------
		// FunctionPtrTypeElement
		//---------------------------------------------------------------------------------------
		public SignatureElement MethodSig { get { return m_MethodSig; } }

	}
}
