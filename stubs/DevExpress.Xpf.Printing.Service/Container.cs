// Stand-in for the service base's dependency container, its default instance and the bootstrapper that fills it.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Threading;
using DevExpress.Xpf.Printing.Service.Native.ServiceContainer;
using DevExpress.Xpf.Printing.Service.Native.Services;
using DevExpress.Xpf.Printing.Service.Native.Services.Domain;
using DevExpress.Xpf.Printing.Service.Native.Services.Factories;

namespace DevExpress.Xpf.Printing.Service.Native.ServiceContainer {
	public enum ContainerRegistrationKind { Singleton, Factory }
	public interface IIntegrityContainer : IServiceProvider {
		void RegisterType<TService, TImplementation>() where TImplementation : TService;
		void RegisterType<TService, TImplementation>(ContainerRegistrationKind kind) where TImplementation : TService;
		void RegisterType(Type service, Type implementation, ContainerRegistrationKind kind);
		void RegisterInstance<TService>(TService instance);
		void RegisterExtension<TExtension>(TExtension extension);
		IEnumerable<TExtension> ResolveAll<TExtension>();
		T Resolve<T>();
	}
	/// <summary>Creates registered types through their widest public constructor, resolving its parameters.</summary>
	public class IntegrityContainer : IIntegrityContainer {
		readonly Dictionary<Type, Tuple<Type, ContainerRegistrationKind>> registrations = new Dictionary<Type, Tuple<Type, ContainerRegistrationKind>>();
		readonly Dictionary<Type, object> singletons = new Dictionary<Type, object>();
		readonly Dictionary<Type, List<object>> extensions = new Dictionary<Type, List<object>>();
		public IntegrityContainer() {
			RegisterInstance<IIntegrityContainer>(this);
			RegisterInstance<IServiceProvider>(this);
		}
		public void RegisterType<TService, TImplementation>() where TImplementation : TService { RegisterType<TService, TImplementation>(ContainerRegistrationKind.Singleton); }
		public void RegisterType<TService, TImplementation>(ContainerRegistrationKind kind) where TImplementation : TService { RegisterType(typeof(TService), typeof(TImplementation), kind); }
		public void RegisterType(Type service, Type implementation, ContainerRegistrationKind kind) {
			lock(registrations) {
				registrations[service] = Tuple.Create(implementation, kind);
				singletons.Remove(service);
			}
		}
		public void RegisterInstance<TService>(TService instance) {
			lock(registrations) {
				registrations.Remove(typeof(TService));
				singletons[typeof(TService)] = instance;
			}
		}
		public void RegisterExtension<TExtension>(TExtension extension) {
			lock(registrations) {
				List<object> list;
				if(!extensions.TryGetValue(typeof(TExtension), out list))
					extensions[typeof(TExtension)] = list = new List<object>();
				list.Add(extension);
			}
		}
		public IEnumerable<TExtension> ResolveAll<TExtension>() {
			lock(registrations) {
				List<object> list;
				return extensions.TryGetValue(typeof(TExtension), out list) ? list.Cast<TExtension>().ToArray() : new TExtension[0];
			}
		}
		public T Resolve<T>() { return (T)GetService(typeof(T)); }
		public object GetService(Type serviceType) {
			Tuple<Type, ContainerRegistrationKind> registration;
			lock(registrations) {
				object instance;
				if(singletons.TryGetValue(serviceType, out instance))
					return instance;
				if(!registrations.TryGetValue(serviceType, out registration))
					return null;
			}
			object created = Create(registration.Item1);
			if(registration.Item2 == ContainerRegistrationKind.Singleton) {
				lock(registrations) {
					object existing;
					if(singletons.TryGetValue(serviceType, out existing))
						return existing;
					singletons[serviceType] = created;
				}
			}
			return created;
		}
		object Create(Type type) {
			ConstructorInfo constructor = type.GetConstructors(BindingFlags.Public | BindingFlags.Instance).OrderByDescending(c => c.GetParameters().Length).First();
			object[] arguments = constructor.GetParameters().Select(p => {
				object argument = GetService(p.ParameterType);
				if(argument == null)
					throw new InvalidOperationException(string.Format("Cannot resolve {0} for {1}.", p.ParameterType.Name, type.Name));
				return argument;
			}).ToArray();
			return constructor.Invoke(arguments);
		}
	}
	/// <summary>Creates the container once, on first use; waits at most the given number of seconds for a creation under way.</summary>
	public class IntegrityContainerCreator {
		readonly int timeoutSeconds;
		readonly Func<IIntegrityContainer> create;
		readonly object syncRoot = new object();
		IIntegrityContainer container;
		public IntegrityContainerCreator(int timeoutSeconds, Func<IIntegrityContainer> create) {
			this.timeoutSeconds = timeoutSeconds;
			this.create = create;
		}
		public IIntegrityContainer Container {
			get {
				if(!Monitor.TryEnter(syncRoot, TimeSpan.FromSeconds(timeoutSeconds)))
					throw new TimeoutException("The service container was not created in time.");
				try {
					if(container == null)
						container = create();
					return container;
				} finally {
					Monitor.Exit(syncRoot);
				}
			}
		}
	}
	public static class DefaultContainer {
		static IntegrityContainerCreator creator;
		/// <summary>Keeps the first creator set; later calls change nothing.</summary>
		public static void SafeSetContainer(IntegrityContainerCreator containerCreator) {
			Interlocked.CompareExchange(ref creator, containerCreator, null);
		}
		public static IIntegrityContainer Current {
			get {
				if(creator == null)
					throw new InvalidOperationException("No service container is set.");
				return creator.Container;
			}
		}
	}
}

namespace DevExpress.Xpf.Printing.Service.Native {
	/// <summary>Fills a container with the export service's defaults; derived bootstrappers add and replace.</summary>
	public class XpfServiceBootstrapper {
		public static IIntegrityContainer CreateInitializedContainer(XpfServiceBootstrapper bootstrapper) {
			var container = new IntegrityContainer();
			bootstrapper.InitializeContainerCore(container);
			return container;
		}
		protected virtual void InitializeContainerCore(IIntegrityContainer container) {
			container.RegisterType<ILoggingService, TraceLoggingService>();
			container.RegisterType<IDALService, DALService>();
			container.RegisterType<ISerializationService, SerializationService>();
			container.RegisterType<ICleanService, CleanService>();
			container.RegisterType<IOperationEndpointService, OperationEndpointService>();
			container.RegisterType<IThreadFactoryService, ThreadFactoryService>();
			container.RegisterType<IResourceProviderService, ResourceProviderService>();
			container.RegisterType<IDocumentMediatorFactory, DocumentMediatorFactory>();
			container.RegisterType<IDocumentExportService, DocumentExportService>();
			container.RegisterType<IIntermediateExportService, IntermediateExportService>();
		}
	}
}

namespace DevExpress.Xpf.Printing.Service.Native.Services.Factories {
	/// <summary>Gives the extensions registered in the container for an interface.</summary>
	public abstract class ExtensionsFactoryBase {
		readonly IServiceProvider serviceProvider;
		protected ExtensionsFactoryBase(IServiceProvider serviceProvider) { this.serviceProvider = serviceProvider; }
		protected IEnumerable<T> Get<T>() {
			var container = serviceProvider as IIntegrityContainer;
			return container == null ? Enumerable.Empty<T>() : container.ResolveAll<T>();
		}
	}
}
