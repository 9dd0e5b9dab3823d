// Stand-in for the object-relational layer: sessions over an in-memory object store, persistent objects and associations.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Linq.Expressions;
using System.Reflection;

namespace DevExpress.Xpo {
	[AttributeUsage(AttributeTargets.Property)]
	public class AssociationAttribute : Attribute {
		public AssociationAttribute(string name) { Name = name; }
		public string Name { get; private set; }
	}
	/// <summary>Saved objects by key; shared by the sessions opened on it.</summary>
	public class InMemoryDataStore {
		readonly Dictionary<int, PersistentBase> objects = new Dictionary<int, PersistentBase>();
		int lastKey;
		internal object SyncRoot { get { return objects; } }
		internal void Save(PersistentBase obj) {
			lock(objects) {
				if(obj.Oid == 0)
					obj.Oid = ++lastKey;
				objects[obj.Oid] = obj;
			}
		}
		internal void Delete(PersistentBase obj) { lock(objects) objects.Remove(obj.Oid); }
		internal List<T> Query<T>() { lock(objects) return objects.Values.OfType<T>().ToList(); }
	}
	public class Session : IDisposable {
		readonly InMemoryDataStore store;
		public Session(InMemoryDataStore store) { this.store = store; }
		public void Save(PersistentBase obj) { store.Save(obj); }
		public void Delete(PersistentBase obj) { store.Delete(obj); }
		public IEnumerable<T> Query<T>() where T : PersistentBase { return store.Query<T>(); }
		public T FindObject<T>(Func<T, bool> criteria) where T : PersistentBase { return store.Query<T>().FirstOrDefault(criteria); }
		public void Dispose() { }
	}
	public abstract class PersistentBase {
		readonly Session session;
		protected PersistentBase(Session session) { this.session = session; }
		public int Oid { get; internal set; }
		public Session Session { get { return session; } }
		public virtual void Save() { session.Save(this); }
		public virtual void Delete() {
			// Deletes every object in each association collection before this one, aggregated or
			// not, whereas XPO cascades a delete only through aggregated associations.
			foreach(PropertyInfo property in GetType().GetProperties().Where(p => p.IsDefined(typeof(AssociationAttribute), true) && typeof(IEnumerable<PersistentBase>).IsAssignableFrom(p.PropertyType)))
				foreach(PersistentBase child in ((IEnumerable<PersistentBase>)property.GetValue(this, null)).ToList())
					child.Delete();
			session.Delete(this);
		}
		/// <summary>
		/// Ignores the expression and, unlike XPO, raises no change notification; it only assigns
		/// the value and reports whether it changed.
		/// </summary>
		protected bool SetPropertyValue<T>(Expression<Func<T>> property, ref T field, T value) {
			if(EqualityComparer<T>.Default.Equals(field, value))
				return false;
			field = value;
			return true;
		}
		/// <summary>The objects of type T whose association of the same name points at this object.</summary>
		protected XPCollection<T> GetCollection<T>(string propertyName) where T : PersistentBase {
			var association = (AssociationAttribute)GetType().GetProperty(propertyName).GetCustomAttributes(typeof(AssociationAttribute), true).Single();
			PropertyInfo owner = typeof(T).GetProperties().Single(p => p.GetCustomAttributes(typeof(AssociationAttribute), true).OfType<AssociationAttribute>().Any(a => a.Name == association.Name));
			// A snapshot list: unlike XPO's collection, adding an object to it does not set that
			// object's owner.
			return new XPCollection<T>(session.Query<T>().Where(o => owner.GetValue(o, null) == this));
		}
	}
	public class XPObject : PersistentBase {
		public XPObject(Session session) : base(session) { }
	}
	public class XPCollection<T> : List<T> where T : PersistentBase {
		public XPCollection(IEnumerable<T> items) : base(items) { }
	}
}
