/*
 * Chooses default user and role types for a newly created complex security component at design
 * time. For each property it searches the business class descendants of the matching interface. It
 * first tries the class whose simple name equals the default constant. If the property is still
 * null after that, it tries the concrete classes in collection order. Every assignment runs
 * through SafeExecutor.TryExecute, so a type that the setter rejects does not end initialization.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Design;
using System.ComponentModel;
using System.Collections;
using DevExpress.Persistent.Base;
using DevExpress.Persistent.Base.Security;

namespace DevExpress.ExpressApp.Security.Design {
    public class SecurityComplexDesigner : XafModuleDesigner {
        public const string DefaultUserTypeName = "User";  
        public const string DefaultRoleTypeName = "Role";
        public override void InitializeNewComponent(IDictionary defaultValues) {
            base.InitializeNewComponent(defaultValues);
            if(this.Component != null) {
                SecurityComplex security = (SecurityComplex)this.Component;
                ICollection types;

                // Only Type.Name is compared, so a class named User in any namespace matches. The
                // loop breaks after the first match even if TryExecute reports failure, and the
                // null check below then covers that case.
                types = DesignHelper.FindBusinessClassDescendants<IUser>(this, false);
                foreach(Type type in types) {
                    if(DefaultUserTypeName == type.Name) {
                        Method m = delegate() { security.UserType = type; };
                        SafeExecutor.TryExecute(m);
                        break;
                    }
                }
                // Interfaces and abstract classes are skipped. The loop stops at the first type
                // whose assignment TryExecute reports as successful.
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
                // The role type is chosen in the same two steps. The same variable is reused for
                // the IRole descendants.
                types = DesignHelper.FindBusinessClassDescendants<IRole>(this, false);
                foreach(Type type in types) {
                    if(DefaultRoleTypeName == type.Name) {
                        Method m = delegate() { security.RoleType = type; };
                        SafeExecutor.TryExecute(m);
                        break;
                    }
                }
                // This runs only if the name match found nothing or its assignment left RoleType
                // null.
                if(security.RoleType == null) {
                    foreach(Type type in types) {
                        if(!type.IsInterface && !type.IsAbstract) {
                            Method m = delegate() { security.RoleType = type; };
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
