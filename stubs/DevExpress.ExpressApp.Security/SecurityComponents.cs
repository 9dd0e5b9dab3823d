// Stand-in for the ExpressApp security module: its components, each with its designer, and their type settings,
// which take only a class that can be created and implements the interface the component works with.
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using DevExpress.Persistent.Base.Security;

namespace DevExpress.ExpressApp.Security {
    static class SecurityTypes {
        public static Type Check(Type type, Type requiredInterface) {
            if(type != null && (type.IsAbstract || !requiredInterface.IsAssignableFrom(type)))
                throw new ArgumentException(type.FullName + " is not a class that implements " + requiredInterface.Name);
            return type;
        }
    }
    [Designer("DevExpress.ExpressApp.Security.Design.SecuritySimpleDesigner, DevExpress.ExpressApp.Security.Design", typeof(IDesigner))]
    public class SecuritySimple : Component {
        Type userType;
        public Type UserType {
            get { return userType; }
            set { userType = SecurityTypes.Check(value, typeof(ISimpleUser)); }
        }
    }
    [Designer("DevExpress.ExpressApp.Security.Design.SecurityComplexDesigner, DevExpress.ExpressApp.Security.Design", typeof(IDesigner))]
    public class SecurityComplex : Component {
        Type userType;
        Type roleType;
        public Type UserType {
            get { return userType; }
            set { userType = SecurityTypes.Check(value, typeof(IUser)); }
        }
        public Type RoleType {
            get { return roleType; }
            set { roleType = SecurityTypes.Check(value, typeof(IRole)); }
        }
    }
    [Designer("DevExpress.ExpressApp.Security.Design.SecurityStrategyComplexDesigner, DevExpress.ExpressApp.Security.Design", typeof(IDesigner))]
    public class SecurityStrategyComplex : Component {
        Type userType;
        Type roleType;
        public Type UserType {
            get { return userType; }
            set { userType = SecurityTypes.Check(value, typeof(ISecurityUser)); }
        }
        public Type RoleType {
            get { return roleType; }
            set { roleType = SecurityTypes.Check(value, typeof(ISecurityRole)); }
        }
    }
    [Designer("DevExpress.ExpressApp.Security.Design.AuthenticationActiveDirectoryDesigner, DevExpress.ExpressApp.Security.Design", typeof(IDesigner))]
    public class AuthenticationActiveDirectory : Component {
        public bool CreateUserAutomatically { get; set; }
    }
}
