/*
 * Configures a newly created Active Directory authentication component at design time. After the
 * base designer initializes it, the component is set to create users automatically.
 */
using System.Collections.Generic;
using DevExpress.ExpressApp.Design;
using System.Collections;
using DevExpress.Persistent.Base;

namespace DevExpress.ExpressApp.Security.Design {
    public class AuthenticationActiveDirectoryDesigner : XafModuleDesigner {
        public override void InitializeNewComponent(IDictionary defaultValues) {
            base.InitializeNewComponent(defaultValues);
            // Component can be null here, so the default is applied only when one exists.
            if(Component != null) {
                AuthenticationActiveDirectory auth = ((AuthenticationActiveDirectory)Component);
                auth.CreateUserAutomatically = true;
            }
        }
    }
}
