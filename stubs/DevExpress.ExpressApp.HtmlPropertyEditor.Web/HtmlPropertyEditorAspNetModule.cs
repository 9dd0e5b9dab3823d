// Stand-in for the ExpressApp HTML property editor web module: the component its module designer is made for.
using System.ComponentModel;
using System.ComponentModel.Design;

namespace DevExpress.ExpressApp.HtmlPropertyEditor.Web {
    [Designer("DevExpress.ExpressApp.HtmlPropertyEditor.Web.Design.HtmlPropertyEditorAspNetModuleDesigner, DevExpress.ExpressApp.HtmlPropertyEditor.Web.Design", typeof(IDesigner))]
    public class HtmlPropertyEditorAspNetModule : Component {
    }
}
