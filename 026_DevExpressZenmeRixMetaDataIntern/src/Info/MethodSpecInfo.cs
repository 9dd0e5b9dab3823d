/*
 * Exposes a generic method instantiation row as an IMethodInfo that forwards almost every member
 * to the method it instantiates. That method is found lazily from the row's Method token. A method
 * definition row yields its attached info directly. A member reference row gets its info object
 * reused or created, and that object then resolves the target. The row's signature blob is parsed
 * on first use to supply the generic arguments, and Owner, MethodOwner and that signature are
 * tried in turn when a generic parameter must be resolved. When the target cannot be resolved,
 * forwarding members return defaults: null, false, an empty string or array, zero, or
 * NotReferenceable.
 */
using System;
using System.Collections.Generic;
using System.Text;

using DevExpress.ZenmeRix.MetaData;
using IMemberInfo = DevExpress.ZenmeRix.MetaData.IMemberInfo;
using IAttributeInfo = DevExpress.ZenmeRix.MetaData.IAttributeInfo;
using ICustomAttributeInfo = DevExpress.ZenmeRix.MetaData.ICustomAttributeInfo;
using DevExpress.ZenmeRix.MetaData.Signatures;

using DevExpress.ZenmeRix.MetaData.Internal.Rows;
using DevExpress.ZenmeRix.MetaData.Internal.Signatures;

namespace DevExpress.ZenmeRix.MetaData.Internal.Info {
  internal class MethodSpecInfo : ModuleItem, IMethodInfo {
    /// <summary>
    /// Cached parameter list; null means not yet loaded, and it stays null when loading fails, so
    /// Parameters retries on every access.
    /// </summary>
    IParameterInfo[] m_Parameters = null;

    public MethodSpecInfo(MetaDataScope scope, uint token, ModuleInfo module)
        : base(scope, token, module) {
      // The cast throws if the token names a row that is not a method spec row.
      m_Row = (MetaDataMethodSpecRow)Scope.FindRowByToken(Token);
      // Linking the row back to this object lets code holding the row reach this info through
      // ParentInfo, as LoadMethod does for the rows it resolves.
      m_Row.ParentInfo = this;
    }

    public MethodSpecInfo(MetaDataScope scope, MetaDataTableRow row, ModuleInfo module)
      : base(scope, row, module) {
      m_Row = (MetaDataMethodSpecRow)row;
      m_Row.ParentInfo = this;
    }

    MetaDataMethodSpecRow m_Row;

    /// <summary>
    /// Set only when the Method token points at a member reference row; m_Method holds the resolved
    /// method in both cases.
    /// </summary>
    IMemberRefInfo m_MethodRef;
    IMethodInfo m_Method;

    void LoadMethodRef() {
      ;
    }

    void LoadMethod() {
      MetaDataTableRow row = Scope.FindRowByToken(m_Row.Method);
      // An unresolved token leaves m_Method null, so the Method property calls LoadMethod again on
      // its next access.
      if (row == null)
        return;

      MetaDataMethodDefRow methodDef = row as MetaDataMethodDefRow;
      if (methodDef != null) {
        // For a definition row the info comes from ParentInfo; if no info object is attached,
        // m_Method stays null.
        m_Method = methodDef.ParentInfo as IMethodInfo;
        return;
      }

      MetaDataMemberRefRow memberRef = row as MetaDataMemberRefRow;
      if (memberRef == null)
        return;

      // An info object already attached to the reference row is reused; otherwise one is created
      // with this spec as its parent.
      m_MethodRef = row.ParentInfo == null
        ? RowHelper.CreateInfo(row, Scope, row.Token, this) as IMemberRefInfo
        : row.ParentInfo as IMemberRefInfo;
      // If the reference resolves to something other than a method, the cast yields null and
      // m_Method stays unset.
      if (m_MethodRef != null)
        m_Method = m_MethodRef.GetMemberInfo() as IMethodInfo;
    }

    MethodSpecSig m_Signature;
    private MethodSpecSig Signature {
      get {
        if (m_Signature == null)
          LoadSignature();
        return m_Signature;
      }
    }

    void LoadSignature() {
      // Each parser from New is handed back with Release once the signature has been read, with
      // this spec passed as context.
      SignatureParser parser = SignatureParser.New(m_Row.Blob);
      m_Signature = parser.ReadMethodSpecSig(this);
      SignatureParser.Release(parser);
    }

    void LoadParameters() {
      // Reading Method triggers resolution, so m_Method and m_MethodRef are filled before the
      // branches below read them.
      if (Method == null)
        return;
      if (m_MethodRef == null) {
        // Definition path: the definition's own array reference is shared, not copied.
        m_Parameters = m_Method.Parameters;
        return;
      }
      // Reference path: parameters come from the reference's declared signature, and a non-method
      // signature leaves the list unloaded.
      IMethodSignature methodSig = m_MethodRef.Signature as IMethodSignature;
      if (methodSig == null)
        return;
      IParameterSignature[] parameters = methodSig.Parameters;
      int count = parameters.Length;
      m_Parameters = new ParameterInfo[count];
      for (int i = 0; i < count; i++)
        m_Parameters[i] = new ParameterInfo(Scope, this, parameters[i]);
    }

    TypeInfo m_Owner;
    /// <summary>
    /// Owner is the first resolver tried by GetGenericParameter.
    /// </summary>
    internal void SetOwner(TypeInfo owner) {
      m_Owner = owner;
    }

    IMethodInfo m_MethodOwner;
    /// <summary>
    /// MethodOwner is consulted by GetGenericParameter only when no Owner has been set.
    /// </summary>
    internal void SetMethodOwner(IMethodInfo methodOwner) {
      m_MethodOwner = methodOwner;
    }

    IMethodInfo Method {
      get {
        if (m_Method == null)
          LoadMethod();
        return m_Method;
      }
    }

    internal TypeInfo Owner {
      get { return m_Owner; }
    }

    internal IMethodInfo MethodOwner {
      get { return m_MethodOwner; }
    }

    ///Inherited <code source="Implementation.cs" region="InterfaceInherited">
    public ICustomAttributeInfo[] GetCustomAttributes(bool inherited) {
      // Attributes come from the instantiated method, not from the spec row itself.
      return Method == null ? null : Method.GetCustomAttributes(inherited);
    }

    public bool IsDefined(string attribute, bool inherited) {
      return Method == null ? false : Method.IsDefined(attribute, inherited);
    }
    ///</code>
    public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
      ;
    }

    ///<code source="Implementation.cs" region="InterfaceIMemberInfo">
    public override string Name {
      // The name is the underlying method's name, with no generic arguments added.
      get { return Method == null ? String.Empty : Method.Name; }
    }

    public byte[] MethodBody {
      // When unresolved, a new empty array is returned on each call.
      get { return Method == null ? new byte[0] : Method.MethodBody; }
    }

    public Visibility Visibility {
      get { return Method == null ? Visibility.NotReferenceable : Method.Visibility; }
    }

    public ITypeInfo ReturnType {
      get { return Method == null ? null : Method.ReturnType; }
    }

    public IParameterInfo[] Parameters {
      get {
        if (m_Parameters == null)
          LoadParameters();
        return m_Parameters;
      }
    }

    public bool IsStatic {
      get { return Method == null ? false : Method.IsStatic; }
    }

    public bool IsPInvokeImpl {
      get { return Method == null ? false : Method.IsPInvokeImpl; }
    }

    public bool IsExternMethodImpl {
      get { return Method == null ? false : Method.IsExternMethodImpl; }
    }

    public bool IsExtern {
      get { return Method == null ? false : Method.IsExtern; }
    }

    public bool IsFinal {
      get { return Method == null ? false : Method.IsFinal; }
    }

    public bool IsVirtual {
      get { return Method == null ? false : Method.IsVirtual; }
    }

    public bool IsNewSlot {
      get { return Method == null ? false : Method.IsNewSlot; }
    }

    public bool IsHideBySig {
      get { return Method == null ? false : Method.IsHideBySig; }
    }

    public bool IsAbstract {
      get { return Method == null ? false : Method.IsAbstract; }
    }

    public bool IsConstructor {
      get { return Method == null ? false : Method.IsConstructor; }
    }

    public bool IsTypeInitializer {
      get { return Method == null ? false : Method.IsTypeInitializer; }
    }

    public bool IsExtensionMethod {
      get { return Method == null ? false : Method.IsExtensionMethod; }
    }

    public ITypeInfo ExtensionType {
      get { return Method == null ? null : Method.ExtensionType; }
    }

    public IPropertyInfo[] Properties {
      get { return Method == null ? null : Method.Properties; }
    }

    public bool IsPropertyGetter {
      get { return Method == null ? false : Method.IsPropertyGetter; }
    }

    public bool IsPropertySetter {
      get { return Method == null ? false : Method.IsPropertySetter; }
    }

    public IEventInfo[] Events {
      get { return Method == null ? null : Method.Events; }
    }

    public bool IsEventAddOn {
      get { return Method == null ? false : Method.IsEventAddOn; }
    }

    public bool IsEventRemoveOn {
      get { return Method == null ? false : Method.IsEventRemoveOn; }
    }

    public bool IsEventFire {
      get { return Method == null ? false : Method.IsEventFire; }
    }

    IMethodSignature IMethodInfo.Signature {
      get { return Method == null ? null : Method.Signature; }
    }

    public int CodeRVA {
      get { return Method == null ? 0 : Method.CodeRVA; }
    }

    public List<IMetaDataSignature> LocalVariables {
      get { return Method == null ? null : Method.LocalVariables; }
    }

    public List<Instruction> Instructions {
      get { return Method == null ? null : Method.Instructions; }
    }

    public List<ExceptionHandlerData> Handlers {
      get { return Method == null ? null : Method.Handlers; }
    }
    ///</code>

    ///<code source="Implementation.cs" region="InterfaceGenericsSupporter">
    public bool IsGeneric {
      // An instantiation always reports itself as generic with generic parameters, but never as a
      // generic definition.
      get { return true; }
    }

    public bool IsGenericDefinition {
      get { return false; }
    }

    public bool HasGenericParameters {
      get { return true; }
    }

    public ITypeInfo[] GenericArguments {
      get {
        // GenericArguments is null when parsing the signature yields no result.
        if (Signature == null)
          return null;
        return Signature.GenericArguments;
      }
    }
    ///</code>

    object IMethodInfo.Token {
      // Returns the spec row's own token, not the token of the instantiated method.
      get { return m_Row.Token; }
    }

    public ITypeInfo ParentType {
      get {
        // The method is loaded first if needed, then the fields are read directly.
        if (m_Method == null)
          LoadMethod();
        // For a reference, the parent is taken from the reference itself; if that parent is not an
        // ITypeInfo, the cast yields null.
        if (m_MethodRef != null)
          return m_MethodRef.Parent as ITypeInfo;
        if (m_Method != null)
          return m_Method.ParentType;
        return null;
      }
    }
    /// <summary>
    /// Gets value used to determine whether a method 
    /// is a COM method call and contains additional parameters
    /// used to perform the COM method call.
    /// </summary>
    public bool IsDynamic {
        get { return Method == null ? false : Method.IsDynamic; }
    }

    /// <summary>
    /// Gets the import attribute scope string.
    /// </summary>
    /// <returns>The import attribute scope string.</returns>
    public string GetImportScope() {
      return Method == null ? string.Empty : Method.GetImportScope();
    }

    /// <summary>
    /// Gets import attribute value arguments.
    /// </summary>
    /// <returns>Import attribute value arguments.</returns>
    public CustomAttributeArgument[] GetImportAttributeArguments() {
      return Method == null ? null : Method.GetImportAttributeArguments();
    }

    /// <summary>
    /// Gets the method impl attribute arguments.
    /// </summary>
    /// <returns>The method impl attribute arguments.</returns>
    public CustomAttributeArgument[] GetMethodImplAttributeArguments() {
      return Method == null ? null : Method.GetMethodImplAttributeArguments();
    }

    ITypeInfo IGenericResolver.GetGenericParameter(int index) {
      // Resolvers are tried in order: Owner, then MethodOwner, then this spec's signature. The
      // first non-null resolver answers, even when it returns null for the index. For example,
      // with Owner unset and MethodOwner implementing IGenericResolver, index 0 is resolved by
      // MethodOwner.
      IGenericResolver resolver = Owner;
      if (resolver == null)
        resolver = MethodOwner as IGenericResolver;
      if (resolver == null)
        resolver = Signature as IGenericResolver;

      if (resolver == null)
        return null;
      return resolver.GetGenericParameter(index);
    }
  }
}
