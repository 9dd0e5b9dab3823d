// Stand-in for WCF RIA Services' server side: a domain service runs a client's query through its query method and
// a client's change set through its insert, update and delete methods, validating the entities first.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Linq;
using System.Reflection;

namespace System.ServiceModel.DomainServices.Hosting {
    [AttributeUsage(AttributeTargets.Class)]
    public sealed class EnableClientAccessAttribute : Attribute {
    }
}

namespace System.ServiceModel.DomainServices.Server {
    public enum DomainOperation {
        None,
        Query,
        Insert,
        Update,
        Delete
    }
    public class ChangeSetEntry {
        public ChangeSetEntry(int id, object entity, object originalEntity, DomainOperation operation) {
            Id = id;
            Entity = entity;
            OriginalEntity = originalEntity;
            Operation = operation;
            ValidationErrors = new List<ValidationResult>();
        }
        public int Id { get; private set; }
        public object Entity { get; private set; }
        public object OriginalEntity { get; private set; }
        public DomainOperation Operation { get; private set; }
        public IList<ValidationResult> ValidationErrors { get; private set; }
    }
    public class ChangeSet {
        readonly List<ChangeSetEntry> entries;
        public ChangeSet(IEnumerable<ChangeSetEntry> entries) {
            this.entries = new List<ChangeSetEntry>(entries);
        }
        public IEnumerable<ChangeSetEntry> ChangeSetEntries { get { return entries; } }
        public bool HasError { get { return entries.Any(e => e.ValidationErrors.Count > 0); } }
        public TEntity GetOriginal<TEntity>(TEntity clientEntity) where TEntity : class {
            ChangeSetEntry entry = entries.FirstOrDefault(e => e.Entity == clientEntity);
            if(entry == null)
                throw new ArgumentException("The entity is not in the change set.", "clientEntity");
            return (TEntity)entry.OriginalEntity;
        }
    }
    public abstract class DomainService : IDisposable {
        protected ChangeSet ChangeSet { get; private set; }
        // The client's query: the named query method with its parameters, then the client's own filter, sort and
        // paging composed on the query it returns; read while the service is at hand.
        public IList Query(string queryName, object[] parameters, Func<IQueryable, IQueryable> clientQuery) {
            MethodInfo method = GetType().GetMethod(queryName, BindingFlags.Public | BindingFlags.Instance);
            // A query method that returns a single entity is refused here, because only an
            // enumerable return type passes. RIA Services also accepts such singleton query
            // methods.
            if(method == null || !typeof(IEnumerable).IsAssignableFrom(method.ReturnType))
                throw new InvalidOperationException("No query method " + queryName + ".");
            IEnumerable result = (IEnumerable)method.Invoke(this, parameters);
            if(clientQuery != null)
                result = clientQuery(result.AsQueryable());
            return result.Cast<object>().ToList();
        }
        // The client's change set: validated as a whole, then each entry goes to its operation's method
        // (Insert<Entity>, Update<Entity>, Delete<Entity>), then the changes are saved together.
        public bool Submit(ChangeSet changeSet) {
            ChangeSet = changeSet;
            try {
                foreach(ChangeSetEntry entry in changeSet.ChangeSetEntries) {
                    if(entry.Operation != DomainOperation.Delete)
                        Validate(entry);
                }
                if(changeSet.HasError)
                    return false;
                foreach(ChangeSetEntry entry in changeSet.ChangeSetEntries)
                    GetOperationMethod(entry).Invoke(this, new object[] { entry.Entity });
                return PersistChangeSet();
            }
            finally {
                ChangeSet = null;
            }
        }
        protected virtual bool PersistChangeSet() {
            return true;
        }
        /// <summary>
        /// Only a public method counts here, and it must meet two tests: its name starts with
        /// Insert, Update or Delete, and its one parameter is exactly the entity's runtime type.
        /// RIA Services also takes the Add, Create, Change, Modify and Remove prefixes, and methods
        /// marked with its operation attributes.
        /// </summary>
        MethodInfo GetOperationMethod(ChangeSetEntry entry) {
            Type entityType = entry.Entity.GetType();
            foreach(MethodInfo method in GetType().GetMethods(BindingFlags.Public | BindingFlags.Instance)) {
                ParameterInfo[] parameters = method.GetParameters();
                if(method.Name.StartsWith(entry.Operation.ToString(), StringComparison.Ordinal) && parameters.Length == 1 && parameters[0].ParameterType == entityType)
                    return method;
            }
            throw new InvalidOperationException("No " + entry.Operation + " method for " + entityType.Name + ".");
        }
        static void Validate(ChangeSetEntry entry) {
            Type entityType = entry.Entity.GetType();
            MetadataTypeAttribute metadata = (MetadataTypeAttribute)Attribute.GetCustomAttribute(entityType, typeof(MetadataTypeAttribute));
            if(metadata != null)
                TypeDescriptor.AddProviderTransparent(new AssociatedMetadataTypeTypeDescriptionProvider(entityType, metadata.MetadataClassType), entityType);
            Validator.TryValidateObject(entry.Entity, new ValidationContext(entry.Entity, null, null), entry.ValidationErrors, true);
        }
        public virtual void Dispose() {
        }
    }
}
