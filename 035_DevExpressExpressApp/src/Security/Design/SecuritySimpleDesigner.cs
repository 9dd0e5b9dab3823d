/*
 * Chooses a default user type for a newly created simple security component at design time. Among
 * the business class descendants of ISimpleUser, it first tries the class whose simple name equals
 * the default constant. If UserType is still null after that, it takes the first concrete class
 * whose assignment SafeExecutor.TryExecute reports as successful.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Design;
using System.ComponentModel;
using System.Collections;
using DevExpress.Persistent.Base;
using DevExpress.Persistent.Base.Security;

namespace DevExpress.ExpressApp.Security.Design {
    public class SecuritySimpleDesigner : XafModuleDesigner {
        public const string DefaultUserTypeName = "SimpleUser";
        public override void InitializeNewComponent(IDictionary defaultValues) {
            base.InitializeNewComponent(defaultValues);
            if(this.Component != null) {
                SecuritySimple security = (SecuritySimple)this.Component;
                ICollection types;
                types = DesignHelper.FindBusinessClassDescendants<ISimpleUser>(this, false);
                foreach(Type type in types) {
                    // The loop breaks after the first name match whether or not its assignment
                    // succeeded, so the null check below acts as the fallback.
                    if(DefaultUserTypeName == type.Name) {
                        Method m = delegate() { security.UserType = type; };
                        SafeExecutor.TryExecute(m);
                        break;
                    }
                }
                if(security.UserType == null) {
                    foreach(Type type in types) {
                        if(!type.IsInterface && !type.IsAbstract) {
                            Method m = delegate() { security.UserType = type; };
                            if(SafeExecutor.TryExecute(m)) {
                                break;
                            }
                        }
                    }
                }
            }
        }
    }
}
