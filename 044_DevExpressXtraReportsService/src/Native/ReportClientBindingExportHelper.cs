/*
 * Decides which report controls can export their default binding to a client and writes that
 * binding as a string. A component's default bindable property comes from its
 * DefaultBindablePropertyAttribute, read through TypeDescriptor and cached per component instance.
 * A control qualifies only when that property exists and differs from the one declared for
 * XRControl itself. The exported string combines the binding with the data source id from the
 * field list service.
 */
using System.Collections.Concurrent;
using System.ComponentModel;
using System.Linq;
using DevExpress.Utils;
using DevExpress.Xpf.Printing.Native;
using DevExpress.XtraReports.Native;
using DevExpress.XtraReports.Service.Native.Services;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native {
    class ReportClientBindingExportHelper : IClientBindingExportHelper {
        readonly IDataSourceFieldListService dataSourceFieldListService;
        /// <summary>
        /// Keyed by the component object itself; a null result is stored too, so a component
        /// without the attribute is not inspected again.
        /// </summary>
        readonly ConcurrentDictionary<object, string> componentBindablePropertyNames = new ConcurrentDictionary<object, string>();

        public ReportClientBindingExportHelper(IDataSourceFieldListService dataSourceFieldListService) {
            Guard.ArgumentNotNull(dataSourceFieldListService, "dataSourceFieldListService");
            this.dataSourceFieldListService = dataSourceFieldListService;
        }

        static string GetDefaultBindablePropertyName(object component) {
            return GetDefaultBindablePropertyName(TypeDescriptor.GetAttributes(component));
        }

        static string GetDefaultBindablePropertyName(AttributeCollection attributes) {
            DefaultBindablePropertyAttribute attribute = (DefaultBindablePropertyAttribute)attributes[typeof(DefaultBindablePropertyAttribute)];
            if(attribute == null)
                return null;
            return attribute.Name;
        }

        /// <summary>
        /// Computed on first use from XRControl's own attributes; if XRControl declares none, it
        /// stays null and the lookup repeats on each access.
        /// </summary>
        static string ignorablePropertyName;
        static string IgnorablePropertyName {
            get {
                if(ignorablePropertyName == null)
                    ignorablePropertyName = GetDefaultBindablePropertyName(TypeDescriptor.GetAttributes(typeof(XRControl)));
                return ignorablePropertyName;
            }
        }

        public virtual bool CanBindOnClient(object component) {
            string propertyName = GetDefaultBindingPropertyName(component);
            // Rejects components with no default property and those whose default property name
            // matches the one declared for XRControl.
            return !string.IsNullOrEmpty(propertyName) && propertyName != IgnorablePropertyName;
        }
        public virtual string SaveToStringDefaultClientBinding(object component) {
            XRControl control = (XRControl)component;
            string bindingPropertyName = GetDefaultBindingPropertyName(component);
            // Returns null when there is no default property, no binding for that property, or a
            // binding without a data source.
            if(string.IsNullOrEmpty(bindingPropertyName))
                return null;
            IXRBinding binding = control.DataBindings.FirstOrDefault(b => b.PropertyName == bindingPropertyName);
            if(binding == null || binding.DataSource == null)
                return null;
            // The data source object is replaced by its id from the field list service before the
            // binding is written.
            DataSourceId dataSourceId = dataSourceFieldListService.GetDataSourceId(binding.DataSource);
            return XRBindingHelper.SaveToString(dataSourceId, binding);
        }

        public virtual string GetDefaultBindingPropertyName(object component) {
            string defaultBindingPropertyName;
            // Two threads that miss the cache together both compute the name, and the later write
            // stores the same value.
            if(!componentBindablePropertyNames.TryGetValue(component, out defaultBindingPropertyName)) {
                defaultBindingPropertyName = GetDefaultBindablePropertyName(component);
                componentBindablePropertyNames[component] = defaultBindingPropertyName;
            }
            return defaultBindingPropertyName;
        }
    }
}
