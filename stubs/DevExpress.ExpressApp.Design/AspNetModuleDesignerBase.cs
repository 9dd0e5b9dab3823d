// Stand-in for the ExpressApp design-time base of the web module designers: puts the skin files a module names
// into each theme folder of the web project (the skins themselves are blank placeholders in Skins/).
using System.Collections;
using System.IO;
using System.Web.UI.Design;

namespace DevExpress.ExpressApp.Design {
    public abstract class AspNetModuleDesignerBase : XafModuleDesigner {
        protected abstract string[] GetSkinFileNames();
        public override void InitializeNewComponent(IDictionary defaultValues) {
            base.InitializeNewComponent(defaultValues);
            IWebApplication webApplication = (IWebApplication)GetService(typeof(IWebApplication));
            if(webApplication == null)
                return;
            string themesPath = Path.Combine(webApplication.RootProjectItem.PhysicalPath, "App_Themes");
            if(!Directory.Exists(themesPath))
                return;
            string skinsPath = Path.Combine(Path.GetDirectoryName(typeof(AspNetModuleDesignerBase).Assembly.Location), "Skins");
            foreach(string themePath in Directory.GetDirectories(themesPath)) {
                foreach(string skinFileName in GetSkinFileNames()) {
                    string target = Path.Combine(themePath, skinFileName);
                    if(!File.Exists(target))
                        File.Copy(Path.Combine(skinsPath, skinFileName), target);
                }
            }
        }
    }
}
