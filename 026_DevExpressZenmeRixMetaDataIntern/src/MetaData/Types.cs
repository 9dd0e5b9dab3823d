// The add-in's public metadata enums and value classes (DevExpress.ZenmeRix.MetaData), written from their callers.
using System;
using System.Collections.Generic;

namespace DevExpress.ZenmeRix.MetaData {
	[Flags]
	public enum ScopeOptions {
		None = 0,
		LoadAssemblyReferences = 0x1,
		LoadInternalElements = 0x2,
		LoadPrivateElements = 0x4,
		LoadMethodBodies = 0x8,
		SkipInstructionArgumentsParsing = 0x10,
		LoadPDB = 0x20,
		ProcessCsz = 0x40
	}
	[Flags]
	public enum DisplayTextOptions {
		None = 0,
		FullNames = 0x1,
		QualifyNames = 0x2,
		IncludeCustomModifiers = 0x4
	}
	public enum Visibility {
		NotReferenceable,
		Private,
		ProtectedAndInternal,
		Internal,
		Protected,
		ProtectedOrInternal,
		Public,
		FamilyAndAssembly = ProtectedAndInternal,
		Assembly = Internal,
		Family = Protected,
		FamilyOrAssembly = ProtectedOrInternal
	}
	/// <summary>
	/// The variance of a generic parameter (out is covariant, in contravariant).
	/// </summary>
	public enum TypeParameterDirection {
		None,
		Covariant,
		Contravariant
	}
	public enum MetaDataTableType {
		Module, TypeRef, TypeDef, FieldPtr, Field, MethodPtr, MethodDef, ParamPtr, Param, InterfaceImpl, MemberRef,
		Constant, CustomAttribute, FieldMarshal, DeclSecurity, ClassLayout, FieldLayout, StandAloneSig, EventMap, EventPtr,
		Event, PropertyMap, PropertyPtr, Property, MethodSemantics, MethodImpl, ModuleRef, TypeSpec, ImplMap, FieldRVA,
		EncLog, EncMap, Assembly, AssemblyProcessor, AssemblyOS, AssemblyRef, AssemblyRefProcessor, AssemblyRefOS, File,
		ExportedType, ManifestResource, NestedClass, GenericParam, MethodSpec, GenericParamConstraint
	}
	public enum CustomAttributeArgumentType {
		PrimitiveValue,
		EnumElement,
		TypeOfExpression,
		Primitive = PrimitiveValue,
		FieldReference = EnumElement,
		MatadataReference = TypeOfExpression
	}
	/// <summary>
	/// One argument of an attribute; Info names the field or property a named argument sets.
	/// </summary>
	public class CustomAttributeArgument {
		CustomAttributeArgumentType _Type;
		object _Value;
		public CustomAttributeArgument(CustomAttributeArgumentType type, object value) {
			_Type = type;
			_Value = value;
		}
		public CustomAttributeArgumentType Type { get { return _Type; } }
		public object Value { get { return _Value; } }
		public IMetaDataInfo Info { get; set; }
	}
	/// <summary>
	/// Public types always match; the flags add the other visibilities, and namespaces, when any
	/// are added, narrow the match to them.
	/// </summary>
	public class TypeMatchOptions {
		List<string> _Namespaces = new List<string>();
		public bool Private { get; set; }
		public bool Assembly { get; set; }
		public bool Family { get; set; }
		public bool FamilyAndAssembly { get; set; }
		public bool FamilyOrAssembly { get; set; }
		public void AddNamespace(string name) {
			if (!_Namespaces.Contains(name))
				_Namespaces.Add(name);
		}
		public bool MatchesType(ITypeInfo type) {
			if (type == null)
				return false;
			if (_Namespaces.Count > 0 && !_Namespaces.Contains(type.Namespace ?? string.Empty))
				return false;
			switch (type.Visibility) {
				case Visibility.Public:
					return true;
				case Visibility.Private:
					return Private;
				case Visibility.Internal:
					return Assembly;
				case Visibility.Protected:
					return Family;
				case Visibility.ProtectedAndInternal:
					return FamilyAndAssembly;
				case Visibility.ProtectedOrInternal:
					return FamilyOrAssembly;
			}
			return Private;
		}
	}
	public enum ExceptionHandlerType {
		Exception = 0,
		Filter = 1,
		Finally = 2,
		Fault = 4,
		Catch = 8,
		FinallyClause = Finally
	}
	/// <summary>
	/// One exception clause of a method body; ExceptionClassTokenOrFilterOffset holds the catch
	/// class token, or the filter's offset for a filter clause.
	/// </summary>
	public struct ExceptionHandlerData {
		public ExceptionHandlerType Type;
		public int TryOffset;
		public int TryLength;
		public int HandlerOffset;
		public int HandlerLength;
		public uint ExceptionClassTokenOrFilterOffset;
		public string ClassName;
	}
	public class MetaDataException : Exception {
		public MetaDataException(string message) : base(message) {
		}
		public MetaDataException(string message, Exception inner) : base(message, inner) {
		}
	}
	/// <summary>
	/// XAML namespace mappings read from XmlnsDefinition attributes.
	/// </summary>
	public class XmlNamespaces {
		List<XmlNamespace> _Items = new List<XmlNamespace>();
		public void Add(string xmlNamespaceName, string namespaceName, string assemblyName) {
			_Items.Add(new XmlNamespace(xmlNamespaceName, namespaceName, assemblyName));
		}
		public int Count { get { return _Items.Count; } }
		public XmlNamespace this[int index] { get { return _Items[index]; } }
		public string[] GetNamespaces(string xmlNamespaceName) {
			List<string> result = new List<string>();
			foreach (XmlNamespace item in _Items)
				if (item.XmlNamespaceName == xmlNamespaceName)
					result.Add(item.NamespaceName);
			return result.ToArray();
		}
	}
	public class XmlNamespace {
		public XmlNamespace(string xmlNamespaceName, string namespaceName, string assemblyName) {
			XmlNamespaceName = xmlNamespaceName;
			NamespaceName = namespaceName;
			AssemblyName = assemblyName;
		}
		public string XmlNamespaceName { get; private set; }
		public string NamespaceName { get; private set; }
		public string AssemblyName { get; private set; }
	}
}
