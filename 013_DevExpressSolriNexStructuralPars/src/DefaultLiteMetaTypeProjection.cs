/*
 * Maps WinRT type names from the assembly named "Windows" to their CLR names using a fixed table
 * built in the constructor. For types that implement IVector`1 or IMapView`2, it also synthesizes
 * IList-style or IReadOnlyDictionary-style members. IsProjectedType and ProjectType only read the
 * table. GetProjectedMembers picks the first matching interface, returns its synthesized members
 * and sets a filter predicate. That predicate runs IsProjectedMember, IsProjectedMethod,
 * SignaturesAreEqual and TypesAreEqual to decide whether one of the type's own methods matches a
 * method of that interface. The table is the only state, and it is never written after
 * construction.
 */
using System;
using System.Collections.Generic;
using DevExpress.ZenmeRix.MetaData;

namespace DevExpress.SolriNex.StructuralParser {
  /// <summary>
  /// Implements the metadata projection as a stateless lookup apart from the name table, so one
  /// instance can answer any number of queries.
  /// </summary>
  internal class DefaultLiteMetaTypeProjection : IMetaDataTypeProjection {
    /// <summary>
    /// Keys are WinRT full names and values are CLR full names; generic types carry a backtick
    /// arity suffix, e.g. "Windows.Foundation.Collections.IVector`1" maps to
    /// "System.Collections.Generic.IList`1".
    /// </summary>
    Dictionary<string, string> _WinRT2CLR;
    public DefaultLiteMetaTypeProjection() {
      // Dictionary.Add throws on a duplicate key, so each key below must appear only once or the
      // constructor fails.
      _WinRT2CLR = new Dictionary<string, string>();
      _WinRT2CLR.Add("Windows.Foundation.Metadata.AttributeUsageAttribute", "System.AttributeUsageAttribute");
      _WinRT2CLR.Add("Windows.Foundation.Metadata.AttributeTargets", "System.AttributeTargets");
      // Some entries map a name to itself, so IsProjectedType still reports the type as projected
      // while ProjectType returns the unchanged name.
      _WinRT2CLR.Add("Windows.UI.Color", "Windows.UI.Color");
      _WinRT2CLR.Add("Windows.Foundation.DateTime", "System.DateTimeOffset");
      _WinRT2CLR.Add("Windows.Foundation.EventHandler`1", "System.EventHandler`1");
      _WinRT2CLR.Add("Windows.Foundation.EventRegistrationToken", "System.Runtime.InteropServices.WindowsRuntime.EventRegistrationToken");
      _WinRT2CLR.Add("Windows.Foundation.HResult", "System.Exception");
      _WinRT2CLR.Add("Windows.Foundation.IReference`1", "System.Nullable`1");
      _WinRT2CLR.Add("Windows.Foundation.Point", "Windows.Foundation.Point");
      _WinRT2CLR.Add("Windows.Foundation.Rect", "Windows.Foundation.Rect");
      _WinRT2CLR.Add("Windows.Foundation.Size", "Windows.Foundation.Size");
      _WinRT2CLR.Add("Windows.Foundation.TimeSpan", "System.TimeSpan");
      _WinRT2CLR.Add("Windows.Foundation.Uri", "System.Uri");
      _WinRT2CLR.Add("Windows.Foundation.IClosable", "System.IDisposable");
      _WinRT2CLR.Add("Windows.Foundation.Collections.IIterable`1", "System.Collections.Generic.IEnumerable`1");
      _WinRT2CLR.Add("Windows.Foundation.Collections.IVector`1", "System.Collections.Generic.IList`1");
      _WinRT2CLR.Add("Windows.Foundation.Collections.IVectorView`1", "System.Collections.Generic.IReadOnlyList`1");
      _WinRT2CLR.Add("Windows.Foundation.Collections.IMap`2", "System.Collections.Generic.IDictionary`2");
      _WinRT2CLR.Add("Windows.Foundation.Collections.IMapView`2", "System.Collections.Generic.IReadOnlyDictionary`2");
      _WinRT2CLR.Add("Windows.Foundation.Collections.IKeyValuePair`2", "System.Collections.Generic.KeyValuePair`2");
      _WinRT2CLR.Add("Windows.UI.Xaml.Input.ICommand", "Windows.UI.Xaml.Input.ICommand");
      _WinRT2CLR.Add("Windows.UI.Xaml.Interop.IBindableIterable", "System.Collections.IEnumerable");
      _WinRT2CLR.Add("Windows.UI.Xaml.Interop.IBindableVector", "System.Collections.IList");
      _WinRT2CLR.Add("Windows.UI.Xaml.Interop.INotifyCollectionChanged", "System.Collections.Specialized.INotifyCollectionChanged");
      _WinRT2CLR.Add("Windows.UI.Xaml.Interop.NotifyCollectionChangedEventHandler", "System.Collections.Specialized.NotifyCollectionChangedEventHandler");
      _WinRT2CLR.Add("Windows.UI.Xaml.Interop.NotifyCollectionChangedEventArgs", "System.Collections.Specialized.NotifyCollectionChangedEventArgs");
      _WinRT2CLR.Add("Windows.UI.Xaml.Interop.NotifyCollectionChangedAction", "System.Collections.Specialized.NotifyCollectionChangedAction");
      _WinRT2CLR.Add("Windows.UI.Xaml.Data.INotifyPropertyChanged", "System.ComponentModel.INotifyPropertyChanged");
      _WinRT2CLR.Add("Windows.UI.Xaml.Data.PropertyChangedEventHandler", "System.ComponentModel.PropertyChangedEventHandler");
      _WinRT2CLR.Add("Windows.UI.Xaml.Data.PropertyChangedEventArgs", "System.ComponentModel.PropertyChangedEventArgs");
      _WinRT2CLR.Add("Windows.UI.Xaml.CornerRadius", "Windows.UI.Xaml.CornerRadius");
      _WinRT2CLR.Add("Windows.UI.Xaml.Duration", "Windows.UI.Xaml.Duration");
      _WinRT2CLR.Add("Windows.UI.Xaml.DurationType", "Windows.UI.Xaml.DurationType");
      _WinRT2CLR.Add("Windows.UI.Xaml.GridLength", "Windows.UI.Xaml.GridLength");
      _WinRT2CLR.Add("Windows.UI.Xaml.GridUnitType", "Windows.UI.Xaml.GridUnitType");
      _WinRT2CLR.Add("Windows.UI.Xaml.Thickness", "Windows.UI.Xaml.Thickness");
      _WinRT2CLR.Add("Windows.UI.Xaml.Interop.TypeName", "System.Type");
      _WinRT2CLR.Add("Windows.UI.Xaml.Controls.Primitives.GeneratorPosition", "Windows.UI.Xaml.Conrols.Primitives.GeneratorPosition");
      _WinRT2CLR.Add("Windows.UI.Xaml.Media.Matrix", "Windows.UI.Xaml.Media.Matrix");
      _WinRT2CLR.Add("Windows.UI.Xaml.Media.Animation.KeyTime", "Windows.UI.Xaml.Media.Animation.KeyTime");
      _WinRT2CLR.Add("Windows.UI.Xaml.Media.Animation.RepeatBehavior", "Windows.UI.Xaml.Media.Animation.RepeatBehavior");
      _WinRT2CLR.Add("Windows.UI.Xaml.Media.Animation.RepeatBehaviorType", "Windows.UI.Xaml.Media.Animation.RepeatBehaviorType");
      _WinRT2CLR.Add("Windows.UI.Xaml.Media.Media3D.Matrix3D", "Windows.UI.Xaml.Media.3D.Matrix3D");
    }

    /// <summary>
    /// Succeeds only when the item's assembly name is exactly "Windows", compared with
    /// case-sensitive string equality; a null item or null assembly gives false.
    /// </summary>
    bool IsWindowsAssembly(IAssemblyItem assemblyItem) {
      if (assemblyItem == null)
        return false;
      IAssemblyInfo assembly = assemblyItem.Assembly;
      if (assembly == null)
        return false;
      return assembly.Name == "Windows";
    }
    /// <summary>
    /// A type counts as projected only if it comes from the "Windows" assembly and its FullName is
    /// a table key. For example, "Windows.Foundation.Uri" from "Windows" gives true, but the same
    /// name from any other assembly gives false.
    /// </summary>
    public bool IsProjectedType(ITypeInfo typeInfo) {
      if (typeInfo == null)
        return false;
      if (!IsWindowsAssembly(typeInfo))
        return false;
      string fullName = typeInfo.FullName;
      if (String.IsNullOrEmpty(fullName))
        return false;
      return _WinRT2CLR.ContainsKey(fullName);
    }

    /// <summary>
    /// Unlike IsProjectedType, this does no assembly check and works on the name alone. For
    /// example, "Windows.Foundation.IReference`1" gives "System.Nullable`1", while an unknown, null
    /// or empty name gives null.
    /// </summary>
    public string ProjectType(string fullName) {
      if (String.IsNullOrEmpty(fullName))
        return null;
      string name;
      if (_WinRT2CLR.TryGetValue(fullName, out name))
        return name;
      return null;
    }
    /// <summary>
    /// Builds a table from the generic definition's type parameters to this constructed type's
    /// arguments. For example, IVector`1 with the argument String has definition arguments [T] and
    /// type arguments [String], giving {T: String}. It returns null for a non-generic type, a
    /// missing definition or differing argument counts, and callers then compare types without
    /// substitution.
    /// </summary>
    Dictionary<ITypeInfo, ITypeInfo> GetActivatesTypesTable(ITypeInfo type) {
      if (!type.IsGeneric)
        return null;
      ITypeInfo definition = type.GenericDefinition;
      if (definition == null)
        return null;

      if (type == null || definition == null)
        return null;
      ITypeInfo[] originalGenericArguments = definition.GenericArguments;
      ITypeInfo[] genericArguments = type.GenericArguments;
      if (originalGenericArguments == null || genericArguments == null || originalGenericArguments.Length != genericArguments.Length)
        return null;
      Dictionary<ITypeInfo, ITypeInfo> result = new Dictionary<ITypeInfo, ITypeInfo>();
      for (int i = 0; i < originalGenericArguments.Length; ++i) {
        result.Add(originalGenericArguments[i], genericArguments[i]);
      }
      return result;
    }

    /// <summary>
    /// Only the first set flag on the first parameter is checked, in the order In, Out, ParamArray.
    /// If the first parameter has none of them, the result is true whatever the second one is, so a
    /// plain parameter matches an out parameter in that order.
    /// </summary>
    bool ParameterDirectionsAreEqual(IParameterInfo firstParameter, IParameterInfo secondParameter) {
      if (firstParameter == null || secondParameter == null)
        return false;
      if (firstParameter.IsIn)
        return secondParameter.IsIn;
      if (firstParameter.IsOut)
        return secondParameter.IsOut;
      if (firstParameter.IsParamArray)
        return secondParameter.IsParamArray;
      return true;
    }
    /// <summary>
    /// Compares structurally. Arrays and pointers must match in kind on both sides and then recurse
    /// into BaseType. Other types compare by FullyQualifiedName, and then their generic arguments
    /// pairwise.
    /// </summary>
    bool TypesAreEqual(ITypeInfo firstType, ITypeInfo secondType, Dictionary<ITypeInfo, ITypeInfo> activatedTypesTable) {
      if (firstType == null || secondType == null)
        return false;
      // Substitution is applied only to the first type, because callers pass the interface's
      // declared parameter types first. A generic parameter such as T is replaced by the concrete
      // argument before the names are compared.
      if (activatedTypesTable != null && activatedTypesTable.ContainsKey(firstType)) {
        firstType = activatedTypesTable[firstType];
      }
      if (firstType == null)
        return false;
      if (firstType.IsArray) {
        if (!secondType.IsArray)
          return false;
        return TypesAreEqual(firstType.BaseType, secondType.BaseType, activatedTypesTable);
      }
      if (firstType.IsPointer) {
        if (!secondType.IsPointer)
          return false;
        return TypesAreEqual(firstType.BaseType, secondType.BaseType, activatedTypesTable);
      }

      string firstFullName = firstType.FullyQualifiedName;
      string secondFullName = secondType.FullyQualifiedName;
      if (firstFullName != secondFullName)
        return false;
      ITypeInfo[] firstGenericArguments = firstType.GenericArguments;
      ITypeInfo[] secondGenericArguments = secondType.GenericArguments;
      // Generic arguments are compared only when both sides have them; if either array is null,
      // the matching names alone decide equality.
      if (firstGenericArguments != null && secondGenericArguments != null) {
        if (firstGenericArguments.Length != secondGenericArguments.Length)
          return false;
        for (int i = 0; i < firstGenericArguments.Length; ++i) {
          if (!TypesAreEqual(firstGenericArguments[i], secondGenericArguments[i], activatedTypesTable))
            return false;
        }
      }
      return true;
    }
    /// <summary>
    /// Null arrays or differing lengths give false. Two empty parameter lists give true, so
    /// parameterless methods with equal names match.
    /// </summary>
    bool SignaturesAreEqual(IParameterInfo[] firstParameters, IParameterInfo[] secondParameters, Dictionary<ITypeInfo, ITypeInfo> activatedTypesTable) {
      if (firstParameters == null || secondParameters == null || firstParameters.Length != secondParameters.Length)
        return false;
      for (int i = 0; i < firstParameters.Length; ++i) {
        IParameterInfo firstParameter = firstParameters[i];
        IParameterInfo secondParameter = secondParameters[i];
        if (firstParameter == null || secondParameter == null || !ParameterDirectionsAreEqual(firstParameter, secondParameter))
          return false;
        if (!TypesAreEqual(firstParameter.Type, secondParameter.Type, activatedTypesTable))
          return false;
      }
      return true;
    }
    /// <summary>
    /// Looks for interface methods with the same name and accepts the method if any of those
    /// overloads has an equal parameter list; return types are not compared.
    /// </summary>
    bool IsProjectedMethod(ITypeInfo baseInterface, IMethodInfo method) {
      if (baseInterface == null || method == null)
        return false;
      IMethodInfo[] baseInterfaceMethods = baseInterface.FindAllMethods(methodInfo => methodInfo != null && methodInfo.Name == method.Name);
      if (baseInterfaceMethods == null)
        return false;

      // The substitution table is built once and shared by all same-named overloads.
      var activatedTypesTable = GetActivatesTypesTable(baseInterface);
      foreach (IMethodInfo baseInterfaceMethod in baseInterfaceMethods)
        if (SignaturesAreEqual(baseInterfaceMethod.Parameters, method.Parameters, activatedTypesTable))
          return true;
      return false;
    }

    /// <summary>
    /// Members that are not methods, such as properties or events, never pass this check.
    /// </summary>
    bool IsProjectedMember(ITypeInfo baseInterface, IMemberInfo member) {
      IMethodInfo method = member as IMethodInfo;
      return method != null ? IsProjectedMethod(baseInterface, method) : false;
    }
    /// <summary>
    /// An iterator, so nothing runs until enumeration. It yields eleven members shaped like
    /// IList&lt;T&gt; only when the interface has exactly one non-null generic argument, otherwise
    /// none.
    /// </summary>
    IEnumerable<ProjectedMember> GetIListMembers(ITypeInfo iVectorInterface) {
      if (iVectorInterface != null) {
        ITypeInfo[] genericArguments = iVectorInterface.GenericArguments;
        if (genericArguments != null && genericArguments.Length == 1) {
          ITypeInfo genericArgument = genericArguments[0];
          if (genericArgument != null) {
            yield return new ProjectedMember("Count", ProjectedMemberType.ReadOnlyProperty, new ProjectedMemberTypeReference("System.Int32"));
            yield return new ProjectedMember("IsReadOnly", ProjectedMemberType.ReadOnlyProperty, new ProjectedMemberTypeReference("System.Boolean"));

            ProjectedMember addMethod = new ProjectedMember("Add", ProjectedMemberType.Method);
            addMethod.AddParameter("item", new ProjectedMemberTypeReference(genericArgument));
            yield return addMethod;

            yield return new ProjectedMember("Clear", ProjectedMemberType.Method);

            ProjectedMember containsMethod = new ProjectedMember("Contains", ProjectedMemberType.Method, new ProjectedMemberTypeReference("System.Boolean"));
            containsMethod.AddParameter("item", new ProjectedMemberTypeReference(genericArgument));
            yield return containsMethod;

            ProjectedMember copyToMethod = new ProjectedMember("CopyTo", ProjectedMemberType.Method);
            copyToMethod.AddParameter("array", new ProjectedMemberTypeReference(genericArgument, true));
            copyToMethod.AddParameter("arrayIndex", new ProjectedMemberTypeReference("System.Int32"));
            yield return copyToMethod;

            ProjectedMember removeMethod = new ProjectedMember("Remove", ProjectedMemberType.Method, new ProjectedMemberTypeReference("System.Boolean"));
            removeMethod.AddParameter("item", new ProjectedMemberTypeReference(genericArgument));
            yield return removeMethod;

            // Item takes an index parameter, so it is described as an indexer that returns the
            // element type.
            ProjectedMember itemProperty = new ProjectedMember("Item", ProjectedMemberType.ReadWriteProperty, new ProjectedMemberTypeReference(genericArgument));
            itemProperty.AddParameter("index", new ProjectedMemberTypeReference("System.Int32"));
            yield return itemProperty;

            ProjectedMember indexOfMethod = new ProjectedMember("IndexOf", ProjectedMemberType.Method, new ProjectedMemberTypeReference("System.Int32"));
            indexOfMethod.AddParameter("item", new ProjectedMemberTypeReference(genericArgument));
            yield return indexOfMethod;

            ProjectedMember insertMethod = new ProjectedMember("Insert", ProjectedMemberType.Method);
            insertMethod.AddParameter("index", new ProjectedMemberTypeReference("System.Int32"));
            insertMethod.AddParameter("item", new ProjectedMemberTypeReference(genericArgument));
            yield return insertMethod;

            ProjectedMember removeAtMethod = new ProjectedMember("RemoveAt", ProjectedMemberType.Method);
            removeAtMethod.AddParameter("index", new ProjectedMemberTypeReference("System.Int32"));
            yield return removeAtMethod;
          }
        }
      }
    }
    /// <summary>
    /// An iterator yielding six members shaped like IReadOnlyDictionary&lt;TKey, TValue&gt;: Count,
    /// Keys, Values, Item, ContainsKey and TryGetValue. It yields nothing unless there are exactly
    /// two non-null generic arguments, with the first as the key type and the second as the value
    /// type.
    /// </summary>
    IEnumerable<ProjectedMember> GetIReadOnlyDictionaryMembers(ITypeInfo iMapViewInterface) {
      if (iMapViewInterface != null) {
        ITypeInfo[] genericArguments = iMapViewInterface.GenericArguments;
        if (genericArguments != null && genericArguments.Length == 2) {
          ITypeInfo firstGenericArgument = genericArguments[0];
          ITypeInfo secondGenericArgument = genericArguments[1];
          if (firstGenericArgument != null && secondGenericArgument != null) {
            yield return new ProjectedMember("Count", ProjectedMemberType.ReadOnlyProperty, new ProjectedMemberTypeReference("System.Int32"));

            // The reference is named without an arity suffix, and the key type is attached as its
            // single generic argument to form IEnumerable of the key type.
            ProjectedMemberTypeReference keysTypeReference = new ProjectedMemberTypeReference("System.Collections.Generic.IEnumerable");
            keysTypeReference.AddGenericArgument(new ProjectedMemberTypeReference(firstGenericArgument));
            yield return new ProjectedMember("Keys", ProjectedMemberType.ReadOnlyProperty, keysTypeReference);

            ProjectedMemberTypeReference valuesTypeReference = new ProjectedMemberTypeReference("System.Collections.Generic.IEnumerable");
            valuesTypeReference.AddGenericArgument(new ProjectedMemberTypeReference(secondGenericArgument));
            yield return new ProjectedMember("Values", ProjectedMemberType.ReadOnlyProperty, valuesTypeReference);

            ProjectedMember itemProperty = new ProjectedMember("Item", ProjectedMemberType.ReadWriteProperty, new ProjectedMemberTypeReference(secondGenericArgument));
            itemProperty.AddParameter("key", new ProjectedMemberTypeReference(firstGenericArgument));
            yield return itemProperty;

            ProjectedMember containsKeyMethod = new ProjectedMember("ContainsKey", ProjectedMemberType.Method, new ProjectedMemberTypeReference("System.Boolean"));
            containsKeyMethod.AddParameter("key", new ProjectedMemberTypeReference(firstGenericArgument));
            yield return containsKeyMethod;

            ProjectedMember tryGetValueMethod = new ProjectedMember("TryGetValue", ProjectedMemberType.Method, new ProjectedMemberTypeReference("System.Boolean"));
            tryGetValueMethod.AddParameter("key", new ProjectedMemberTypeReference(firstGenericArgument));
            // The value parameter is marked Out, so it is described as an out parameter.
            tryGetValueMethod.AddParameter("value", new ProjectedMemberTypeReference(secondGenericArgument), ArgumentDirection.Out);
            yield return tryGetValueMethod;
          }
        }
      }
    }
    /// <summary>
    /// Returns the synthesized members for the first interface, in the order of Interfaces, whose
    /// FullName is IVector`1 or IMapView`2. It also returns a filter that tells callers which of
    /// the type's existing methods correspond to that interface's methods. A null type, a type
    /// outside "Windows", a null interface list or no matching interface all give null for both
    /// results.
    /// </summary>
    public IEnumerable<ProjectedMember> GetProjectedMembers(ITypeInfo type, out Predicate<IMemberInfo> projectionFilter) {
      // Assigned first so that every early return leaves the out filter null.
      projectionFilter = null;
      if (type == null)
        return null;
      if (!IsWindowsAssembly(type))
        return null;
      ITypeInfo[] interfaces = type.Interfaces;
      if (interfaces == null)
        return null;
      foreach (ITypeInfo baseInterface in interfaces) {
        Predicate<IMemberInfo> predicate1 = null;
        Predicate<IMemberInfo> predicate2 = null;

        if (baseInterface != null) {
          // Matching is by exact FullName string, including the arity suffix.
          if (baseInterface.FullName == "Windows.Foundation.Collections.IVector`1") {
            if (predicate1 == null)
              predicate1 = (member) => { return IsProjectedMember(baseInterface, member); };

            // The filter captures this interface, so later checks compare members against its
            // methods and its generic substitutions.
            projectionFilter = predicate1;
            return GetIListMembers(baseInterface);
          }
          if (baseInterface.FullName == "Windows.Foundation.Collections.IMapView`2") {
            if (predicate2 == null)
              predicate2 = (member) => { return IsProjectedMember(baseInterface, member); };

            projectionFilter = predicate2;
            return GetIReadOnlyDictionaryMembers(baseInterface);
          }
        }
      }
      return null;
    }
  }
}
