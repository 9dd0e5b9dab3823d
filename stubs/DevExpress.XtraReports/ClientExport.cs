// Stand-in for the printing engine's client-export hooks: how bindings, shapes and lines of a report are described to a remote designer.
using DevExpress.XtraPrinting;

namespace DevExpress.Xpf.Printing.Native {
	public interface IClientBindingExportHelper {
		bool CanBindOnClient(object component);
		string SaveToStringDefaultClientBinding(object component);
		string GetDefaultBindingPropertyName(object component);
	}
	public interface IClientXRShapeExportService {
		bool IsShape(IBrickOwner brickOwner);
		string GetShapeProperties(IBrickOwner brickOwner);
	}
	public interface IClientXRLineExportService {
		bool IsLine(IBrickOwner brickOwner);
		string GetLineProperties(IBrickOwner brickOwner);
	}
}
