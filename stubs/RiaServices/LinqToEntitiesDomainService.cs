// Stand-in for WCF RIA Services' Entity Framework domain service: its object context, saved once a change set ran.
using System.Data;
using System.Data.Objects;
using System.ServiceModel.DomainServices.Server;

namespace System.ServiceModel.DomainServices.EntityFramework {
    public abstract class LinqToEntitiesDomainService<TContext> : DomainService where TContext : ObjectContext, new() {
        TContext objectContext;
        protected TContext ObjectContext {
            get {
                if(objectContext == null)
                    objectContext = CreateObjectContext();
                return objectContext;
            }
        }
        protected virtual TContext CreateObjectContext() {
            return new TContext();
        }
        protected override bool PersistChangeSet() {
            ObjectContext.SaveChanges();
            return true;
        }
        public override void Dispose() {
            if(objectContext != null)
                objectContext.Dispose();
        }
    }
    public static class ObjectContextExtensions {
        // Attaches the client's current entity and marks what differs from the original as modified (everything,
        // without an original).
        public static void AttachAsModified<T>(this ObjectSet<T> objectSet, T current, T original) where T : class {
            objectSet.Attach(current);
            if(original == null)
                objectSet.Context.ObjectStateManager.ChangeObjectState(current, EntityState.Modified);
            else
                objectSet.ApplyOriginalValues(original);
        }
    }
}
