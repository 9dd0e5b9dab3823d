/*
 * Assembly-level infos for a metadata scope: the scope's own assembly, its references to other
 * assemblies, and a placeholder for references that cannot be found. AssemblyInfo and
 * AssemblyReferenceInfo each look up their row by token and register themselves as its ParentInfo,
 * then read names and versions from it. Resolving a reference goes through the scope to an
 * IAssemblyResolver. DefaultAssemblyResolver searches the GAC and folders, then opens the file
 * with ScopeManager.FromFile, passing itself along so that the new scope resolves its own
 * references the same way. AssemblyNameHelper formats the display full name used by both infos.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Text;
using DevExpress.ZenmeRix.MetaData.Internal.Rows;
using DevExpress.ZenmeRix.MetaData.Helpers;
using DevExpress.ZenmeRix.MetaData.Internal;
using DevExpress.ZenmeRix.MetaData.Interop;

namespace DevExpress.ZenmeRix.MetaData.Internal.Info {
	internal class AssemblyInfo : BaseInfo, IAssemblyInfo {
		MetaDataAssemblyRow m_Row;
		ManifestResourceInfo[] m_ManifestResources;
		public AssemblyInfo(MetaDataScope scope, uint token) : base(scope, token) {
			// The token must name an Assembly row; any other row type makes the cast throw.
			m_Row = (MetaDataAssemblyRow)Scope.FindRowByToken(token);
			m_Row.ParentInfo = this;
		}
		public override string Name { get { return m_Row.Name; } }
		public string FullName { get { return AssemblyNameHelper.GetFullName(Name, Version, Culture, PublicKeyToken); } }
		public Version Version { get { return m_Row.Version; } }
		public string Culture { get { return m_Row.Culture; } }
		public byte[] PublicKey { get { return m_Row.PublicKey; } }
		public byte[] PublicKeyToken { get { return m_Row.PublicKeyToken; } }
		public uint HashAlgorithm { get { return m_Row.HashAlgorithm; } }
		public uint Flags { get { return m_Row.Flags; } }
		public bool IsUnresolved { get { return false; } }
		/// <summary>
		/// A scope reads one module, so the manifest module and the module list are both that
		/// module; Modules builds a new one-element array on each call.
		/// </summary>
		public IModuleInfo ManifestModule { get { return Scope.Module; } }
		public IModuleInfo[] Modules { get { return new IModuleInfo[] { Scope.Module }; } }
		public string[] Files {
			get {
				List<string> result = new List<string>();
				// Tokens that do not lead to a File row are skipped.
				foreach (uint token in m_Row.Files) {
					MetaDataFileRow row = Scope.FindRowByToken(token) as MetaDataFileRow;
					if (row != null)
						result.Add(row.Name);
				}
				return result.ToArray();
			}
		}
		public IManifestResourceInfo[] ManifestResources {
			get {
				// Built on first use and cached, with one info per ManifestResource token of the
				// row.
				if (m_ManifestResources == null) {
					m_ManifestResources = new ManifestResourceInfo[m_Row.ManifestResources.Length];
					for (int i = 0; i < m_ManifestResources.Length; i++)
						m_ManifestResources[i] = new ManifestResourceInfo(Scope, m_Row.ManifestResources[i], this);
				}
				return m_ManifestResources;
			}
		}
		/// <summary>
		/// The public type of this assembly's module with the given full name.
		/// </summary>
		public TypeInfo GetType(string typeName) {
			ModuleInfo module = Scope.Module;
			// Returns null when the scope has no module.
			return module == null ? null : module.GetType(typeName);
		}
		ITypeInfo IAssemblyInfo.GetType(string name) {
			return GetType(name);
		}
		public ITypeInfo[] GetTypes() {
			ModuleInfo module = Scope.Module;
			return module == null ? MemoryHelper.EmptyTypeArray : module.GetTypes();
		}
		public ITypeInfo[] GetExportedTypes() {
			return GetExportedTypes(Scope.GetTable(MetaDataTableType.ExportedType).Rows);
		}
		/// <summary>
		/// The types the ExportedType rows name: forwarded ones are looked up in the assembly they
		/// are forwarded to, and those that cannot be found are left out.
		/// </summary>
		internal TypeInfo[] GetExportedTypes(MetaDataTableRow[] rows) {
			List<TypeInfo> result = new List<TypeInfo>();
			ModuleInfo module = Scope.Module;
			foreach (MetaDataTableRow item in rows) {
				MetaDataExportedTypeRow row = item as MetaDataExportedTypeRow;
				if (row == null || module == null)
					continue;
				// Only rows whose Implementation is an AssemblyRef token are followed; rows that
				// point to a File or to another ExportedType are skipped.
				if (MetaDataToken.TypeFromToken(row.Implementation) != MetaDataToken.mdtAssemblyRef)
					continue;
				// Every reference whose token equals Implementation is tried, and each one that
				// resolves and contains the name adds a type.
				foreach (AssemblyReferenceInfo reference in module.AssemblyReferences) {
					if (reference.Token != row.Implementation)
						continue;
					AssemblyInfo assembly = reference.Resolve();
					// The lookup uses the all-match options, and a reference that cannot be
					// resolved just gives no type.
					TypeInfo type = assembly == null || assembly.Scope.Module == null ? null : assembly.Scope.Module.GetType(row.Name, TypeInfo.CreateAllMatchOptions());
					if (type != null)
						result.Add(type);
				}
			}
			return result.ToArray();
		}
		public ICustomAttributeInfo[] GetCustomAttributes(bool inherited) {
			// Attributes come from the Assembly row's own CustomAttribute tokens, resolved in the
			// scope's module.
			return CustomAttributeInfo.GetCustomAttributes(Scope.Module, m_Row.CustomAttributes);
		}
		public bool IsDefined(string attribute, bool inherited) {
			return CustomAttributeInfo.IsDefined(GetCustomAttributes(inherited), attribute);
		}
		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			// FullNames selects the full display name; without that flag only the simple name is
			// written.
			builder.Append((options & DisplayTextOptions.FullNames) == DisplayTextOptions.FullNames ? FullName : Name);
		}
	}

	/// <summary>
	/// A reference to another assembly; Resolve finds and opens it through the scope's resolver,
	/// by full name first, then by name alone.
	/// </summary>
	internal class AssemblyReferenceInfo : ModuleItem, IAssemblyReferenceInfo {
		MetaDataAssemblyRefRow m_Row;
		AssemblyInfo m_Resolved;
		public AssemblyReferenceInfo(MetaDataScope scope, uint token, ModuleInfo module) : base(scope, token, module) {
			m_Row = (MetaDataAssemblyRefRow)Scope.FindRowByToken(token);
			m_Row.ParentInfo = this;
		}
		public override string Name { get { return m_Row.Name; } }
		public string FullName { get { return AssemblyNameHelper.GetFullName(Name, Version, Culture, PublicKeyToken); } }
		public Version Version { get { return m_Row.Version; } }
		public string Culture { get { return m_Row.Culture; } }
		public byte[] PublicKeyToken { get { return m_Row.PublicKeyToken; } }
		public uint Flags { get { return m_Row.Flags; } }
		public bool Resolved { get { return m_Resolved != null; } }
		public AssemblyInfo Resolve() {
			// A non-null result is cached, while a null result is asked for again on each call.
			if (m_Resolved == null) {
				m_Resolved = Scope.ResolveAssembly(this, false) as AssemblyInfo;
				if (m_Resolved == null)
					m_Resolved = Scope.ResolveAssembly(this, true) as AssemblyInfo;
			}
			return m_Resolved;
		}
		IAssemblyInfo IAssemblyReferenceInfo.Resolve() {
			return Resolve();
		}
		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			builder.Append((options & DisplayTextOptions.FullNames) == DisplayTextOptions.FullNames ? FullName : Name);
		}
	}

	/// <summary>
	/// Stands for a referenced assembly that could not be found: names only, no types.
	/// </summary>
	internal class UnresolvedAssemblyInfo : IAssemblyInfo {
		AssemblyReferenceInfo m_Reference;
		public UnresolvedAssemblyInfo(AssemblyReferenceInfo reference) {
			m_Reference = reference;
		}
		public string Name { get { return m_Reference.Name; } }
		public string FullName { get { return m_Reference.FullName; } }
		public Version Version { get { return m_Reference.Version; } }
		public string Culture { get { return m_Reference.Culture; } }
		/// <summary>
		/// Values the reference row does not carry come back as empty or zero; the arrays are new
		/// on each call.
		/// </summary>
		public byte[] PublicKey { get { return new byte[0]; } }
		public byte[] PublicKeyToken { get { return m_Reference.PublicKeyToken; } }
		public uint HashAlgorithm { get { return 0; } }
		public uint Flags { get { return m_Reference.Flags; } }
		public IModuleInfo[] Modules { get { return new IModuleInfo[0]; } }
		public IModuleInfo ManifestModule { get { return null; } }
		public IManifestResourceInfo[] ManifestResources { get { return new IManifestResourceInfo[0]; } }
		public string[] Files { get { return new string[0]; } }
		public ITypeInfo GetType(string name) { return null; }
		public ITypeInfo[] GetTypes() { return MemoryHelper.EmptyTypeArray; }
		public ITypeInfo[] GetExportedTypes() { return MemoryHelper.EmptyTypeArray; }
		public bool IsUnresolved { get { return true; } }
		public IMetaDataScope Scope { get { return m_Reference.Scope; } }
		public ICustomAttributeInfo[] GetCustomAttributes(bool inherited) { return MemoryHelper.EmptyCustomAttributeArray; }
		public bool IsDefined(string attribute, bool inherited) { return false; }
		public void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			builder.Append((options & DisplayTextOptions.FullNames) == DisplayTextOptions.FullNames ? FullName : Name);
		}
		/// <summary>
		/// The option-less form returns the name directly without building text.
		/// </summary>
		public string GetDisplayText() { return Name; }
		public string GetDisplayText(DisplayTextOptions options) {
			StringBuilder builder = new StringBuilder();
			BuildDisplayText(builder, options);
			return builder.ToString();
		}
	}

	/// <summary>
	/// Finds a referenced assembly beside the referencing one, in the framework directory or in
	/// the global assembly cache, and opens it through the ScopeManager.
	/// </summary>
	internal class DefaultAssemblyResolver : IAssemblyResolver {
		/// <summary>
		/// The folder of the referencing scope's file, or null when the scope has no location.
		/// </summary>
		static string GetFolder(IAssemblyReferenceInfo reference) {
			IMetaDataScope scope = reference.Scope;
			if (scope == null || string.IsNullOrEmpty(scope.Location))
				return null;
			return Path.GetDirectoryName(scope.Location);
		}
		IAssemblyInfo Open(string path, ScopeOptions options) {
			if (string.IsNullOrEmpty(path))
				return null;
			// The new scope gets this resolver, so its references are resolved the same way.
			IMetaDataScope scope = ScopeManager.FromFile(path, options, this);
			return scope == null ? null : scope.Assembly;
		}
		public IAssemblyInfo Resolve(IAssemblyReferenceInfo reference, ScopeOptions options) {
			// Exact lookup: the GAC by full name first, then the referencing assembly's folder by
			// simple name.
			string path = DevExpress.ZenmeRix.AssemblyResolver.Resolver.FindAssemblyInGac(reference.FullName);
			if (string.IsNullOrEmpty(path))
				path = DevExpress.ZenmeRix.AssemblyResolver.Resolver.FindAssemblyInFolder(GetFolder(reference), reference.Name);
			return Open(path, options);
		}
		public IAssemblyInfo ResolvePartial(IAssemblyReferenceInfo reference, ScopeOptions options) {
			// Partial lookup reverses the order: the referencing folder first, then a search by
			// simple name alone.
			string path = DevExpress.ZenmeRix.AssemblyResolver.Resolver.FindAssemblyInFolder(GetFolder(reference), reference.Name);
			if (string.IsNullOrEmpty(path))
				path = DevExpress.ZenmeRix.AssemblyResolver.Resolver.FindAssemblyByName(reference.Name);
			return Open(path, options);
		}
	}
}
namespace DevExpress.ZenmeRix.MetaData.Helpers {
	internal static class AssemblyNameHelper {
		/// <summary>
		/// "Name, Version=1.2.3.4, Culture=neutral, PublicKeyToken=0123456789abcdef" (null token
		/// when there is none).
		/// </summary>
		public static string GetFullName(string name, Version version, string culture, byte[] publicKeyToken) {
			StringBuilder builder = new StringBuilder(name);
			if (version != null)
				builder.Append(", Version=").Append(version);
			builder.Append(", Culture=").Append(string.IsNullOrEmpty(culture) ? "neutral" : culture);
			builder.Append(", PublicKeyToken=");
			if (publicKeyToken == null || publicKeyToken.Length == 0)
				builder.Append("null");
			else
				foreach (byte b in publicKeyToken)
					builder.Append(b.ToString("x2"));
			return builder.ToString();
		}
	}

}
