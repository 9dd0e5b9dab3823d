/*
 * Represents a generic instantiation read from a metadata signature: the generic type definition
 * plus its argument types. Most type information is forwarded to the definition through RealType.
 * Names, display text, base type and interfaces are rebuilt here so they reflect this
 * instantiation's arguments. Base types and interfaces of the definition that are themselves
 * generic instances are re-activated by mapping their generic parameters back to the arguments
 * held here. Instances come from Parse, which reads the definition and argument list in signature
 * order, or from the two-argument constructor, which builds those re-activated types.
 */
using System;
using System.Collections.Generic;
using System.Text;
using DevExpress.ZenmeRix.MetaData;

namespace DevExpress.ZenmeRix.MetaData.Internal.Signatures {
	using Info = DevExpress.ZenmeRix.MetaData.Internal.Info;

	internal class GenericInstanceTypeElement : TypeInfoProxyElement {
		/// <summary>
		/// Generic type definition; it is also what RealType and GenericDefinition return.
		/// </summary>
		private TypeElement m_GenericType;
		/// <summary>
		/// Type arguments in declaration order; they may include generic parameter elements when
		/// the instantiation is open.
		/// </summary>
		private TypeElement[] m_GenericArguments;

		public GenericInstanceTypeElement(IMetaDataScopeItem owner, SignatureParser parser)
			: base(owner, parser) {
		}

		/// <summary>
		/// Builds an instance directly, without parsing. GetActivatedBaseType uses it to produce a
		/// base type or interface with substituted arguments.
		/// </summary>
		public GenericInstanceTypeElement(TypeElement genericType, TypeElement[] genericArguments)
			: base() {
			m_GenericType = genericType;
			m_GenericArguments = genericArguments;
		}

		/// <summary>
		/// Builds a reflection-style name: the definition's full name, then the arguments in
		/// brackets unless this is the generic definition itself. For example, arguments Int32 and
		/// T give N.Pair`2[[System.Int32],T]; generic parameters are written by bare name. With
		/// fullyQualified set, each argument uses its qualified name, and the assembly's full name
		/// is appended after a comma.
		/// </summary>
		private string GetName(Boolean fullyQualified) {
			StringBuilder builder = MemoryHelper.RequestStringBuilder();
			try {
				builder.Append(this.RealType.FullName);
				if (!IsGenericDefinition) {
					builder.Append('[');
					for (Int32 i = 0; i < m_GenericArguments.Length; i++) {
						if (i > 0)
							builder.Append(',');

						TypeElement arg = m_GenericArguments[i];
						if (arg.IsGenericParameter)
							builder.Append(arg.Name);
						else
							builder.AppendFormat("[{0}]", fullyQualified ? arg.FullyQualifiedName : arg.FullName);
					}
					builder.Append(']');
				}
				if (fullyQualified) {
					IAssemblyInfo assembly = this.RealType.Assembly;
					if (assembly != null) {
						builder.Append(", ");
						builder.Append(this.RealType.Assembly.FullName);
					}
				}
				return builder.ToString();
			}
			finally {
				// The builder goes back to the shared pool even when building throws.
				MemoryHelper.ReleaseStringBuilder(builder);
			}
		}

		/// <summary>
		/// Finds a generic parameter's position among the type's generic arguments by comparing
		/// names. Null entries are skipped. Returns -1 when either input is null, the type has no
		/// arguments, or no name matches.
		/// </summary>
		private Int32 GetGenericParameterIndex(ITypeInfo type, ITypeInfo genericParameter) {
			if (type == null || genericParameter == null)
				return -1;

			ITypeInfo[] genericArguments = type.GenericArguments;
			if (genericArguments == null || genericArguments.Length == 0)
				return -1;

			for (Int32 i = 0; i < genericArguments.Length; i++) {
				ITypeInfo arg = genericArguments[i];
				if (arg == null)
					continue;
				if (arg.Name == genericParameter.Name)
					return i;
			}
			return -1;
		}

		/// <summary>
		/// Substitutes the arguments of a base-type or interface instantiation. Each argument that
		/// is a generic parameter is resolved through the resolver, located by name in this
		/// instance's definition, and replaced with this instance's argument at that position.
		/// Example: if this is C&lt;Int32&gt; and the definition's base is B&lt;T&gt;, T is found
		/// at index 0 and the result is B&lt;Int32&gt;. Returns null if any argument is null or a
		/// parameter cannot be located, so the caller falls back to the unsubstituted type.
		/// </summary>
		private ITypeInfo GetActivatedBaseType(GenericInstanceTypeElement genericInstance, IGenericResolver genericResolver) {
			if (genericInstance == null || genericResolver == null)
				return null;

			TypeElement[] genericArguments = genericInstance.m_GenericArguments;
			if (genericArguments == null)
				return null;

			Int32 count = genericArguments.Length;
			// Writes into a new array, so the base type's parsed argument array is left unchanged.
			TypeElement[] args = new TypeElement[count];
			for (Int32 i = 0; i < count; i++) {
				TypeElement arg = genericArguments[i];
				if (arg == null)
					return null;

				if (arg.IsGenericParameter) {
					ITypeInfo genericParameter = genericResolver.GetGenericParameter(arg.GenericParameterIndex);
					Int32 index = GetGenericParameterIndex(m_GenericType, genericParameter);
					if (index < 0)
						return null;
					args[i] = m_GenericArguments[index];
				}
				else
					args[i] = arg;
			}
			return new GenericInstanceTypeElement(genericInstance.m_GenericType, args);
		}

		/// <summary>
		/// Takes the definition's base type and activates it with this instance's arguments;
		/// returns null when the definition is not available.
		/// </summary>
		private ITypeInfo GetBaseType() {
			if (RealType == null)
				return null;
			return GetActivatedBaseType(RealType.BaseType);
		}

		/// <summary>
		/// Only type specs whose signature is a generic instance are rewritten; anything else, or a
		/// failed substitution, is returned unchanged. The type spec itself serves as the generic
		/// resolver for its own parameter references.
		/// </summary>
		private ITypeInfo GetActivatedBaseType(ITypeInfo baseType) {
			if (baseType == null)
				return null;

			Info.TypeSpecInfo TSInfo = baseType as Info.TypeSpecInfo;
			if (TSInfo == null)
				return baseType;

			GenericInstanceTypeElement inst = TSInfo.Signature as GenericInstanceTypeElement;
			if (inst == null)
				return baseType;
			ITypeInfo result = GetActivatedBaseType(inst, TSInfo);
			if (result == null)
				return baseType;
			return result;
		}

		/// <summary>
		/// Writes an optional bracketed assembly prefix when QualifyNames is set, then the name
		/// with everything from the backtick removed, then the arguments in angle brackets. For
		/// example, Dictionary`2 with Int32 and String gives Dictionary&lt;Int32,String&gt;. A
		/// backtick at position 0 is not stripped.
		/// </summary>
		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			if (this.IsGeneric) {
				if ((options & DisplayTextOptions.QualifyNames) == DisplayTextOptions.QualifyNames) {
					builder.Append('[');
					((IDisplayableItem)this.Assembly).BuildDisplayText(builder, options);
					builder.Append(']');
				}
				String text;
				if ((options & DisplayTextOptions.FullNames) == DisplayTextOptions.FullNames)
					text = this.FullName;
				else
					text = this.Name;
				Int32 backTickPos = text.IndexOf('`');
				if (backTickPos > 0) {
					text = text.Substring(0, backTickPos);
				}
				builder.Append(text);
				builder.Append('<');
				if (m_GenericArguments.Length > 0) {
					((IDisplayableItem)m_GenericArguments[0]).BuildDisplayText(builder, options);
				}
				if (m_GenericArguments.Length > 1) {
					for (int i = 1; i < m_GenericArguments.Length; i++) {
						builder.Append(',');
						((IDisplayableItem)m_GenericArguments[i]).BuildDisplayText(builder, options);
					}
				}
				builder.Append('>');
			}
			else
				base.BuildDisplayText(builder, options);
		}

		protected override ITypeInfo GetRealType() {
			return m_GenericType;
		}

		/// <summary>
		/// Reads the signature in this order: the marker, the definition type, the argument count,
		/// then exactly that many argument types.
		/// </summary>
		protected override void Parse(SignatureParser parser) {
			parser.ReadValue(); // discard GENERICINST
			m_GenericType = parser.ReadType(Owner);
			UInt32 genArgCount = parser.ReadValue();
			List<TypeElement> genericArguments = new List<TypeElement>();
			for (UInt32 i = 0; i < genArgCount; i++)
				genericArguments.Add(parser.ReadType(Owner));
			m_GenericArguments = genericArguments.ToArray();
		}

		internal TypeElement GenericType {
			get { return m_GenericType; }
		}
		public override ITypeInfo[] GetInterfaces() {
			if (RealType == null)
				return null;
			ITypeInfo[] baseInterfaces = RealType.Interfaces;
			if (baseInterfaces == null || baseInterfaces.Length == 0)
				return baseInterfaces;
			Int32 count = baseInterfaces.Length;
			ITypeInfo[] result = new ITypeInfo[count];
			for (Int32 i = 0; i < baseInterfaces.Length; i++)
				result[i] = GetActivatedBaseType(baseInterfaces[i]);
			return result;
		}
		public override string FullName {
			get { return RealType.FullName; }
		}
		public override string FullyQualifiedName {
			get { return RealType.FullyQualifiedName; }
		}
		public override ITypeInfo BaseType {
			get { return GetBaseType(); }
		}
		public override ITypeInfo GenericDefinition {
			get { return m_GenericType; }
		}
		public override Boolean IsGeneric {
			get { return true; }
		}
		/// <summary>
		/// True only when the arguments are exactly the outer type's own parameters in order. The
		/// counts must match, and argument i must be a type-level parameter element with index i.
		/// The loop first climbs from the parent type through type-spec owners until it reaches one
		/// with no owner or one that is not a type spec.
		/// </summary>
		public override Boolean IsGenericDefinition {
			get {
				ITypeInfo parentType = GetParentType();
				Info.TypeSpecInfo parentTSInfo = parentType as Info.TypeSpecInfo;
				while (parentTSInfo != null && parentTSInfo.Owner != null) {
					parentType = parentTSInfo.Owner;
					parentTSInfo = parentType as Info.TypeSpecInfo;
				}

				if (parentType == null)
					return false;
				if (parentType.GenericArguments.Length != m_GenericArguments.Length)
					return false;
				for (Int32 i = 0; i < m_GenericArguments.Length; i++) {
					if (!(m_GenericArguments[i] is GenericVarTypeElement) || ((GenericVarTypeElement)m_GenericArguments[i]).Index != i)
						return false;
				}
				return true;
			}
		}
		/// <summary>
		/// True if any argument reports generic parameters; an empty argument list gives false.
		/// </summary>
		public override Boolean HasGenericParameters {
			get {
				foreach (ITypeInfo argument in m_GenericArguments)
					if (argument.HasGenericParameters)
						return true;
				return false;
			}
		}
		public override ITypeInfo[] GenericArguments {
			get { return m_GenericArguments; }
		}
	}
}
