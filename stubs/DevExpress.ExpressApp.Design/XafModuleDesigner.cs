// Stand-in for the ExpressApp design-time base of the module and security component designers.
using System.ComponentModel.Design;

namespace DevExpress.ExpressApp.Design {
    public class XafModuleDesigner : ComponentDesigner {
    }
}
