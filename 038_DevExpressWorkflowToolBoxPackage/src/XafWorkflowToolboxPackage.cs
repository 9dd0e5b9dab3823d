using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using Microsoft.VisualStudio.OLE.Interop;
using Microsoft.VisualStudio.Shell;
using Microsoft.VisualStudio.Shell.Interop;
using DevExpress.Utils;
using System.Workflow.ComponentModel.Design;
using System.Activities;
using DevExpress.Workflow.Activities;

namespace DevExpress.Workflow.ToolBoxPackage {
    /// <summary>
    /// This is the class that implements the package exposed by this assembly.
    ///
    /// The minimum requirement for a class to be considered a valid package for Visual Studio
    /// is to implement the IVsPackage interface and register itself with the shell.
    /// This package uses the helper classes defined inside the Managed Package Framework (MPF)
    /// to do it: it derives from the Package class that provides the implementation of the
    /// IVsPackage interface and uses the registration attributes defined in the framework to
    /// register itself and its components with the shell. These attributes tell the pkgdef creation
    /// utility what data to put into .pkgdef file.
    ///
    /// In order to be loaded inside Visual Studio in a machine that has not the VS SDK installed,
    /// the package has to be registered regardless of specified package load options and presence
    /// of auto load keys. To do this, invoke the DevEnv.exe with the /setup parameter.
    /// from the Visual Studio SDK Command Prompt, run devenv /setup
    /// </summary>
    [Guid(GuidList.guidXafWorkflowToolboxPkgString)]
    [PackageRegistration(UseManagedResourcesOnly = true)]
#pragma warning disable 612, 618
    [ProvideToolboxItemsAttribute(1)]
#pragma warning restore 612, 618
    [ProvideToolboxFormat("CF_WORKFLOW_4")]
    [InstalledProductRegistration("#110", "#112", "1.0", IconResourceID = 400)]
    public class XafWorkflowToolBoxPackage : Microsoft.VisualStudio.Shell.Package {

        /// <summary>
        /// Orders activity types by their simple name only, so the toolbox lists them
        /// alphabetically; types sharing a name keep no defined relative order.
        /// </summary>
        private class TypeComparer : IComparer<Type> {
            #region IComparer<Type> Members
            public int Compare(Type x, Type y) {
                return System.Collections.Comparer.Default.Compare(x.Name, y.Name);
            }
            #endregion
        }
        public XafWorkflowToolBoxPackage() {
            // Both events run the same handler, so the items are added when the toolbox is first
            // set up and again whenever it is upgraded.
            this.ToolboxInitialized += new EventHandler(AddActivityToToolbox);
            this.ToolboxUpgraded += new EventHandler(AddActivityToToolbox);
        }
        private void AddActivityToToolbox(object sender, EventArgs e) {
            Microsoft.VisualStudio.Shell.Interop.IVsToolbox service = (Microsoft.VisualStudio.Shell.Interop.IVsToolbox)GetService(typeof(SVsToolbox));
            // Without the toolbox service nothing is added and no error is raised.
            if(service != null) {
                List<Type> typesList = new List<Type>();
                // Only exported types of the assembly that defines UserActivity are considered.
                foreach(Type itemType in typeof(UserActivity).Assembly.GetExportedTypes()) {
                    if(IsWorkflowActivity(itemType)) {
                        typesList.Add(itemType);
                    }
                }
                // Sorting before adding makes items appear by name rather than in assembly order.
                typesList.Sort(new TypeComparer());
                foreach(Type itemType in typesList) {
                    AddActivityToToolboxCore(itemType, service);
                }
            }
        }
        private string GetTabName(System.Collections.IList attributes) {
            foreach(Attribute attribute in attributes) {
                // Matches the attribute by full type name and reads TabName through reflection, so
                // an equally named attribute type from another load context also matches; returns
                // null when the attribute is absent.
                if(attribute.GetType().FullName == typeof(ToolboxTabNameAttribute).FullName) {
                    return (string)(attribute.GetType().GetProperty("TabName").GetValue(attribute, null));
                }
            }
            return null;
        }
        private void AddActivityToToolboxCore(Type itemType, Microsoft.VisualStudio.Shell.Interop.IVsToolbox service) {
            string tabName = GetTabName(new System.Collections.ArrayList (TypeDescriptor.GetAttributes(itemType)));
            // The tab is added for every item, even when several items share a tab.
            service.AddTab(tabName);
            OleDataObject dataObject = new OleDataObject();
            dataObject.SetData("AssemblyName", itemType.Assembly.GetName());
            // The key matches the format registered by ProvideToolboxFormat on this class.
            dataObject.SetData("CF_WORKFLOW_4", "MapperActivity");
            dataObject.SetData("WorkflowItemTypeNameFormat", itemType.AssemblyQualifiedName);
            Microsoft.VisualStudio.Shell.Interop.TBXITEMINFO[] array = new TBXITEMINFO[1];
            // A generic type with one parameter, such as Name`1, is shown as Name<T>.
            array[0].bstrText = itemType.Name.Replace("`1", "<T>");
            System.Drawing.Design.ToolboxItem item = (System.Drawing.Design.ToolboxItem)Activator.CreateInstance(typeof(ActivityToolboxItem), itemType);
            if(item.Bitmap != null) {
                // Without a bitmap the item is added with no icon handle.
                array[0].hBmp = item.Bitmap.GetHbitmap();
            }
            service.AddItem((Microsoft.VisualStudio.OLE.Interop.IDataObject)dataObject, array, tabName);
        }
        private bool IsWorkflowActivity(Type type) {
            // Only public, concrete Activity subclasses qualify; types that are also components
            // are excluded.
            if(!type.IsAbstract && type.IsPublic && type.IsSubclassOf(typeof(Activity)) && !type.IsSubclassOf(typeof(System.ComponentModel.Component))) {
                AttributeCollection attributeCollection = TypeDescriptor.GetAttributes(type);
                ToolboxItemAttribute attribute = (ToolboxItemAttribute)attributeCollection[typeof(ToolboxItemAttribute)];
                // Types with no ToolboxItem attribute or with an empty item type name are kept off
                // the toolbox.
                if(attribute == null || attribute.ToolboxItemTypeName == "")
                    return false;
                // A public parameterless constructor is required as well.
                if(type.GetConstructor(new Type[0]) == null)
                    return false;
                return true;
            }
            return false;
        }
    }
}
