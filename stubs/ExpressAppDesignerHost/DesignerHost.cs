// Stand-in for the Visual Studio designer host of the ExpressApp design-time parts: creates a component, its
// designer from the component's Designer attribute, and initializes it as new, with the project's types and the
// web project at hand as services.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Configuration;
using System.IO;
using System.Reflection;
using System.Web.UI.Design;

namespace ExpressAppDesignerHost {
    public class DesignerHost : Container {
        readonly ServiceContainer services = new ServiceContainer();
        public DesignerHost(IEnumerable<Type> projectTypes, string webProjectPath) {
            services.AddService(typeof(ITypeDiscoveryService), new TypeDiscoveryService(projectTypes));
            if(webProjectPath != null)
                services.AddService(typeof(IWebApplication), new WebApplication(webProjectPath));
        }
        public IComponent CreateComponent(Type componentType) {
            IComponent component = (IComponent)Activator.CreateInstance(componentType);
            Add(component);
            IDesigner designer = TypeDescriptor.CreateDesigner(component, typeof(IDesigner));
            designer.Initialize(component);
            ((IComponentInitializer)designer).InitializeNewComponent(null);
            return component;
        }
        protected override object GetService(Type service) {
            return services.GetService(service) ?? base.GetService(service);
        }
        // Usage: ExpressAppDesignerHost.exe <component type> [<project assembly>...] [-web <web project folder>]
        static void Main(string[] args) {
            List<Type> project = new List<Type>();
            string webProjectPath = null;
            for(int i = 1; i < args.Length; i++) {
                if(args[i] == "-web")
                    webProjectPath = args[++i];
                else
                    project.AddRange(Assembly.LoadFrom(args[i]).GetTypes());
            }
            IComponent component = new DesignerHost(project, webProjectPath).CreateComponent(Type.GetType(args[0], true));
            foreach(PropertyDescriptor property in TypeDescriptor.GetProperties(component, new Attribute[] { BrowsableAttribute.Yes }))
                if(property.Name != "Site")
                    Console.WriteLine(property.Name + " = " + property.GetValue(component));
            if(webProjectPath != null && Directory.Exists(Path.Combine(webProjectPath, "App_Themes")))
                foreach(string file in Directory.GetFiles(Path.Combine(webProjectPath, "App_Themes"), "*.skin", SearchOption.AllDirectories))
                    Console.WriteLine(file);
        }
    }
    class TypeDiscoveryService : ITypeDiscoveryService {
        readonly IEnumerable<Type> projectTypes;
        public TypeDiscoveryService(IEnumerable<Type> projectTypes) {
            this.projectTypes = projectTypes;
        }
        /// <summary>
        /// Ignores excludeGlobalTypes, unlike the Visual Studio type discovery service, which
        /// leaves out types from globally registered assemblies when it is true. Returns every
        /// project type assignable to baseType, or every one when baseType is null.
        /// </summary>
        public ICollection GetTypes(Type baseType, bool excludeGlobalTypes) {
            List<Type> types = new List<Type>();
            foreach(Type type in projectTypes)
                if(baseType == null || baseType.IsAssignableFrom(type))
                    types.Add(type);
            return types;
        }
    }
    class WebApplication : IWebApplication {
        readonly ProjectItem root;
        public WebApplication(string path) {
            root = new ProjectItem(Path.GetFullPath(path));
        }
        public IProjectItem RootProjectItem { get { return root; } }
        /// <summary>
        /// Gives no project item for any URL and opens no web configuration, whereas the Visual
        /// Studio web application resolves both from the web project.
        /// </summary>
        public IProjectItem GetProjectItemFromUrl(string appRelativeUrl) { return null; }
        public Configuration OpenWebConfiguration(bool isReadOnly) { return null; }
        public object GetService(Type serviceType) { return null; }
    }
    class ProjectItem : IProjectItem {
        readonly string physicalPath;
        public ProjectItem(string physicalPath) {
            this.physicalPath = physicalPath;
        }
        public string AppRelativeUrl { get { return "~/"; } }
        public string Name { get { return Path.GetFileName(physicalPath); } }
        public IProjectItem Parent { get { return null; } }
        public string PhysicalPath { get { return physicalPath; } }
    }
}
