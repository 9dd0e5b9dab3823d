using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Runtime.InteropServices;
using DevExpress.ZenmeRix.MetaData.Internal;
using TypeInfo = DevExpress.ZenmeRix.MetaData.Internal.Info.TypeInfo;
using DevExpress.ZenmeRix.MetaData.Internal.Info;
using DevExpress.ZenmeRix.MetaData.Internal.Rows;
using DevExpress.ZenmeRix.MetaData.Interop;
using DevExpress.ZenmeRix.MetaData.Signatures;

namespace DevExpress.ZenmeRix.MetaData {
	/// <summary>
	/// Opens metadata scopes and keeps the open ones, one a file and set of options. Method bodies
	/// are always readable (they are read on first use); a scope opened with LoadPDB, as the
	/// decompiler opens them, is a full one with private and internal members too.
	/// </summary>
	public static class ScopeManager {
		const ScopeOptions FullScope = ScopeOptions.LoadPrivateElements | ScopeOptions.LoadInternalElements;
		static readonly object _Lock = new object();
		static readonly Dictionary<string, MetaDataScope> _Scopes = new Dictionary<string, MetaDataScope>(StringComparer.OrdinalIgnoreCase);
		static readonly List<MetaDataScope> _LoadedScopes = new List<MetaDataScope>();
		public static Version FrameworkVersion { get { return Environment.Version; } }
		public static IMetaDataScope FromFile(string path, ScopeOptions options, IAssemblyResolver resolver) {
			if (string.IsNullOrEmpty(path) || !File.Exists(path))
				return null;
			string fullPath = Path.GetFullPath(path);
			options |= ScopeOptions.LoadMethodBodies;
			if ((options & ScopeOptions.LoadPDB) == ScopeOptions.LoadPDB)
				options |= FullScope;
			string key = GetKey(fullPath, options);
			lock (_Lock) {
				MetaDataScope scope;
				if (_Scopes.TryGetValue(key, out scope))
					return scope;
				scope = new MetaDataScope(fullPath, resolver, options);
				_Scopes[key] = scope;
				return scope;
			}
		}
		public static IMetaDataScope FromFile(string path, ScopeOptions options) {
			return FromFile(path, options, null);
		}
		public static IMetaDataScope FromFile(string path) {
			return FromFile(path, ScopeOptions.None, null);
		}
		/// <summary>
		/// The scope of a framework assembly known by its simple name, such as "System.Xml".
		/// </summary>
		public static IMetaDataScope FromPartialName(string partialName, ScopeOptions options) {
			return FromFile(DevExpress.ZenmeRix.AssemblyResolver.Resolver.FindAssemblyByName(partialName), options, null);
		}
		public static IMetaDataScope[] OpenScopes {
			get {
				lock (_Lock) {
					return new List<MetaDataScope>(_Scopes.Values).ToArray();
				}
			}
		}
		static string GetKey(string path, ScopeOptions options) {
			return path + "|" + (int)(options & ~(ScopeOptions.LoadPDB | ScopeOptions.ProcessCsz));
		}
		static string GetKey(MetaDataScope scope) {
			ScopeOptions options = ScopeOptions.LoadMethodBodies;
			if (scope.IsAssemblyReferencesLoaded)
				options |= ScopeOptions.LoadAssemblyReferences;
			if (scope.LoadInternalMembers)
				options |= ScopeOptions.LoadInternalElements;
			if (scope.LoadPrivateMembers)
				options |= ScopeOptions.LoadPrivateElements;
			if (scope.SkipInstructionArgumentsParsing)
				options |= ScopeOptions.SkipInstructionArgumentsParsing;
			return GetKey(scope.Location, options);
		}
		/// <summary>
		/// Closes every open scope and forgets it (the structural parser calls it when a parse ends, to release what
		/// the parse read); a later request opens the file again.
		/// </summary>
		public static void ClearAll() {
			List<MetaDataScope> scopes;
			lock (_Lock) {
				scopes = new List<MetaDataScope>(_Scopes.Values);
				_Scopes.Clear();
				_LoadedScopes.Clear();
			}
			foreach (MetaDataScope scope in scopes)
				scope.Close(true);
		}
		internal static void OnScopeOpened(MetaDataScope scope) {
			lock (_Lock) {
				if (!string.IsNullOrEmpty(scope.Location))
					_Scopes[GetKey(scope)] = scope;
			}
		}
		internal static void OnScopeClosed(MetaDataScope scope) {
			lock (_Lock) {
				MetaDataScope open;
				if (!string.IsNullOrEmpty(scope.Location) && _Scopes.TryGetValue(GetKey(scope), out open) && open == scope)
					_Scopes.Remove(GetKey(scope));
				_LoadedScopes.Remove(scope);
			}
		}
		internal static void OnScopeLoaded(MetaDataScope scope) {
			lock (_Lock) {
				if (!_LoadedScopes.Contains(scope))
					_LoadedScopes.Add(scope);
			}
		}
		internal static void OnScopeUnloaded(MetaDataScope scope) {
			lock (_Lock) {
				_LoadedScopes.Remove(scope);
			}
		}
	}

	/// <summary>
	/// Matches member references to members: by name, declaring type and signature.
	/// </summary>
	public static class MemberRefHelper {
		static ITypeInfo Real(ITypeInfo type) {
			if (type == null)
				return null;
			ITypeInfo resolved = type.Resolve();
			return resolved ?? type;
		}
		/// <summary>
		/// Types match by full name; generic parameters by position, and generic instances by
		/// definition and arguments.
		/// </summary>
		/// <summary>
		/// 0: no generic parameter; 1: a type's (!0); 2: a method's (!!0); 3: one of either kind (a
		/// parameter whose owner is not known here, as in a reference's signature read outside a
		/// generic method).
		/// </summary>
		static int GenericParameterKind(ITypeInfo type) {
			if (type is Internal.Signatures.GenericMVarTypeElement)
				return 2;
			if (type is Internal.Signatures.GenericVarTypeElement)
				return 1;
			if (type is Internal.Signatures.DefaultGenericParamInfo || type.IsGenericParameter)
				return 3;
			return 0;
		}
		public static bool TypesAreEqual(ITypeInfo first, ITypeInfo second) {
			if (first == null || second == null)
				return first == second;
			// the shape first: a reference, pointer or array of a generic parameter is no generic parameter itself
			if (first.IsByRef != second.IsByRef || first.IsPointer != second.IsPointer || first.IsArray != second.IsArray)
				return false;
			if (first.HasElementType && second.HasElementType)
				return TypesAreEqual(first.ElementType, second.ElementType);
			int firstKind = GenericParameterKind(first);
			int secondKind = GenericParameterKind(second);
			if (firstKind != 0 || secondKind != 0)
				return firstKind != 0 && secondKind != 0 && (firstKind == secondKind || firstKind == 3 || secondKind == 3) &&
					first.GenericParameterIndex == second.GenericParameterIndex;
			ITypeInfo[] firstArguments = first.IsGeneric && !first.IsGenericDefinition ? first.GenericArguments : null;
			ITypeInfo[] secondArguments = second.IsGeneric && !second.IsGenericDefinition ? second.GenericArguments : null;
			if (firstArguments != null && secondArguments != null && firstArguments.Length == secondArguments.Length) {
				for (int i = 0; i < firstArguments.Length; i++)
					if (!TypesAreEqual(firstArguments[i], secondArguments[i]))
						return false;
				ITypeInfo firstDefinition = first.GenericDefinition ?? first;
				ITypeInfo secondDefinition = second.GenericDefinition ?? second;
				return firstDefinition.FullName == secondDefinition.FullName;
			}
			return first.FullName == second.FullName;
		}
		public static bool MatchTypes(ITypeInfo first, ITypeInfo second) {
			if (first == null || second == null)
				return false;
			return TypesAreEqual(Real(first), Real(second));
		}
		public static bool MethodSignaturesAreEqual(IMethodSignature first, IMethodSignature second) {
			if (first == null || second == null)
				return first == second;
			if (first.HasThis != second.HasThis || first.GenericParameterCount != second.GenericParameterCount)
				return false;
			IParameterSignature[] firstParameters = first.Parameters;
			IParameterSignature[] secondParameters = second.Parameters;
			if (firstParameters.Length != secondParameters.Length)
				return false;
			for (int i = 0; i < firstParameters.Length; i++)
				if (!TypesAreEqual(firstParameters[i].Type, secondParameters[i].Type))
					return false;
			return TypesAreEqual(first.ReturnType.Type, second.ReturnType.Type);
		}
		public static bool MethodCorrespondsToMethodRef(IMethodInfo method, IMemberRefInfo memberRef) {
			if (method == null || memberRef == null || method.Name != memberRef.Name)
				return false;
			return MethodSignaturesAreEqual(method.Signature, memberRef.Signature as IMethodSignature);
		}
		/// <summary>
		/// The field or method of parentType (or of its base types) that the reference names.
		/// </summary>
		public static IMetaDataInfo GetMemberByMemberRef(IMemberRefInfo memberRef, ITypeInfo parentType) {
			ITypeInfo type = Real(parentType);
			int depth = 0;
			while (type != null && depth++ < 64) {
				if (memberRef.Signature is IMethodSignature) {
					IMethodInfo method = type.FindMethod(delegate(IMethodInfo item) { return MethodCorrespondsToMethodRef(item, memberRef); });
					if (method != null)
						return method;
				} else {
					IFieldInfo field = type.FindField(delegate(IFieldInfo item) { return item.Name == memberRef.Name; });
					if (field != null)
						return field;
				}
				type = Real(type.BaseType);
			}
			return null;
		}
	}
}
namespace DevExpress.ZenmeRix.MetaData.Helpers {
	/// <summary>
	/// The info of any token of a scope, as IL operands and attribute parents name them.
	/// </summary>
	internal static class MetaDataResolver {
		static TypeInfo GetOwnerType(MetaDataScope scope, uint typeRid) {
			if (typeRid == 0 || scope.Module == null)
				return null;
			return scope.Module.GetType(MetaDataToken.TokenFromRid(typeRid, MetaDataToken.mdtTypeDef));
		}
		public static IMetaDataInfo GetInfo(MetaDataScope scope, uint token, IMethodInfo methodOwner) {
			uint rid = MetaDataToken.RidFromToken(token);
			if (rid == 0)
				return null;
			ModuleInfo module = scope.Module;
			switch (MetaDataToken.TypeFromToken(token)) {
				case MetaDataToken.mdtAssembly:
					return scope.Assembly;
				case MetaDataToken.mdtModule:
					return module;
				case MetaDataToken.mdtTypeDef:
				case MetaDataToken.mdtTypeRef:
					return module.GetType(token);
				case MetaDataToken.mdtMethodDef: {
						TypeInfo owner = GetOwnerType(scope, scope.MetaData.TableStream.GetMethodOwner(rid));
						return owner == null ? null : owner.GetMethod(token);
					}
				case MetaDataToken.mdtFieldDef: {
						TypeInfo owner = GetOwnerType(scope, scope.MetaData.TableStream.GetFieldOwner(rid));
						return owner == null ? null : owner.GetField(token);
					}
				case MetaDataToken.mdtTypeSpec: {
						TypeSpecInfo spec = new TypeSpecInfo(scope, token, module);
						spec.SetMethodOwner(methodOwner);
						spec.SetOwner(methodOwner == null ? null : methodOwner.ParentType as TypeInfo);
						return spec;
					}
				case MetaDataToken.mdtMemberRef:
				case MetaDataToken.mdtMethodSpec: {
						MetaDataTableRow row = scope.FindRowByToken(token);
						if (row == null)
							return null;
						if (row.ParentInfo != null)
							return row.ParentInfo;
						IMetaDataInfo info = RowHelper.CreateInfo(row, scope, token, methodOwner);
						MethodSpecInfo methodSpec = info as MethodSpecInfo;
						if (methodSpec != null && methodOwner != null) {
							methodSpec.SetMethodOwner(methodOwner);
							methodSpec.SetOwner(methodOwner.ParentType as TypeInfo);
						}
						return info;
					}
			}
			return null;
		}
	}
}
namespace DevExpress.ZenmeRix.AssemblyResolver {
	/// <summary>
	/// Finds assembly files: in the global assembly cache (Mono's lib/mono/gac or the .NET
	/// Framework's), beside the framework's own assemblies, or in a folder.
	/// </summary>
	public static class Resolver {
		static string RuntimeDirectory {
			get { return Path.GetDirectoryName(typeof(object).Assembly.Location); }
		}
		static IEnumerable<string> GacRoots {
			get {
				string mono = Path.GetFullPath(Path.Combine(RuntimeDirectory, Path.Combine("..", "gac")));
				if (Directory.Exists(mono))
					yield return mono;
				string windows = Environment.GetFolderPath(Environment.SpecialFolder.Windows);
				if (!string.IsNullOrEmpty(windows)) {
					foreach (string gac in new string[] { @"Microsoft.NET\assembly\GAC_MSIL", @"Microsoft.NET\assembly\GAC_32", @"Microsoft.NET\assembly\GAC_64", @"assembly\GAC_MSIL", @"assembly\GAC" }) {
						string path = Path.Combine(windows, gac);
						if (Directory.Exists(path))
							yield return path;
					}
				}
			}
		}
		static string Token(AssemblyName name) {
			byte[] token = name.GetPublicKeyToken();
			if (token == null || token.Length == 0)
				return null;
			return BitConverter.ToString(token).Replace("-", string.Empty).ToLowerInvariant();
		}
		/// <summary>
		/// The GAC file of the assembly with this full name; an empty string when there is none. A
		/// name without a version takes the highest one there.
		/// </summary>
		public static string FindAssemblyInGac(string fullName) {
			if (string.IsNullOrEmpty(fullName))
				return string.Empty;
			AssemblyName name;
			try {
				name = new AssemblyName(fullName);
			} catch (Exception) {
				return string.Empty;
			}
			string token = Token(name);
			foreach (string root in GacRoots) {
				string folder = Path.Combine(root, name.Name);
				if (!Directory.Exists(folder))
					continue;
				string best = null;
				Version bestVersion = null;
				foreach (string versionFolder in Directory.GetDirectories(folder)) {
					// Mono names them "4.0.0.0__b77a5c561934e089", the .NET Framework "v4.0_4.0.0.0__b77a5c561934e089".
					string[] parts = Path.GetFileName(versionFolder).Split('_');
					if (parts.Length < 3)
						continue;
					string versionText = parts[0].StartsWith("v") && parts.Length > 3 ? parts[1] : parts[0];
					string folderToken = parts[parts.Length - 1];
					Version version;
					try {
						version = new Version(versionText);
					} catch (Exception) {
						continue;
					}
					if (token != null && !string.Equals(folderToken, token, StringComparison.OrdinalIgnoreCase))
						continue;
					if (name.Version != null && version != name.Version)
						continue;
					string file = Path.Combine(versionFolder, name.Name + ".dll");
					if (File.Exists(file) && (bestVersion == null || version > bestVersion)) {
						best = file;
						bestVersion = version;
					}
				}
				if (best != null)
					return best;
			}
			// Mono keeps the core library beside the runtime, not in its GAC.
			string runtimeFile = FindAssemblyInFolder(RuntimeDirectory, name.Name);
			if (!string.IsNullOrEmpty(runtimeFile)) {
				AssemblyName found = AssemblyName.GetAssemblyName(runtimeFile);
				if ((name.Version == null || found.Version == name.Version) && (token == null || token == Token(found)))
					return runtimeFile;
			}
			return string.Empty;
		}
		/// <summary>
		/// name.dll or name.exe in the folder; an empty string when there is neither.
		/// </summary>
		public static string FindAssemblyInFolder(string folder, string name) {
			if (string.IsNullOrEmpty(folder) || string.IsNullOrEmpty(name) || !Directory.Exists(folder))
				return string.Empty;
			foreach (string extension in new string[] { ".dll", ".exe" }) {
				string file = Path.Combine(folder, name + extension);
				if (File.Exists(file))
					return file;
			}
			return string.Empty;
		}
		/// <summary>
		/// A framework assembly by simple name: the runtime's own directory, its facades, then the
		/// highest version in the GAC.
		/// </summary>
		public static string FindAssemblyByName(string name) {
			string result = FindAssemblyInFolder(RuntimeDirectory, name);
			if (string.IsNullOrEmpty(result))
				result = FindAssemblyInFolder(Path.Combine(RuntimeDirectory, "Facades"), name);
			if (string.IsNullOrEmpty(result))
				result = FindAssemblyInGac(name);
			return result;
		}
	}
}
