/*
 * Chooses default user and role types for a newly created strategy-based complex security
 * component at design time. The user type comes from ISecurityUser descendants and the role type
 * from ISecurityRole descendants. For each, it first tries the class whose simple name equals the
 * default constant. If the property is still null, it tries concrete classes in collection order.
 * Assignments run through SafeExecutor.TryExecute, so a type that the setter rejects does not end
 * initialization.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Design;
using System.ComponentModel;
using System.Collections;
using DevExpress.Persistent.Base;
using DevExpress.Persistent.Base.Security;

namespace DevExpress.ExpressApp.Security.Design {
    public class SecurityStrategyComplexDesigner : XafModuleDesigner {
        public const string DefaultUserTypeName = "SecuritySystemUser";
        public const string DefaultRoleTypeName = "SecuritySystemRole";
        public override void InitializeNewComponent(IDictionary defaultValues) {
            base.InitializeNewComponent(defaultValues);
            if (this.Component != null) {
                SecurityStrategyComplex security = (SecurityStrategyComplex)this.Component;
                ICollection types;
                types = DesignHelper.FindBusinessClassDescendants<ISecurityUser>(this, false);
                foreach (Type type in types) {
                    // Only the simple name is compared, so namespace is ignored. The first match
                    // ends the loop even if its assignment fails.
                    if (DefaultUserTypeName == type.Name) {
                        Method m = delegate() { security.UserType = type; };
                        SafeExecutor.TryExecute(m);
                        break;
                    }
                }
                // Interfaces and abstract classes are skipped. The loop stops at the first type
                // whose assignment TryExecute reports as successful.
                if (security.UserType == null) {
                    foreach (Type type in types) {
                        if (!type.IsInterface && !type.IsAbstract) {
                            Method m = delegate() { security.UserType = type; };
                            if (SafeExecutor.TryExecute(m)) {
                                break;
                            }
                        }
                    }
                }
                // The same variable is reused for role candidates, and the user-type steps are
                // repeated for RoleType.
                types = DesignHelper.FindBusinessClassDescendants<ISecurityRole>(this, false);
                foreach (Type type in types) {
                    if (DefaultRoleTypeName == type.Name) {
                        Method m = delegate() { security.RoleType = type; };
                        SafeExecutor.TryExecute(m);
                        break;
                    }
                }
                // This fallback runs only when RoleType is still null after the name match.
                if (security.RoleType == null) {
                    foreach (Type type in types) {
                        if (!type.IsInterface && !type.IsAbstract) {
                            Method m = delegate() { security.RoleType = type; };
                            if (SafeExecutor.TryExecute(m)) {
                                break;
                            }
                        }
                    }
                }
            }
        }
    }
}
