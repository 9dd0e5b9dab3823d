// Stand-in for the LightSwitch server runtime: the application that opens data workspaces, and the details (properties) of workspaces, data services and entities.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Threading;
using Microsoft.LightSwitch.Details;

namespace Microsoft.LightSwitch.Details {
	public interface IProperty {
		string Name { get; }
		object Value { get; set; }
	}
	public interface IDetailsSet {
		IEnumerable<IProperty> All();
	}
	public interface IDetails {
		IDetailsSet Properties { get; }
		bool CheckAccess();
	}
	public interface IEntityDetails : IDetails { }
	public interface IDataWorkspaceDetails : IDetails { }
	public interface IDataServiceDetails : IDetails { }
}

namespace Microsoft.LightSwitch {
	public interface IObjectWithDetails {
		IDetails Details { get; }
	}
	public interface IDataWorkspace : IObjectWithDetails {
		new IDataWorkspaceDetails Details { get; }
	}
	public interface IDataService : IObjectWithDetails {
		new IDataServiceDetails Details { get; }
	}
	public interface IEntityObject : IObjectWithDetails {
		new IEntityDetails Details { get; }
	}
	public interface IExecutableWithResult {
		void Execute();
		object Result { get; }
	}
}

namespace Microsoft.LightSwitch.Framework.Base {
	public interface IApplication {
		IDataWorkspace CreateDataWorkspace();
	}
	/// <summary>The running application; the host sets it at start.</summary>
	public static class ApplicationProvider {
		public static IApplication Current { get; set; }
	}
}

namespace Microsoft.LightSwitch.Threading {
	/// <summary>The thread an object was made on; objects with details are used from that thread only.</summary>
	public class Dispatcher {
		readonly int threadId = Thread.CurrentThread.ManagedThreadId;
		public bool CheckAccess() { return Thread.CurrentThread.ManagedThreadId == threadId; }
	}
}

namespace Microsoft.LightSwitch.Server {
	using Microsoft.LightSwitch.Threading;
	/// <summary>Details of an object: its public properties, readable from the thread that made it.</summary>
	public class ObjectDetails : IEntityDetails, IDataWorkspaceDetails, IDataServiceDetails, IDetailsSet {
		readonly object owner;
		readonly Dispatcher dispatcher = new Dispatcher();
		public ObjectDetails(object owner) { this.owner = owner; }
		public IDetailsSet Properties { get { return this; } }
		public bool CheckAccess() { return dispatcher.CheckAccess(); }
		/// <summary>
		/// In this stub the set of properties is every public, non-indexed instance property of the
		/// owner's runtime type except Details, read and written by reflection at each access,
		/// whereas LightSwitch lists the properties its data model defines for the object.
		/// </summary>
		public IEnumerable<IProperty> All() {
			return owner.GetType().GetProperties(BindingFlags.Public | BindingFlags.Instance)
				.Where(p => p.Name != "Details" && p.GetIndexParameters().Length == 0)
				.Select(p => (IProperty)new ObjectProperty(owner, p));
		}
		class ObjectProperty : IProperty {
			readonly object owner;
			readonly PropertyInfo property;
			public ObjectProperty(object owner, PropertyInfo property) { this.owner = owner; this.property = property; }
			public string Name { get { return property.Name; } }
			public object Value { get { return property.GetValue(owner, null); } set { property.SetValue(owner, value, null); } }
		}
	}
	public abstract class DataWorkspaceBase : IDataWorkspace {
		readonly ObjectDetails details;
		protected DataWorkspaceBase() { details = new ObjectDetails(this); }
		public IDataWorkspaceDetails Details { get { return details; } }
		IDetails IObjectWithDetails.Details { get { return details; } }
	}
	public abstract class DataServiceBase : IDataService {
		readonly ObjectDetails details;
		protected DataServiceBase() { details = new ObjectDetails(this); }
		public IDataServiceDetails Details { get { return details; } }
		IDetails IObjectWithDetails.Details { get { return details; } }
	}
	public abstract class EntityObjectBase : IEntityObject {
		readonly ObjectDetails details;
		protected EntityObjectBase() { details = new ObjectDetails(this); }
		public IEntityDetails Details { get { return details; } }
		IDetails IObjectWithDetails.Details { get { return details; } }
	}
	/// <summary>An entity set or query of a data service; Execute runs it into Result.</summary>
	public class DataServiceQuery<T> : IEnumerable<T>, IExecutableWithResult {
		readonly Func<IEnumerable<T>> source;
		public DataServiceQuery(Func<IEnumerable<T>> source) { this.source = source; }
		public object Result { get; private set; }
		public void Execute() { Result = source().ToList(); }
		public IEnumerator<T> GetEnumerator() { return source().GetEnumerator(); }
		IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
	}
}
