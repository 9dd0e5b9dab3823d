// Missing own part: the resolver's declarations of referenced assemblies' types, read from their metadata as compact elements
// (one model an assembly: its namespaces, and each type built with its members when a name first asks for it).
using System;
using System.Collections.Generic;
using System.IO;
using DevExpress.ZenmeRix.MetaData;

namespace DevExpress.SolriNex.StructuralParser {
	internal static class ReferencedAssemblyTypes {
		class AssemblyTypes {
			public IMetaDataScope Scope;
			/// <summary>The assembly its elements come from (their file, as a decompiler asks for it).</summary>
			public MetaDataAssemblyModel Model;
			public readonly LiteElementCollection Namespaces = new LiteElementCollection();
			public readonly Dictionary<string, ITypeElement> Types = new Dictionary<string, ITypeElement>();
		}
		static readonly Dictionary<string, AssemblyTypes> _Assemblies = new Dictionary<string, AssemblyTypes>(StringComparer.OrdinalIgnoreCase);

		/// <summary>The files of the assemblies a project compiles against: its references and the core library, which every project has.</summary>
		static IEnumerable<string> AssemblyPaths(IElement start) {
			ProjectElement project = start == null ? null : start.Project as ProjectElement;
			if (project != null)
				foreach (object reference in project.AssemblyReferences) {
					AssemblyReference assembly = reference as AssemblyReference;
					if (assembly != null && !assembly.IsProjectReference && File.Exists(assembly.FilePath))
						yield return assembly.FilePath;
				}
			yield return typeof(object).Assembly.Location;
		}
		static AssemblyTypes GetAssembly(string path) {
			lock (_Assemblies) {
				AssemblyTypes result;
				if (!_Assemblies.TryGetValue(path, out result)) {
					result = new AssemblyTypes { Scope = ScopeManager.FromFile(path, ScopeOptions.None) };
					result.Model = new MetaDataAssemblyModel(new AssemblyReference(Path.GetFileNameWithoutExtension(path)) { FilePath = path });
					_Assemblies.Add(path, result);
				}
				return result;
			}
		}
		/// <summary>The declaration of the first of the full names that a referenced assembly declares (arity type parameters: List`1 for List&lt;T&gt;).</summary>
		public static ITypeElement Find(IElement start, IEnumerable<string> fullNames, int arity) {
			foreach (string path in AssemblyPaths(start)) {
				AssemblyTypes assembly = GetAssembly(path);
				if (assembly.Scope == null || assembly.Scope.Module == null)
					continue;
				foreach (string fullName in fullNames) {
					string metaDataName = arity > 0 ? fullName + "`" + arity : fullName;
					lock (assembly) {
						ITypeElement type;
						if (!assembly.Types.TryGetValue(metaDataName, out type)) {
							ITypeInfo info = assembly.Scope.Module.GetType(metaDataName);
							// the module finds a name without a namespace in any namespace: only the type of that very full name is meant
							if (info != null && (info.FullName ?? string.Empty).Replace('+', '.') != metaDataName)
								info = null;
							type = info == null || info.IsNested && info.Visibility != Visibility.Public ? null : Build(assembly, info);
							assembly.Types.Add(metaDataName, type);
						}
						if (type != null)
							return type;
					}
				}
			}
			return null;
		}
		/// <summary>The type in its namespace, with its members (its nested types come with it).</summary>
		static ITypeElement Build(AssemblyTypes assembly, ITypeInfo info) {
			LiteMetaDataConverter converter = new LiteMetaDataConverter();
			LiteModelUtils.RequestMetaDataNamespace(assembly.Namespaces, Outermost(info).Namespace);
			foreach (object item in assembly.Namespaces) {
				LiteMetaDataNamespaceElement root = item as LiteMetaDataNamespaceElement;
				if (root != null && root.AssemblyModel == null)
					root.SetAssemblyModel(assembly.Model);
			}
			ITypeElement type = converter.BuildType(assembly.Namespaces, info);
			LiteMetaDataTypeElement element = type as LiteMetaDataTypeElement;
			if (element != null) {
				List<IMemberInfo> members = new List<IMemberInfo>();
				members.AddRange(info.Fields);
				members.AddRange(info.Properties);
				members.AddRange(info.Events);
				foreach (IMethodInfo method in info.Methods)
					if (!method.IsPropertyGetter && !method.IsPropertySetter && !method.IsEventAddOn && !method.IsEventRemoveOn)
						members.Add(method);
				converter.BuildTypeChildren(element, info, members, null);
			}
			return type;
		}
		static ITypeInfo Outermost(ITypeInfo info) {
			while (info.IsNested && info.ParentType != null)
				info = info.ParentType;
			return info;
		}
		/// <summary>
		/// The generic type with the reference's type arguments in place of its type parameters (List&lt;T&gt; referred to as
		/// List&lt;decimal&gt;): a copy that keeps the type as its generic template.
		/// </summary>
		public static ITypeElement Activate(ITypeElement type, ITypeReferenceExpression reference) {
			LiteElement lite = type as LiteElement;
			if (lite == null || reference == null || !type.IsGeneric || type.TypeParameters.Count != reference.TypeArguments.Count)
				return type;
			ITypeElement result = lite.Clone(new ElementCloneOptions { KeepAccessSpecifierTemplate = true }) as ITypeElement;
			((LiteElement)result).SetParent(lite.Parent);
			for (int i = 0; i < result.TypeParameters.Count; i++) {
				((IElementModifier)result.TypeParameters[i]).SetName(reference.TypeArguments[i].FullSignature);
				LiteMetaDataTypeParameterElement parameter = result.TypeParameters[i] as LiteMetaDataTypeParameterElement;
				if (parameter != null)
					parameter.ActivatedType = reference.TypeArguments[i];
			}
			return result;
		}
	}
}
