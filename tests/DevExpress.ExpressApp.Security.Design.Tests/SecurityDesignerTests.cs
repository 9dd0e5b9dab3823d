/*
 * Checks how security components created through the designer host choose their user and role
 * types from the project's types. Each test passes those types to Create, which builds a host with
 * no project path and casts the created component to the requested type. The nested classes serve
 * as the project types, and their names and the interfaces they implement decide which one a
 * component takes.
 */
using System;
using DevExpress.ExpressApp.Security;
using DevExpress.Persistent.Base.Security;
using ExpressAppDesignerHost;
using Xunit;

namespace DevExpress.ExpressApp.Security.Design.Tests {
    public class SecurityDesignerTests {
        /// <summary>
        /// The cast through object compiles for any T and fails at run time only if the created
        /// component is not a T.
        /// </summary>
        static T Create<T>(params Type[] projectTypes) {
            return (T)(object)new DesignerHost(projectTypes, null).CreateComponent(typeof(T));
        }
        public class Contact { }
        public class Operator : ISimpleUser { }
        public class SimpleUser : ISimpleUser { }
        [Fact]
        public void SecuritySimpleTakesThePreferredUserType() {
            // Operator implements ISimpleUser and comes before SimpleUser, yet the class named
            // SimpleUser is expected.
            Assert.Equal(typeof(SimpleUser), Create<SecuritySimple>(typeof(Contact), typeof(Operator), typeof(SimpleUser)).UserType);
        }
        public class Refused {
            public abstract class SimpleUser : ISimpleUser { }
            public interface IOperator : ISimpleUser { }
            public abstract class Person : ISimpleUser { }
            public class Operator : Person { }
        }
        [Fact]
        public void ARefusedPreferredTypeFallsBackToTheFirstClassTheComponentTakes() {
            // The abstract classes and the interface are passed over, so the concrete ISimpleUser
            // class Operator is expected.
            Assert.Equal(typeof(Refused.Operator), Create<SecuritySimple>(typeof(Refused.SimpleUser), typeof(Refused.IOperator), typeof(Refused.Person), typeof(Refused.Operator)).UserType);
        }
        [Fact]
        public void WithNoUserClassesTheUserTypeStaysUnset() {
            Assert.Null(Create<SecuritySimple>(typeof(Contact)).UserType);
        }
        public class Complex {
            public class Manager : IUser { }
            public class User : IUser { }
            public class Role : IRole { }
        }
        [Fact]
        public void SecurityComplexTakesTheUserAndRoleTypes() {
            SecurityComplex security = Create<SecurityComplex>(typeof(Complex.Manager), typeof(Complex.User), typeof(Complex.Role));
            Assert.Equal(typeof(Complex.User), security.UserType);
            Assert.Equal(typeof(Complex.Role), security.RoleType);
        }
        public class Strategy {
            public class SecuritySystemUser : ISecurityUser { }
            public class Group : ISecurityRole { }
        }
        [Fact]
        public void SecurityStrategyComplexTakesTheUserAndRoleTypes() {
            SecurityStrategyComplex security = Create<SecurityStrategyComplex>(typeof(Complex.User), typeof(Strategy.SecuritySystemUser), typeof(Strategy.Group));
            Assert.Equal(typeof(Strategy.SecuritySystemUser), security.UserType);
            Assert.Equal(typeof(Strategy.Group), security.RoleType);
        }
        [Fact]
        public void AuthenticationActiveDirectoryCreatesUsersAutomatically() {
            // No project types are passed, and the component is expected to create users
            // automatically by default.
            Assert.True(Create<AuthenticationActiveDirectory>().CreateUserAutomatically);
        }
    }
}
