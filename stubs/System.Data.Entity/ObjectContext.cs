// Stand-in for Entity Framework 4's object services (System.Data.Entity): an object context over
// System.Data.SqlClient. It takes each entity set's table and columns from the model's store schema and mapping
// (.ssdl, .msl, named by the connection string), reads a set's rows when a query over it is read (the query's own
// filter, sort and paging then run on those rows), tracks the entities, and saves their changes as INSERT,
// UPDATE and DELETE statements in one transaction.
using System.Collections;
using System.Collections.Generic;
using System.Configuration;
using System.Data.Common;
using System.Data.Objects.DataClasses;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using System.Linq.Expressions;
using System.Reflection;
using System.Xml.Linq;

namespace System.Data.Objects {
    public class ObjectContext : IDisposable {
        readonly string providerConnectionString;
        readonly Dictionary<string, EntitySetMapping> sets = new Dictionary<string, EntitySetMapping>();
        readonly ObjectStateManager objectStateManager = new ObjectStateManager();
        /// <summary>
        /// defaultContainerName is ignored in this stub, and entity sets are found only by the Name
        /// of their mapping; Entity Framework uses the container name for entity set names given
        /// without one.
        /// </summary>
        public ObjectContext(string connectionString, string defaultContainerName) {
            if(connectionString.StartsWith("name=", StringComparison.OrdinalIgnoreCase)) {
                ConnectionStringSettings settings = ConfigurationManager.ConnectionStrings[connectionString.Substring(5).Trim()];
                if(settings == null)
                    throw new ArgumentException("The connection string " + connectionString + " is not in the configuration.");
                connectionString = settings.ConnectionString;
            }
            DbConnectionStringBuilder builder = new DbConnectionStringBuilder { ConnectionString = connectionString };
            // The provider keyword is never read: every connection opened is a SqlConnection,
            // whereas Entity Framework creates the store connection through the provider that the
            // string names.
            providerConnectionString = (string)builder["provider connection string"];
            XDocument ssdl = null, msl = null;
            foreach(string artifact in ((string)builder["metadata"]).Split('|')) {
                XDocument document = XDocument.Load(OpenResource(artifact.Trim()));
                if(document.Root.Name.LocalName == "Mapping")
                    msl = document;
                else
                    ssdl = document;
            }
            LoadMapping(ssdl, msl);
        }
        public ObjectStateManager ObjectStateManager { get { return objectStateManager; } }
        public ObjectSet<TEntity> CreateObjectSet<TEntity>(string entitySetName) where TEntity : class {
            EntitySetMapping set = sets[entitySetName];
            set.Bind(typeof(TEntity));
            return new ObjectSet<TEntity>(this, set);
        }
        public int SaveChanges() {
            List<ObjectStateEntry> changed = objectStateManager.Entries.Where(e => e.State == EntityState.Added || e.State == EntityState.Modified || e.State == EntityState.Deleted).ToList();
            using(SqlConnection connection = Open())
            using(SqlTransaction transaction = connection.BeginTransaction()) {
                // Statements run in the order the entities were tracked, without the ordering by
                // dependencies that Entity Framework applies to its commands.
                foreach(ObjectStateEntry entry in changed)
                    Save(entry, connection, transaction);
                transaction.Commit();
            }
            foreach(ObjectStateEntry entry in changed) {
                if(entry.State == EntityState.Deleted)
                    objectStateManager.Remove(entry);
                else
                    entry.AcceptChanges();
            }
            return changed.Count;
        }
        /// <summary>
        /// Nothing is released, since each load and save opens and closes its own connection;
        /// Entity Framework's Dispose closes the context's connection.
        /// </summary>
        public void Dispose() {
        }
        internal void Track(EntityObject entity, EntitySetMapping set, EntityState state) {
            if(entity.Entry != null)
                throw new InvalidOperationException("The object is already attached to an object context.");
            objectStateManager.Add(new ObjectStateEntry(entity, set, state));
        }
        internal IEnumerable<TEntity> Load<TEntity>(EntitySetMapping set) where TEntity : class {
            List<TEntity> result = new List<TEntity>();
            using(SqlConnection connection = Open())
            using(SqlCommand command = new SqlCommand("SELECT " + string.Join(", ", set.Properties.Select(p => "[" + p.Column + "]")) + " FROM " + set.Table, connection))
            using(SqlDataReader reader = command.ExecuteReader()) {
                while(reader.Read()) {
                    TEntity entity = (TEntity)Activator.CreateInstance(typeof(TEntity));
                    for(int i = 0; i < set.Properties.Count; i++)
                        set.Properties[i].Property.SetValue(entity, FromStore(reader.GetValue(i), set.Properties[i].Property.PropertyType), null);
                    ObjectStateEntry tracked = objectStateManager.Find(set, set.KeyOf(entity));
                    if(tracked != null)
                        result.Add((TEntity)(object)tracked.Entity);
                    else {
                        Track((EntityObject)(object)entity, set, EntityState.Unchanged);
                        result.Add(entity);
                    }
                }
            }
            return result;
        }
        void Save(ObjectStateEntry entry, SqlConnection connection, SqlTransaction transaction) {
            EntitySetMapping set = entry.Set;
            using(SqlCommand command = new SqlCommand { Connection = connection, Transaction = transaction }) {
                List<PropertyMapping> keys = set.Properties.Where(p => p.IsKey).ToList();
                if(entry.State == EntityState.Added) {
                    List<PropertyMapping> columns = set.Properties.Where(p => !p.IsIdentity).ToList();
                    command.CommandText = "INSERT INTO " + set.Table + " (" + string.Join(", ", columns.Select(p => "[" + p.Column + "]")) + ") VALUES (" + string.Join(", ", columns.Select(p => Parameter(command, p.Property.GetValue(entry.Entity, null)))) + ")";
                    PropertyMapping identity = set.Properties.FirstOrDefault(p => p.IsIdentity);
                    if(identity != null) {
                        command.CommandText += "; SELECT CAST(SCOPE_IDENTITY() AS int)";
                        identity.Property.SetValue(entry.Entity, FromStore(command.ExecuteScalar(), identity.Property.PropertyType), null);
                        return;
                    }
                }
                else if(entry.State == EntityState.Modified) {
                    List<PropertyMapping> columns = set.Properties.Where(p => entry.ModifiedProperties.Contains(p.Property.Name) && !p.IsIdentity).ToList();
                    if(columns.Count == 0)
                        return;
                    command.CommandText = "UPDATE " + set.Table + " SET " + string.Join(", ", columns.Select(p => "[" + p.Column + "] = " + Parameter(command, p.Property.GetValue(entry.Entity, null)))) + Where(command, keys, entry);
                }
                else
                    command.CommandText = "DELETE FROM " + set.Table + Where(command, keys, entry);
                // A save that affects other than one row throws DBConcurrencyException in this
                // stub, where Entity Framework throws OptimisticConcurrencyException.
                if(command.ExecuteNonQuery() != 1 && entry.State != EntityState.Added)
                    throw new DBConcurrencyException("The row of " + set.Name + " to save was not found: it was changed or deleted since it was read.");
            }
        }
        static string Where(SqlCommand command, List<PropertyMapping> keys, ObjectStateEntry entry) {
            return " WHERE " + string.Join(" AND ", keys.Select(p => "[" + p.Column + "] = " + Parameter(command, entry.OriginalValues[p.Property.Name])));
        }
        static string Parameter(SqlCommand command, object value) {
            string name = "@p" + command.Parameters.Count;
            command.Parameters.AddWithValue(name, value ?? DBNull.Value);
            return name;
        }
        static object FromStore(object value, Type propertyType) {
            if(value == null || value is DBNull)
                return null;
            return Convert.ChangeType(value, Nullable.GetUnderlyingType(propertyType) ?? propertyType);
        }
        SqlConnection Open() {
            SqlConnection connection = new SqlConnection(providerConnectionString);
            connection.Open();
            return connection;
        }
        static Stream OpenResource(string artifact) {
            string name = artifact.Substring(artifact.LastIndexOf('/') + 1);
            foreach(Assembly assembly in AppDomain.CurrentDomain.GetAssemblies()) {
                if(assembly.IsDynamic)
                    continue;
                Stream stream = assembly.GetManifestResourceStream(name);
                if(stream != null)
                    return stream;
            }
            throw new ArgumentException("The model resource " + artifact + " is not found.");
        }
        void LoadMapping(XDocument ssdl, XDocument msl) {
            Dictionary<string, XElement> storeSets = Elements(ssdl, "EntitySet").ToDictionary(e => (string)e.Attribute("Name"));
            Dictionary<string, XElement> storeTypes = Elements(ssdl, "EntityType").ToDictionary(e => (string)e.Attribute("Name"));
            foreach(XElement setMapping in Elements(msl, "EntitySetMapping")) {
                XElement fragment = setMapping.Descendants().First(e => e.Name.LocalName == "MappingFragment");
                XElement storeSet = storeSets[(string)fragment.Attribute("StoreEntitySet")];
                string storeType = (string)storeSet.Attribute("EntityType");
                HashSet<string> identities = new HashSet<string>(storeTypes[storeType.Substring(storeType.LastIndexOf('.') + 1)].Elements()
                    .Where(p => (string)p.Attribute("StoreGeneratedPattern") == "Identity").Select(p => (string)p.Attribute("Name")));
                EntitySetMapping set = new EntitySetMapping((string)setMapping.Attribute("Name"), "[" + (string)storeSet.Attribute("Schema") + "].[" + (string)storeSet.Attribute("Table") + "]");
                foreach(XElement property in fragment.Elements().Where(e => e.Name.LocalName == "ScalarProperty"))
                    set.Columns.Add((string)property.Attribute("Name"), (string)property.Attribute("ColumnName"));
                set.Identities = identities;
                sets.Add(set.Name, set);
            }
        }
        static IEnumerable<XElement> Elements(XDocument document, string localName) {
            return document.Descendants().Where(e => e.Name.LocalName == localName);
        }
    }
    public class ObjectSet<TEntity> : IQueryable<TEntity>, IStoreQueryRoot where TEntity : class {
        readonly ObjectContext context;
        readonly EntitySetMapping set;
        internal ObjectSet(ObjectContext context, EntitySetMapping set) {
            this.context = context;
            this.set = set;
        }
        public ObjectContext Context { get { return context; } }
        public void AddObject(TEntity entity) {
            context.Track((EntityObject)(object)entity, set, EntityState.Added);
        }
        public void Attach(TEntity entity) {
            context.Track((EntityObject)(object)entity, set, EntityState.Unchanged);
        }
        public void DeleteObject(TEntity entity) {
            ObjectStateEntry entry = ((EntityObject)(object)entity).Entry;
            if(entry == null)
                throw new InvalidOperationException("The object cannot be deleted because it was not found in the object state manager.");
            if(entry.State == EntityState.Added)
                context.ObjectStateManager.Remove(entry);
            else
                entry.State = EntityState.Deleted;
        }
        public TEntity ApplyOriginalValues(TEntity originalEntity) {
            ObjectStateEntry entry = context.ObjectStateManager.Find(set, set.KeyOf(originalEntity));
            if(entry == null)
                throw new InvalidOperationException("No object with the key of the original values is in the object state manager.");
            foreach(PropertyMapping property in set.Properties) {
                object original = property.Property.GetValue(originalEntity, null);
                entry.OriginalValues[property.Property.Name] = original;
                if(!Equals(original, property.Property.GetValue(entry.Entity, null)))
                    entry.SetModified(property.Property.Name);
            }
            return (TEntity)(object)entry.Entity;
        }
        /// <summary>
        /// Unlike Entity Framework, which turns a query into SQL, each read here selects the whole
        /// table and only then applies the query.
        /// </summary>
        IQueryable IStoreQueryRoot.Load() {
            return context.Load<TEntity>(set).AsQueryable();
        }
        public Type ElementType { get { return typeof(TEntity); } }
        public Expression Expression { get { return Expression.Constant(this); } }
        public IQueryProvider Provider { get { return new StoreQueryProvider(); } }
        public IEnumerator<TEntity> GetEnumerator() {
            return context.Load<TEntity>(set).GetEnumerator();
        }
        IEnumerator IEnumerable.GetEnumerator() {
            return GetEnumerator();
        }
    }
    public class ObjectStateManager {
        internal readonly List<ObjectStateEntry> Entries = new List<ObjectStateEntry>();
        public void ChangeObjectState(object entity, EntityState entityState) {
            ObjectStateEntry entry = ((EntityObject)entity).Entry;
            if(entry == null)
                throw new InvalidOperationException("The object is not in the object state manager.");
            if(entityState == EntityState.Detached)
                Remove(entry);
            else if(entityState == EntityState.Modified) {
                entry.State = EntityState.Unchanged;
                foreach(PropertyMapping property in entry.Set.Properties.Where(p => !p.IsKey))
                    entry.SetModified(property.Property.Name);
            }
            else {
                entry.State = entityState;
                if(entityState == EntityState.Unchanged)
                    entry.AcceptChanges();
            }
        }
        internal void Add(ObjectStateEntry entry) {
            entry.Entity.Entry = entry;
            Entries.Add(entry);
        }
        internal void Remove(ObjectStateEntry entry) {
            entry.Entity.Entry = null;
            Entries.Remove(entry);
        }
        internal ObjectStateEntry Find(EntitySetMapping set, object[] key) {
            return Entries.FirstOrDefault(e => e.Set == set && e.State != EntityState.Added && set.KeyOf(e.Entity).SequenceEqual(key));
        }
    }
    class ObjectStateEntry {
        public readonly EntityObject Entity;
        public readonly EntitySetMapping Set;
        public EntityState State;
        public readonly Dictionary<string, object> OriginalValues = new Dictionary<string, object>();
        public readonly HashSet<string> ModifiedProperties = new HashSet<string>();
        public ObjectStateEntry(EntityObject entity, EntitySetMapping set, EntityState state) {
            Entity = entity;
            Set = set;
            State = state;
            AcceptChanges();
        }
        public void SetModified(string property) {
            if(State == EntityState.Unchanged || State == EntityState.Modified) {
                ModifiedProperties.Add(property);
                State = EntityState.Modified;
            }
        }
        public void AcceptChanges() {
            if(State != EntityState.Added)
                State = EntityState.Unchanged;
            ModifiedProperties.Clear();
            foreach(PropertyMapping property in Set.Properties)
                OriginalValues[property.Property.Name] = property.Property.GetValue(Entity, null);
        }
    }
    class EntitySetMapping {
        public readonly string Name, Table;
        public readonly Dictionary<string, string> Columns = new Dictionary<string, string>();
        public HashSet<string> Identities;
        public List<PropertyMapping> Properties;
        public EntitySetMapping(string name, string table) {
            Name = name;
            Table = table;
        }
        /// <summary>
        /// Mapped properties come from the entity type's EdmScalarProperty attributes, matched to
        /// columns by property name, and the first type bound fixes them for the set. Entity
        /// Framework takes them from the conceptual model.
        /// </summary>
        public void Bind(Type entityType) {
            if(Properties != null)
                return;
            Properties = new List<PropertyMapping>();
            foreach(PropertyInfo property in entityType.GetProperties()) {
                EdmScalarPropertyAttribute scalar = (EdmScalarPropertyAttribute)Attribute.GetCustomAttribute(property, typeof(EdmScalarPropertyAttribute));
                if(scalar != null)
                    Properties.Add(new PropertyMapping(property, Columns[property.Name], scalar.EntityKeyProperty, Identities.Contains(Columns[property.Name])));
            }
        }
        public object[] KeyOf(object entity) {
            return Properties.Where(p => p.IsKey).Select(p => p.Property.GetValue(entity, null)).ToArray();
        }
    }
    class PropertyMapping {
        public readonly PropertyInfo Property;
        public readonly string Column;
        public readonly bool IsKey, IsIdentity;
        public PropertyMapping(PropertyInfo property, string column, bool isKey, bool isIdentity) {
            Property = property;
            Column = column;
            IsKey = isKey;
            IsIdentity = isIdentity;
        }
    }
    interface IStoreQueryRoot {
        IQueryable Load();
    }
    // A query composed on an entity set: when read, the set's rows are loaded and the query runs on them.
    class StoreQueryProvider : IQueryProvider {
        public IQueryable<TElement> CreateQuery<TElement>(Expression expression) {
            return new StoreQuery<TElement>(this, expression);
        }
        public IQueryable CreateQuery(Expression expression) {
            Type elementType = expression.Type.GetInterfaces().Concat(new[] { expression.Type }).First(t => t.IsGenericType && t.GetGenericTypeDefinition() == typeof(IEnumerable<>)).GetGenericArguments()[0];
            return (IQueryable)Activator.CreateInstance(typeof(StoreQuery<>).MakeGenericType(elementType), this, expression);
        }
        public TResult Execute<TResult>(Expression expression) {
            return (TResult)Execute(expression);
        }
        public object Execute(Expression expression) {
            return Expression.Lambda(new RootLoader().Visit(expression)).Compile().DynamicInvoke();
        }
        class RootLoader : ExpressionVisitor {
            protected override Expression VisitConstant(ConstantExpression node) {
                IStoreQueryRoot root = node.Value as IStoreQueryRoot;
                if(root == null)
                    return node;
                IQueryable rows = root.Load();
                return Expression.Constant(rows, node.Type.IsAssignableFrom(rows.GetType()) ? node.Type : typeof(IQueryable<>).MakeGenericType(rows.ElementType));
            }
        }
    }
    class StoreQuery<TElement> : IOrderedQueryable<TElement> {
        readonly StoreQueryProvider provider;
        readonly Expression expression;
        public StoreQuery(StoreQueryProvider provider, Expression expression) {
            this.provider = provider;
            this.expression = expression;
        }
        public Type ElementType { get { return typeof(TElement); } }
        public Expression Expression { get { return expression; } }
        public IQueryProvider Provider { get { return provider; } }
        public IEnumerator<TElement> GetEnumerator() {
            return ((IEnumerable<TElement>)provider.Execute(expression)).GetEnumerator();
        }
        IEnumerator IEnumerable.GetEnumerator() {
            return GetEnumerator();
        }
    }
}
