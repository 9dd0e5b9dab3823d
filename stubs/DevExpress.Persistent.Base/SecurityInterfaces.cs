// Stand-in for the ExpressApp persistence base: the interfaces of the security system's user and role classes.
namespace DevExpress.Persistent.Base.Security {
    public interface ISimpleUser {
    }
    public interface IUser {
    }
    public interface IRole {
    }
    public interface ISecurityUser {
    }
    public interface ISecurityRole {
    }
}
