/*
 * Models the parts of a metadata signature blob as objects that parse themselves when constructed
 * and render themselves as text. Each concrete element reads its fields in blob order from a
 * shared SignatureParser. It builds nested elements (parameters, return types, modifiers) through
 * the parser's Read methods with the same owner, so the parser moves past each part as it is
 * built. The owner ties an element to its scope and to its context type, walking up through
 * enclosing elements when the owner is itself an element. Display text is built recursively into
 * one pooled StringBuilder that GetDisplayText borrows and gives back in a finally block.
 */
using System;
using System.Collections.Generic;
using System.Text;
using DevExpress.ZenmeRix.MetaData.Internal;
using DevExpress.ZenmeRix.MetaData.Interop;
using DevExpress.ZenmeRix.MetaData.Signatures;

namespace DevExpress.ZenmeRix.MetaData.Internal.Signatures {
	/// <summary>
	/// A part of a signature blob. The constructor parses it at once from the parser's position,
	/// in the context of its owner (the member or type the signature belongs to).
	/// </summary>
	internal abstract class SignatureElement : IMetaDataSignature, IMetaDataScopeItem {
		/// <summary>
		/// Null only when the parameterless constructor was used; Scope and GetParentType then
		/// yield null.
		/// </summary>
		IMetaDataScopeItem m_Owner;
		/// <summary>
		/// The owner must be stored before Parse runs, since overrides read Owner while parsing.
		/// Parse is a virtual call from the base constructor, so it runs before any derived
		/// constructor body.
		/// </summary>
		protected SignatureElement(IMetaDataScopeItem owner, SignatureParser parser) {
			m_Owner = owner;
			Parse(parser);
		}
		/// <summary>
		/// Builds an element with no owner and without reading anything; all fields stay at their
		/// defaults.
		/// </summary>
		protected SignatureElement() {
		}
		protected abstract void Parse(SignatureParser parser);
		/// <summary>
		/// The default appends nothing, so an element that doesn't override it displays as an empty
		/// string.
		/// </summary>
		protected virtual void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
		}
		public IMetaDataScopeItem Owner { get { return m_Owner; } }
		/// <summary>
		/// The type in whose context the signature was read: the owner type itself, or the type
		/// that declares the owner member.
		/// </summary>
		protected ITypeInfo GetParentType() {
			// Checks run in the order type, member, method. An element owner is followed
			// recursively until a non-element owner is reached, and any other kind of owner gives
			// null.
			ITypeInfo type = m_Owner as ITypeInfo;
			if (type != null)
				return type;
			IMemberInfo member = m_Owner as IMemberInfo;
			if (member != null)
				return member.ParentType;
			IMethodInfo method = m_Owner as IMethodInfo;
			if (method != null)
				return method.ParentType;
			SignatureElement element = m_Owner as SignatureElement;
			return element == null ? null : element.GetParentType();
		}
		/// <summary>
		/// Null when there is no owner or when the owner's scope is not a MetaDataScope.
		/// </summary>
		public MetaDataScope Scope { get { return m_Owner == null ? null : m_Owner.Scope as MetaDataScope; } }
		IMetaDataScope IMetaDataScopeItem.Scope { get { return Scope; } }
		/// <summary>
		/// The base estimate is two pointer-sized words: 16 bytes in a 64-bit process, 8 in a
		/// 32-bit one. It is virtual, so subclasses can add their own data.
		/// </summary>
		internal virtual int GetTotalMemory() {
			return IntPtr.Size * 2;
		}
		void IDisplayableItem.BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			BuildDisplayText(builder, options);
		}
		public string GetDisplayText() {
			return GetDisplayText(DisplayTextOptions.None);
		}
		public string GetDisplayText(DisplayTextOptions options) {
			// The builder comes from a pool and is released in finally, so it goes back even if
			// rendering throws; ToString runs before the release.
			StringBuilder builder = MemoryHelper.RequestStringBuilder();
			try {
				BuildDisplayText(builder, options);
				return builder.ToString();
			} finally {
				MemoryHelper.ReleaseStringBuilder(builder);
			}
		}
		/// <summary>
		/// ToString uses full names, while GetDisplayText() with no argument uses no options.
		/// </summary>
		public override string ToString() {
			return GetDisplayText(DisplayTextOptions.FullNames);
		}
		/// <summary>
		/// Renders the items comma-separated inside parentheses: items int and string give "(int,
		/// string)", and no items give "()".
		/// </summary>
		protected static void BuildList(StringBuilder builder, DisplayTextOptions options, IEnumerable<IMetaDataSignature> items) {
			builder.Append('(');
			bool first = true;
			foreach (IMetaDataSignature item in items) {
				if (!first)
					builder.Append(", ");
				first = false;
				item.BuildDisplayText(builder, options);
			}
			builder.Append(')');
		}
	}

	/// <summary>
	/// modreq(T) or modopt(T) before a type.
	/// </summary>
	internal class CustomModifierInfo : SignatureElement {
		bool m_Required;
		uint m_Token;
		public CustomModifierInfo(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}
		protected override void Parse(SignatureParser parser) {
			// Any first value other than CMOD_REQ is taken as modopt.
			m_Required = parser.ReadValue() == CorElementType.ELEMENT_TYPE_CMOD_REQ;
			m_Token = parser.ReadToken();
		}
		/// <summary>
		/// The token is resolved through the scope's module on every read rather than being stored
		/// as a type.
		/// </summary>
		public ITypeInfo Type { get { return Scope.Module.GetType(m_Token); } }
		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			// If the token resolves to no type, only the wrapper is written, e.g. "modreq()".
			builder.Append(m_Required ? "modreq(" : "modopt(");
			ITypeInfo type = Type;
			if (type != null)
				type.BuildDisplayText(builder, options);
			builder.Append(')');
		}
	}

	/// <summary>
	/// Custom modifiers, then TYPEDBYREF, BYREF Type or Type (VOID too for a return type).
	/// </summary>
	internal abstract class TypedSignatureElement : SignatureElement {
		protected CustomModifierInfo[] m_Modifiers;
		protected TypeElement m_Type;
		protected TypedSignatureElement(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}
		protected override void Parse(SignatureParser parser) {
			// Modifiers come first in the blob, so they must be read before the type marker is
			// examined.
			m_Modifiers = parser.ReadCustomMods(Owner);
			// The marker is peeked so that the chosen reader starts at it. VOID is accepted here
			// for parameters and return types alike.
			uint next = parser.PeekValue();
			if (next == CorElementType.ELEMENT_TYPE_TYPEDBYREF)
				m_Type = parser.ReadTypedByRef(Owner);
			else if (next == CorElementType.ELEMENT_TYPE_BYREF)
				m_Type = parser.ReadByRefType(Owner);
			else if (next == CorElementType.ELEMENT_TYPE_VOID)
				m_Type = parser.ReadVoid(Owner);
			else
				m_Type = parser.ReadType(Owner);
		}
		public CustomModifierInfo[] CustomModifiers { get { return m_Modifiers; } }
		public ITypeInfo Type { get { return m_Type; } }
		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			// Modifiers are shown only when the IncludeCustomModifiers flag is set, each followed
			// by a space, e.g. "modopt(X) int".
			if ((options & DisplayTextOptions.IncludeCustomModifiers) == DisplayTextOptions.IncludeCustomModifiers)
				foreach (CustomModifierInfo modifier in m_Modifiers) {
					((IDisplayableItem)modifier).BuildDisplayText(builder, options);
					builder.Append(' ');
				}
			((IDisplayableItem)m_Type).BuildDisplayText(builder, options);
		}
	}
	/// <summary>
	/// Same layout and parsing as a return type; the two classes differ only in the interface they
	/// expose.
	/// </summary>
	internal class ParamElement : TypedSignatureElement, IParameterSignature {
		public ParamElement(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}
	}
	internal class RetTypeElement : TypedSignatureElement, IReturnTypeSignature {
		public RetTypeElement(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}
	}

	/// <summary>
	/// MethodDefSig / MethodRefSig / StandAloneMethodSig (ECMA-335 II.23.2.1-3): calling
	/// convention, generic parameter count, parameter count, return type and parameters; the
	/// parameters after a SENTINEL are the vararg ones.
	/// </summary>
	internal class MethodSig : SignatureElement, IMethodSignature {
		uint m_CallingConvention;
		int m_GenericParameterCount;
		RetTypeElement m_ReturnType;
		ParamElement[] m_Parameters;
		ParamElement[] m_VarArgParameters;
		protected MethodSig(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}
		public static MethodSig New(IMetaDataScopeItem owner, SignatureParser parser) {
			return new MethodSig(owner, parser);
		}
		protected override void Parse(SignatureParser parser) {
			// Fields are read in blob order. The generic count is present only when the GENERIC
			// bit is set; otherwise it stays 0.
			m_CallingConvention = parser.ReadValue();
			if ((m_CallingConvention & CorCallingConvention.IMAGE_CEE_CS_CALLCONV_GENERIC) != 0)
				m_GenericParameterCount = (int)parser.ReadValue();
			// This count covers fixed and vararg parameters together; the sentinel itself is not
			// counted.
			uint count = parser.ReadValue();
			m_ReturnType = parser.ReadRetType(Owner);
			List<ParamElement> parameters = new List<ParamElement>();
			List<ParamElement> varArgs = new List<ParamElement>();
			List<ParamElement> target = parameters;
			for (uint i = 0; i < count; i++) {
				// A sentinel is consumed before the parameter it precedes, and every later
				// parameter goes to the vararg list. Example: count 3 with a sentinel before the
				// third gives two fixed parameters and one vararg.
				if (parser.PeekValue() == CorElementType.ELEMENT_TYPE_SENTINEL) {
					parser.ReadValue();
					target = varArgs;
				}
				target.Add(parser.ReadParam(Owner));
			}
			m_Parameters = parameters.ToArray();
			m_VarArgParameters = varArgs.ToArray();
		}
		public uint CallingConvention { get { return m_CallingConvention; } }
		/// <summary>
		/// Both flags are bit tests on the stored calling convention value.
		/// </summary>
		public bool HasThis { get { return (m_CallingConvention & CorCallingConvention.IMAGE_CEE_CS_CALLCONV_HASTHIS) != 0; } }
		public bool ExplicitThis { get { return (m_CallingConvention & CorCallingConvention.IMAGE_CEE_CS_CALLCONV_EXPLICITTHIS) != 0; } }
		public int GenericParameterCount { get { return m_GenericParameterCount; } }
		public RetTypeElement ReturnType { get { return m_ReturnType; } }
		IReturnTypeSignature IMethodSignature.ReturnType { get { return m_ReturnType; } }
		public IParameterSignature[] Parameters { get { return m_Parameters; } }
		/// <summary>
		/// Renders as "(int, string) : void"; only the fixed parameters are listed.
		/// </summary>
		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			BuildList(builder, options, m_Parameters);
			builder.Append(" : ");
			((IDisplayableItem)m_ReturnType).BuildDisplayText(builder, options);
		}
	}

	/// <summary>
	/// FieldSig: FIELD, custom modifiers, type.
	/// </summary>
	internal class FieldSig : SignatureElement, IFieldSignature {
		CustomModifierInfo[] m_Modifiers;
		TypeElement m_Type;
		public FieldSig(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}
		protected override void Parse(SignatureParser parser) {
			// The leading FIELD marker is read and discarded without being checked.
			parser.ReadValue();
			m_Modifiers = parser.ReadCustomMods(Owner);
			m_Type = parser.ReadType(Owner);
		}
		public CustomModifierInfo[] CustomModifiers { get { return m_Modifiers; } }
		public ITypeInfo Type { get { return m_Type; } }
		/// <summary>
		/// Only the type is shown; custom modifiers are not rendered here.
		/// </summary>
		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			((IDisplayableItem)m_Type).BuildDisplayText(builder, options);
		}
	}

	/// <summary>
	/// PropertySig: PROPERTY (with HASTHIS), parameter count, custom modifiers, type, parameters.
	/// </summary>
	internal class PropertySig : SignatureElement {
		uint m_CallingConvention;
		CustomModifierInfo[] m_Modifiers;
		TypeElement m_Type;
		ParamElement[] m_Parameters;
		public PropertySig(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}
		protected override void Parse(SignatureParser parser) {
			m_CallingConvention = parser.ReadValue();
			// The parameter count comes before the modifiers and type in the blob, so it is read
			// first and used afterwards to size the array.
			uint count = parser.ReadValue();
			m_Modifiers = parser.ReadCustomMods(Owner);
			if (parser.PeekValue() == CorElementType.ELEMENT_TYPE_BYREF)
				m_Type = parser.ReadByRefType(Owner);
			else
				m_Type = parser.ReadType(Owner);
			m_Parameters = new ParamElement[count];
			for (uint i = 0; i < count; i++)
				m_Parameters[i] = parser.ReadParam(Owner);
		}
		public bool HasThis { get { return (m_CallingConvention & CorCallingConvention.IMAGE_CEE_CS_CALLCONV_HASTHIS) != 0; } }
		public ITypeInfo Type { get { return m_Type; } }
		public IParameterSignature[] Parameters { get { return m_Parameters; } }
		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			// An indexed property renders as "(int) : string"; a property without parameters
			// renders as just its type.
			if (m_Parameters.Length > 0) {
				BuildList(builder, options, m_Parameters);
				builder.Append(" : ");
			}
			((IDisplayableItem)m_Type).BuildDisplayText(builder, options);
		}
	}

	/// <summary>
	/// LocalVarSig: LOCAL_SIG, count, then each local (a TYPEDBYREF or a LocalVarElement).
	/// </summary>
	internal class LocalVarSig : SignatureElement {
		IMetaDataSignature[] m_Vars;
		public LocalVarSig(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}
		protected override void Parse(SignatureParser parser) {
			// Any other leading value is rejected with InvalidOperationException before anything
			// else is read.
			if (parser.ReadValue() != CorCallingConvention.IMAGE_CEE_CS_CALLCONV_LOCAL_SIG)
				throw new InvalidOperationException("Signature is not a local variable signature.");
			uint count = parser.ReadValue();
			// A count of zero gives an empty array, which displays as "()".
			m_Vars = new IMetaDataSignature[count];
			for (uint i = 0; i < count; i++) {
				if (parser.PeekValue() == CorElementType.ELEMENT_TYPE_TYPEDBYREF)
					m_Vars[i] = parser.ReadTypedByRef(Owner);
				else
					m_Vars[i] = parser.ReadLocalVar(Owner);
			}
		}
		public IMetaDataSignature[] Vars { get { return m_Vars; } }
		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			BuildList(builder, options, m_Vars);
		}
	}

	/// <summary>
	/// MethodSpec: GENERICINST, count, the type arguments of the generic method instance.
	/// </summary>
	internal class MethodSpecSig : SignatureElement, IGenericResolver {
		TypeElement[] m_GenericArguments;
		public MethodSpecSig(IMetaDataScopeItem owner, SignatureParser parser) : base(owner, parser) {
		}
		protected override void Parse(SignatureParser parser) {
			// The GENERICINST marker is read and discarded without being checked.
			parser.ReadValue();
			uint count = parser.ReadValue();
			m_GenericArguments = new TypeElement[count];
			for (uint i = 0; i < count; i++)
				m_GenericArguments[i] = parser.ReadType(Owner);
		}
		public ITypeInfo[] GenericArguments { get { return m_GenericArguments; } }
		public ITypeInfo GetGenericParameter(int index) {
			// An out-of-range index returns null instead of throwing: with two arguments, index 2
			// or -1 gives null.
			if (index < 0 || index >= m_GenericArguments.Length)
				return null;
			return m_GenericArguments[index];
		}
		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			// Arguments are joined by a comma with no space, e.g. "<int,string>", unlike the
			// parenthesized lists.
			builder.Append('<');
			for (int i = 0; i < m_GenericArguments.Length; i++) {
				if (i > 0)
					builder.Append(',');
				((IDisplayableItem)m_GenericArguments[i]).BuildDisplayText(builder, options);
			}
			builder.Append('>');
		}
	}
}
