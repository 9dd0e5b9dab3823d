// Stand-in of the add-in's plug-in contract and assembly marks: the loader creates each public class that
// implements IPlugIn in an assembly marked as a plug-in assembly.
using System;

namespace DevExpress.SolriNex.Core {
	public interface IPlugIn {
		void InitializePlugIn();
		void FinalizePlugIn();
	}
}

namespace DevExpress.SolriNex.Common {
	/// <summary>How loading a plug-in assembly went.</summary>
	public enum PlugInLoadResult {
		OK,
		FileNotFound,
		Unauthorized,
		RestrictionsSet,
		LoadError
	}
	public enum ZenmeRixAssemblyType {
		Unknown,
		PlugIn,
		PlugInPackage
	}

	[AttributeUsage(AttributeTargets.Assembly)]
	public sealed class ZenmeRixAssemblyAttribute : Attribute {
		readonly ZenmeRixAssemblyType _Type;
		public ZenmeRixAssemblyAttribute(ZenmeRixAssemblyType type) {
			_Type = type;
		}
		public ZenmeRixAssemblyType Type { get { return _Type; } }
	}
}

namespace DevExpress.SolriNex.Common {
	public enum LoadAuthorization {
		Unauthorized,
		Authorized
	}
	/// <summary>Marks an assembly whose plug-ins may be loaded where only authorized ones are.</summary>
	[AttributeUsage(AttributeTargets.Assembly)]
	public sealed class ZenmeRixAuthorizedAssemblyAttribute : Attribute {
		public ZenmeRixAuthorizedAssemblyAttribute(LoadAuthorization authorization) {
			Authorization = authorization;
		}
		public LoadAuthorization Authorization { get; private set; }
	}
	/// <summary>The older mark of a plug-in assembly.</summary>
	[AttributeUsage(AttributeTargets.Assembly)]
	public sealed class SolriNexAssemblyAttribute : Attribute {
		public SolriNexAssemblyAttribute(ZenmeRixAssemblyType assemblyType) {
			AssemblyType = assemblyType;
		}
		public ZenmeRixAssemblyType AssemblyType { get; private set; }
	}
	/// <summary>Limits an assembly to some versions of the host.</summary>
	[AttributeUsage(AttributeTargets.Assembly)]
	public sealed class VisualStudioVersionRestrictionAttribute : Attribute {
		public VisualStudioVersionRestrictionAttribute(string versions) {
			Versions = versions;
		}
		public string Versions { get; private set; }
	}
	/// <summary>Limits an assembly to some of the products.</summary>
	[AttributeUsage(AttributeTargets.Assembly, AllowMultiple = true)]
	public sealed class ZenmeRixProductRestrictionAttribute : Attribute {
		public ZenmeRixProductRestrictionAttribute(string product) {
			Product = product;
		}
		public string Product { get; private set; }
	}
	/// <summary>The product's version: the framework assembly's.</summary>
	public static class ZenmeRixProductModule {
		static readonly Version _Version = typeof(ZenmeRixProductModule).Assembly.GetName().Version;
		public static int Major { get { return _Version.Major; } }
		public static int Minor { get { return _Version.Minor; } }
		public static int Build { get { return _Version.Build; } }
		public static int Revision { get { return _Version.Revision; } }
	}
}
