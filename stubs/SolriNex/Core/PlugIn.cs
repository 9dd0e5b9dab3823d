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
