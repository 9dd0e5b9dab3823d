/*
 * Represents a method definition row through lazily loaded views. The signature is parsed from the
 * row's blob, and parameters are built from it and then matched to Param rows by sequence.
 * Properties and events come from the row's semantics tokens. Local variables, IL instructions and
 * exception handlers load together in one pass, gated by the scope's LoadMethodBodies setting.
 * Flag queries decode the row's attribute and implementation flags, and the MethodImpl helpers
 * rebuild attribute arguments from mscorlib types. New picks MethodInfo1 for framework major
 * version 1 and MethodInfo2, which adds generic parameters, otherwise.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Text;
using DevExpress.ZenmeRix.MetaData.Internal.Rows;
using DevExpress.ZenmeRix.MetaData.Internal.Signatures;
using DevExpress.ZenmeRix.MetaData.Internal;
using DevExpress.ZenmeRix.MetaData.Interop;
using DevExpress.ZenmeRix.MetaData.Signatures;

namespace DevExpress.ZenmeRix.MetaData.Internal.Info {
	internal abstract class MethodInfo : MemberInfo, IMethodInfo {
		/// <summary>
		/// Full names passed with STR_Mscorlib to SearchForType when rebuilding MethodImplAttribute
		/// arguments.
		/// </summary>
		const string STR_MethodImplOptions = "System.Runtime.CompilerServices.MethodImplOptions";
		const string STR_MethodCodeType = "System.Runtime.CompilerServices.MethodCodeType";
		const string STR_MethodImplAttribute = "System.Runtime.CompilerServices.MethodImplAttribute";
		const string STR_Mscorlib = "mscorlib";

		private MetaDataMethodDefRow m_Row;
		private MethodSig m_Signature;
		/// <summary>
		/// Built on first use of Parameters, with one entry per signature parameter in signature
		/// order.
		/// </summary>
		private ParameterInfo[] m_Parameters;

		/// <summary>
		/// Set only after both arrays are filled, so an exception in LoadPropertyOrEvent leaves it
		/// false and the next access tries again.
		/// </summary>
		private bool m_PropertyOrEventLoaded;
		private PropertyInfo[] m_Properties;
		private EventInfo[] m_Events;
		/// <summary>
		/// These stay null until LoadMethodBody runs, and all three body accessors test
		/// _Instructions to decide whether it has run.
		/// </summary>
		private List<IMetaDataSignature> _LocalVariables = null;
		private List<Instruction> _Instructions = null;
		private List<ExceptionHandlerData> _Handlers = null;
		public MethodInfo(MetaDataScope scope, uint token, TypeInfo type)
			: base(scope, token, type) {
			m_Row = (MetaDataMethodDefRow)Scope.FindRowByToken(Token);
			m_Row.ParentInfo = this;
		}

		/// <summary>
		/// Takes an already resolved row; Clone uses this to build another instance over the same
		/// row for a different declaring type.
		/// </summary>
		public MethodInfo(MetaDataScope scope, MetaDataTableRow row, TypeInfo type)
			: base(scope, row, type) {
			m_Row = (MetaDataMethodDefRow)row;
			m_Row.ParentInfo = this;
		}

		protected override IList<uint> GetCustomAttributes() {
			return m_Row.CustomAttributes;
		}

		/// <summary>
		/// Creates the ParameterInfo objects from the signature first, then attaches Param tokens
		/// by Sequence, where Sequence 1 maps to index 0 and Sequence 0 (the return value) is
		/// skipped. With two parameters and Param rows of sequence 0, 1 and 2, indexes 0 and 1
		/// receive tokens.
		/// </summary>
		private void LoadParameters() {
			IParameterSignature[] parm_sigs = Signature.Parameters;
			int count = parm_sigs.Length;
			m_Parameters = new ParameterInfo[count];
			MetaDataParamRow param;

			for(int scan = 0; scan < count; scan++) m_Parameters[scan] = new ParameterInfo(Scope, this, parm_sigs[scan]);

			uint[] tokens = m_Row.Parameters;
			for(int scan = 0, iCount = tokens.Length; scan < iCount; scan++) {
				param = (MetaDataParamRow)Scope.FindRowByToken(tokens[scan]);
				// Tokens the scope cannot resolve are skipped, leaving that parameter without a
				// Param token.
				if(param == null) continue;
				if(param.Sequence > 0) m_Parameters[param.Sequence - 1].SetParamToken(tokens[scan]);
			}
		}

		/// <summary>
		/// Splits the row's EventsOrProperties tokens by table kind and resolves each one through
		/// the declaring type; tokens of other kinds are ignored. The pooled lists go back in
		/// finally after the typed arrays have been copied out.
		/// </summary>
		private void LoadPropertyOrEvent() {
			ArrayList properties = MemoryHelper.RequestArrayList();
			ArrayList events = MemoryHelper.RequestArrayList();
			try {
				if(Row.EventsOrProperties != null) {
					uint tokenType;
					foreach(uint token in Row.EventsOrProperties) {
						tokenType = MetaDataToken.TypeFromToken(token);
						if(tokenType == MetaDataToken.mdtProperty) properties.Add(ParentType.GetProperty(token));
						else if(tokenType == MetaDataToken.mdtEvent) events.Add(ParentType.GetEvent(token));
					}
				}
				// ToArray with an element type gives empty arrays rather than null when no tokens
				// match, which the Is... semantics loops rely on.
				m_Properties = (PropertyInfo[])properties.ToArray(typeof(PropertyInfo));
				m_Events = (EventInfo[])events.ToArray(typeof(EventInfo));
				m_PropertyOrEventLoaded = true;
			} finally {
				MemoryHelper.ReleaseArrayList(events);
				MemoryHelper.ReleaseArrayList(properties);
			}
		}
		
		void LoadMethodBody() {
			// When bodies are not loaded, nothing is assigned, so _Instructions stays null;
			// LocalVariables, Instructions and Handlers then return null and repeat this check on
			// every access.
			if(!Scope.LoadMethodBodies)return;
			LoadLocalVariables();
			LoadInstructions();
			LoadExceptionHandlers();
		}

		/// <summary>
		/// Fills ClassName for each clause whose class token resolves to a TypeRef or TypeDef row.
		/// Finally clauses keep token 0, and a value Convert.ToUInt32 cannot convert is also
		/// treated as 0, so both are skipped.
		/// </summary>
		void LoadExceptionHandlers() {
			// This is the row's own list rather than a copy, so the names written below also land
			// on the row.
			_Handlers = this.m_Row.ExceptionHandlers;
			if (_Handlers == null)
				return;
			for (int i = 0; i < _Handlers.Count; i++) {
				ExceptionHandlerData handlerData = _Handlers[i];
				uint token = 0;
				try {
					if (handlerData.Type != ExceptionHandlerType.FinallyClause)
						token = Convert.ToUInt32(handlerData.ExceptionClassTokenOrFilterOffset);
				}
				catch {
					token = 0;
				}
				if (token == 0) continue;
				MetaDataTableRow row = this.Scope.FindRowByToken(token);
				MetaDataTypeRefRow typeRow = row as MetaDataTypeRefRow;
				if (typeRow != null) {
					handlerData.ClassName = typeRow.Name;
				}
				else {
					MetaDataTypeDefRow defRow = row as MetaDataTypeDefRow;
					if (defRow != null) {
						handlerData.ClassName = defRow.Name;
					}
				}
				// handlerData is a copy read from the list; writing it back is what makes the
				// ClassName change stick if ExceptionHandlerData is a value type.
				_Handlers[i] = handlerData;
			}
		}
		void LoadInstructions() {
			// An empty list is assigned before the guard so that a method without a body still
			// counts as loaded.
			this._Instructions = new List<Instruction>();
			if (m_Row == null || m_Row.MethodBody == null || m_Row.MethodBody.Length == 0)
				return;
			InstructionParser inParser = new InstructionParser(Scope, m_Row.MethodBody, this);
			// Arguments are parsed unless the scope sets SkipInstructionArgumentsParsing.
			inParser.ParseArgument = !Scope.SkipInstructionArgumentsParsing;
			this._Instructions = inParser.Parse();
		}
		/// <summary>
		/// Leaves an empty list when there is no local signature token, the token is not a
		/// signature row, or the signature has no variables. An InvalidOperationException from
		/// ReadLocalVarSig is swallowed, which also leaves the list empty.
		/// </summary>
		void LoadLocalVariables() {
			if(this.m_Row == null)
				return;
			this._LocalVariables = new List<IMetaDataSignature>();
			if(this.m_Row.LocalVariablesToken == 0)
				return;
			MetaDataSignatureRow sigRow = this.Scope.FindRowByToken(this.m_Row.LocalVariablesToken) as MetaDataSignatureRow;
			if(sigRow == null)
				return;
			SignatureParser sigParser = SignatureParser.New(sigRow.Blob);
			try {
				LocalVarSig sig = sigParser.ReadLocalVarSig(this);
				if (sig == null || sig.Vars == null || sig.Vars.Length == 0)
					return;
				for (int i = 0; i < sig.Vars.Length; i++)
					this._LocalVariables.Add(sig.Vars[i]);
			}
			catch(System.InvalidOperationException) {
			}
		}

		private void LoadSignature() {
			if(m_Signature != null) return;

			SignatureParser parser = SignatureParser.New(m_Row.Blob);
			m_Signature = parser.ReadMethodSig(this);
			SignatureParser.Release(parser);
		}

		protected MetaDataMethodDefRow Row {
			get { return m_Row; }
		}

		internal ParameterInfo[] Parameters {
			get {
				if(m_Parameters == null) LoadParameters();
				return m_Parameters;
			}
		}

		internal MethodSig Signature {
			get {
				if(m_Signature == null) LoadSignature();
				return m_Signature;
			}
		}
		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			builder.Append(m_Row.Name);
			((IDisplayableItem)Signature).BuildDisplayText(builder, options);
		}

		/// <summary>
		/// Looks up the return value's Param row through the ReturnType token and is true when any
		/// of its custom attributes is named by STR_SystemRuntimeCompilerServicesDynamicAttribute.
		/// A zero token, a non-Param row or no attributes give false.
		/// </summary>
		public override bool IsDynamic {
			get {
				if(m_Row == null || m_Row.ReturnType == 0)
					return false;
				MetaDataParamRow returnParam = Scope.FindRowByToken(m_Row.ReturnType) as MetaDataParamRow;
				if(returnParam == null || returnParam.CustomAttributes == null || returnParam.CustomAttributes.Count == 0)
					return false;
				foreach(uint cattrToken in returnParam.CustomAttributes) {
					CustomAttributeInfo attr = Module.GetCustomAttribute(cattrToken);
					if(attr != null && attr.Name == STR_SystemRuntimeCompilerServicesDynamicAttribute) {
						return true;
					}
				}
				return false;
			}
		}

		public override string Name {
			get { return m_Row.Name; }
		}

		public byte[] MethodBody {
			get { return m_Row.MethodBody; }
		}

		public Visibility Visibility {
			get { return CorMethodAttr.GetVisibility(m_Row.Flags); }
		}

		public ITypeInfo ReturnType {
			get { return Signature.ReturnType.Type; }
		}

		IParameterInfo[] IMethodInfo.Parameters {
			get { return Parameters; }
		}

		public bool IsPInvokeImpl {
			get { return CorMethodAttr.IsMdPinvokeImpl(m_Row.Flags); }
		}

		/// <summary>
		/// True for any nonzero ImplFlags value, not for one specific flag.
		/// </summary>
		public bool IsExternMethodImpl {
			get { return m_Row.ImplFlags != 0; }
		}

		/// <summary>
		/// Reading Instructions may load the body. When bodies are not loaded, Instructions is
		/// null, so the flags alone decide.
		/// </summary>
		public bool IsExtern {
			get {
				bool result = IsPInvokeImpl || IsExternMethodImpl;
				return result && (Instructions == null || Instructions.Count == 0);
			}
		}

		public bool IsStatic {
			get { return CorMethodAttr.IsMdStatic(m_Row.Flags); }
		}

		public bool IsFinal {
			get { return CorMethodAttr.IsMdFinal(m_Row.Flags); }
		}

		public bool IsVirtual {
			get { return CorMethodAttr.IsMdVirtual(m_Row.Flags); }
		}

		public bool IsNewSlot {
			get { return CorMethodAttr.IsMdNewSlot(m_Row.Flags); }
		}

		public bool IsHideBySig {
			get { return CorMethodAttr.IsMdHideBySig(m_Row.Flags); }
		}

		public bool IsAbstract {
			get { return CorMethodAttr.IsMdAbstract(m_Row.Flags); }
		}

		/// <summary>
		/// Type initializers count as constructors too; IsTypeInitializer separates them.
		/// </summary>
		public bool IsConstructor {
			get { return CorMethodAttr.IsMdInstanceInitializer(m_Row.Flags, m_Row.Name)
					|| CorMethodAttr.IsMdClassConstructor(m_Row.Flags, m_Row.Name); }
		}

		public bool IsTypeInitializer {
			get { return CorMethodAttr.IsMdClassConstructor(m_Row.Flags, m_Row.Name); }
		}

		public bool IsExtensionMethod {
			get {
				return IsDefined("System.Runtime.CompilerServices.ExtensionAttribute",false);
			}
		}
		/// <summary>
		/// The extended type is the first parameter's type; an extension-marked method with no
		/// parameters yields null.
		/// </summary>
		public ITypeInfo ExtensionType {
			get {
				if(!IsExtensionMethod || Parameters.Length == 0)
					return null;
				return Parameters[0].Type;
			}
		}

		object IMethodInfo.Token {
			// Boxes the row's token when a row exists, otherwise an int 0, not a uint.
			get { return m_Row != null ? (object)m_Row.Token : 0; }
		}

		/// <summary>
		/// Tests _Instructions rather than _LocalVariables, so one LoadMethodBody fills all three
		/// body lists.
		/// </summary>
		public List<IMetaDataSignature> LocalVariables {
			get {
				if(this._Instructions == null) {
					LoadMethodBody();
				}
				return _LocalVariables;
			}
		}

		public List<Instruction> Instructions {
			get {
				if(this._Instructions == null) {
					LoadMethodBody();
				}
				return this._Instructions;
			}
		}

		public List<ExceptionHandlerData> Handlers {
			get {
				if(this._Instructions == null) {
					LoadMethodBody();
				}
				return this._Handlers;
			}
		}
		public IPropertyInfo[] Properties {
			get {
				if(!m_PropertyOrEventLoaded) LoadPropertyOrEvent();
				return m_Properties;
			}
		}

		/// <summary>
		/// Checks the getter semantics bit that the row records for each associated property's
		/// token; with no properties the loop is empty and the result is false.
		/// </summary>
		public bool IsPropertyGetter {
			get {
				if(!m_PropertyOrEventLoaded) LoadPropertyOrEvent();
				foreach(PropertyInfo property in m_Properties)
					if (CorMethodSemanticsAttr.IsMsGetter(Row.GetSemanticsFlags(property.Token)))
						return true;
				return false;
			}
		}

		public bool IsPropertySetter {
			get {
				if(!m_PropertyOrEventLoaded) LoadPropertyOrEvent();
				foreach(PropertyInfo property in m_Properties)
					if(CorMethodSemanticsAttr.IsMsSetter(Row.GetSemanticsFlags(property.Token)))
						return true;
				return false;
			}
		}

		public IEventInfo[] Events {
			get {
				if(!m_PropertyOrEventLoaded) LoadPropertyOrEvent();
				return m_Events;
			}
		}

		/// <summary>
		/// Each event check reads the semantics flags recorded for that event's token and tests one
		/// bit, so a method can match more than one of these checks.
		/// </summary>
		public bool IsEventAddOn {
			get {
				if(!m_PropertyOrEventLoaded) LoadPropertyOrEvent();
				foreach(EventInfo ev in m_Events)
					if(CorMethodSemanticsAttr.IsMsAddOn(Row.GetSemanticsFlags(ev.Token))) return true;
				return false;
			}
		}

		public bool IsEventRemoveOn {
			get {
				if(!m_PropertyOrEventLoaded) LoadPropertyOrEvent();
				foreach(EventInfo ev in m_Events)
					if(CorMethodSemanticsAttr.IsMsRemoveOn(Row.GetSemanticsFlags(ev.Token))) return true;
				return false;
			}
		}

		public bool IsEventFire {
			get {
				if(!m_PropertyOrEventLoaded) LoadPropertyOrEvent();
				foreach(EventInfo ev in m_Events)
					if(CorMethodSemanticsAttr.IsMsFire(Row.GetSemanticsFlags(ev.Token))) return true;
				return false;
			}
		}

		IMethodSignature IMethodInfo.Signature {
			get { return Signature; }
		}

		int IMethodInfo.CodeRVA {
			get { return (int)m_Row.CodeRVA; }
		}

		string IMethodInfo.GetImportScope() {
			return Module.GetImportScope(Token);
		}

		public abstract bool IsGeneric { get; }

		public abstract bool IsGenericDefinition { get; }

		public abstract bool HasGenericParameters { get; }

		public abstract ITypeInfo[] GenericArguments { get; }

		public CustomAttributeArgument[] GetImportAttributeArguments() {
			return Module.GetImportAttributeArguments(this);
		}

		/// <summary>
		/// Returns at most one enum argument, tested in the order ForwardRef, InternalCall,
		/// Synchronized, NoInlining, so with several flags set only the first is reported. It
		/// returns null if MethodImplOptions is not found or none of the flags is set.
		/// </summary>
		CustomAttributeArgument GetMethodImplOptionsArgument(uint flags) {
			TypeInfo type = Scope.SearchForType(STR_MethodImplOptions, STR_Mscorlib);
			if(type == null) return null;

			if(CorMethodImplAttr.IsForwardRef(flags))
				return new CustomAttributeArgument(CustomAttributeArgumentType.EnumElement,
					type.FindField(field => field.Name == "ForwardRef"));

			if(CorMethodImplAttr.IsInternalCall(flags))
				return new CustomAttributeArgument(CustomAttributeArgumentType.EnumElement,
					type.FindField(field => field.Name == "InternalCall"));

			if(CorMethodImplAttr.IsSynchronized(flags))
				return new CustomAttributeArgument(CustomAttributeArgumentType.EnumElement,
					type.FindField(field => field.Name == "Synchronized"));

			if(CorMethodImplAttr.IsNoInlining(flags))
				return new CustomAttributeArgument(CustomAttributeArgumentType.EnumElement,
					type.FindField(field => field.Name == "NoInlining"));

			return null;
		}

		/// <summary>
		/// Maps the code-type bits to a MethodCodeType field, tested in the order IL, Native,
		/// OPTIL, Runtime. Unlike the options argument, it records the attribute's MethodCodeType
		/// field in Info.
		/// </summary>
		CustomAttributeArgument GetMethodCodeTypeArgument(IFieldInfo methodCodeTypeField,
				uint flags) {
			TypeInfo type = Scope.SearchForType(STR_MethodCodeType, STR_Mscorlib);
			if(type == null) return null;

			if(CorMethodImplAttr.IsCIL(flags))
				return new CustomAttributeArgument(CustomAttributeArgumentType.EnumElement,
					type.FindField(field => field.Name == "IL")) { Info = methodCodeTypeField };

			if(CorMethodImplAttr.IsNative(flags))
				return new CustomAttributeArgument(CustomAttributeArgumentType.EnumElement,
					type.FindField(field => field.Name == "Native")) { Info = methodCodeTypeField };

			if(CorMethodImplAttr.IsOPTIL(flags))
				return new CustomAttributeArgument(CustomAttributeArgumentType.EnumElement,
					type.FindField(field => field.Name == "OPTIL")) { Info = methodCodeTypeField };

			if(CorMethodImplAttr.IsRuntime(flags))
				return new CustomAttributeArgument(CustomAttributeArgumentType.EnumElement,
					type.FindField(field => field.Name == "Runtime")) { Info = methodCodeTypeField };

			return null;
		}

		/// <summary>
		/// Returns null, not an empty array, when MethodImplAttribute itself is not found.
		/// Otherwise it returns up to two arguments built from ImplFlags: options first, then code
		/// type.
		/// </summary>
		public CustomAttributeArgument[] GetMethodImplAttributeArguments() {
			List<CustomAttributeArgument> args = new List<CustomAttributeArgument>();

			TypeInfo type = Scope.SearchForType(STR_MethodImplAttribute, STR_Mscorlib);
			if(type == null) return null;

			uint flags = m_Row.ImplFlags;
			CustomAttributeArgument arg = GetMethodImplOptionsArgument(flags);
			if(arg != null) args.Add(arg);

			arg = GetMethodCodeTypeArgument(type.FindField(field => field.Name == "MethodCodeType"),
				flags);
			if(arg != null) args.Add(arg);

			return args.ToArray();
		}

		public bool IsPreserveSig {
			get { return CorMethodImplAttr.IsPreserveSig(m_Row.ImplFlags); }
		}

		/// <summary>
		/// Major version 1 gets the non-generic MethodInfo1; 2 and every other value, for example
		/// 4, get MethodInfo2.
		/// </summary>
		public static MethodInfo New(MetaDataScope scope, uint token, TypeInfo type) {
			switch(ScopeManager.FrameworkVersion.Major) {
				case 1:
					return new MethodInfo1(scope, token, type);
				case 2:
				default:
					return new MethodInfo2(scope, token, type);
			}
		}
	}

	internal class MethodInfo1 : MethodInfo {
		public MethodInfo1(MetaDataScope scope, uint token, TypeInfo type)
			: base(scope, token, type) { }

		public MethodInfo1(MetaDataScope scope, MetaDataTableRow row, TypeInfo type)
			: base(scope, row, type) { }
		internal override MemberInfo Clone(TypeInfo type) {
			return new MethodInfo2(Scope, (MetaDataTableRow)Row, type);
		}

		public override bool IsGeneric {
			get { return false; }
		}

		public override bool IsGenericDefinition {
			get { return false; }
		}

		public override bool HasGenericParameters {
			get { return false; }
		}

		public override ITypeInfo[] GenericArguments {
			get { return MemoryHelper.EmptyTypeArray; }
		}
	}

	internal class MethodInfo2 : MethodInfo {
		private GenericParamInfo[] m_GenericArguments;

		public MethodInfo2(MetaDataScope scope, uint token, TypeInfo type)
			: base(scope, token, type) { }

		public MethodInfo2(MetaDataScope scope, MetaDataTableRow row, TypeInfo type)
			: base(scope, row, type) { }

		/// <summary>
		/// Creates one GenericParamInfo per token in the row's GenericArguments, in row order,
		/// against this module.
		/// </summary>
		private void LoadGenericArguments() {
			uint[] tokens = Row.GenericArguments;
			int count = tokens.Length;
			m_GenericArguments = new GenericParamInfo[count];
			for(int scan = 0; scan < count; scan++)
				m_GenericArguments[scan] = new GenericParamInfo(Scope, tokens[scan], Module);
		}

		internal override MemberInfo Clone(TypeInfo type) {
			return new MethodInfo2(Scope, (MetaDataTableRow)Row, type);
		}

		/// <summary>
		/// Generic names are cut at the last backtick when it is past index 0, then the argument
		/// texts follow in angle brackets, joined by commas, before the signature. For example,
		/// "Map`2" with arguments T and U becomes "Map&lt;T,U&gt;" followed by the signature.
		/// </summary>
		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			if(IsGeneric) {
				string name = Name;
				int index = name.LastIndexOf('`');
				if(index > 0) name = name.Substring(0, index);

				builder.Append(name);
				builder.Append('<');
				ITypeInfo[] types = GenericArguments;
				int count = types.Length;
				if(count > 0) ((IDisplayableItem)types[0]).BuildDisplayText(builder, options);
				if(count > 1) {
					for(int scan = 1; scan < count; scan++) {
						builder.Append(',');
						((IDisplayableItem)types[scan]).BuildDisplayText(builder, options);
					}
				}
				builder.Append('>');

				((IDisplayableItem)Signature).BuildDisplayText(builder, options);
			} else base.BuildDisplayText(builder, options);
		}

		/// <summary>
		/// A method is generic when its row lists at least one generic parameter, so
		/// IsGenericDefinition applies the same test.
		/// </summary>
		public override bool IsGeneric {
			get { return GenericArguments.Length > 0; }
		}

		public override bool IsGenericDefinition {
			get { return IsGeneric; }
		}

		/// <summary>
		/// Constructors and type initializers report false even inside a generic type. Otherwise a
		/// generic declaring type, or any generic argument that itself has generic parameters,
		/// makes this true.
		/// </summary>
		public override bool HasGenericParameters {
			get {
				if(IsConstructor || IsTypeInitializer) return false;
				if(ParentType != null && ParentType.HasGenericParameters) return true;
				foreach(ITypeInfo type in GenericArguments) if(type.HasGenericParameters) return true;
				return false;
			}
		}

		public override ITypeInfo[] GenericArguments {
			get {
				if(m_GenericArguments == null) LoadGenericArguments();
				return m_GenericArguments;
			}
		}
	}
}
