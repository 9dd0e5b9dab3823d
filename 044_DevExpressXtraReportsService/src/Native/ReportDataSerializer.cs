/*
 * Converts report-related objects to strings and back in three forms. A DataProviderListSource
 * becomes Base64 of a DataContract payload holding its source name and data member. A data source
 * registered under a name in the report's INamedDataSourceContainer becomes the NamedDataSource:
 * prefix plus that name. Any other value is written with DataContractSerializer and the service's
 * known types as the CustomParameterValue: prefix plus Base64. The Can methods report which form
 * applies, and Serialize and Deserialize test the forms in the same order.
 */
using System;
using DevExpress.Xpf.Printing;
using DevExpress.XtraReports.Native;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native {
    using System.IO;
    using System.Runtime.Serialization;
    public class ReportDataSerializer : IDataSerializer {
        static readonly ITypeResolver ConcreteTypeResolver = new SpecificNameTypeResolver();
        static readonly ITypeResolver AssemblyFinderTypeResolver = new DomainTypeResolver();
        const string NamedDataSourcePlaceholderPrefix = "NamedDataSource:";
        const string CustomParameterValuePrefix = "CustomParameterValue:";
        /// <summary>
        /// Returns the class name, ReportDataSerializer.
        /// </summary>
        public static string ContextName {
            get { return typeof(ReportDataSerializer).Name; }
        }
        /// <summary>
        /// List sources carry no prefix, so only their type name identifies them; other strings
        /// need one of the two prefixes.
        /// </summary>
        public bool CanDeserialize(string value, string typeName, object rootComponent) {
            if(value == null)
                return false;
            if(typeName == typeof(DataProviderListSource).FullName)
                return true;
            return value.StartsWith(NamedDataSourcePlaceholderPrefix) || value.StartsWith(CustomParameterValuePrefix);
        }

        /// <summary>
        /// A list source is accepted before the named check. Anything else must be a named source
        /// or of a type registered with ServiceKnownTypeProvider.
        /// </summary>
        public bool CanSerialize(object data, object rootComponent) {
            if(data == null)
                return false;
            if (data is DataProviderListSource)
                return true;
            if(IsNamedDataSource((XtraReport) rootComponent, data))
                return true;
            return ServiceKnownTypeProvider.IsRegistered(data.GetType());
        }

        public object Deserialize(string value, string typeName, object rootComponent) {
            if(typeName == typeof(DataProviderListSource).FullName)
                return DeserializeDataProviderListSource(value);
            // Strings that match neither earlier case are read as custom parameter values.
            if(value.StartsWith(NamedDataSourcePlaceholderPrefix))
                return DeserializeNamedDataSource(value, (XtraReport) rootComponent);
            return DeserializeCustomParameterValue(value, typeName);
        }

        public string Serialize(object data, object rootComponent) {
            DataProviderListSource listSource = data as DataProviderListSource;
            if(listSource != null)
                return SerializeDataProviderListSource(listSource);
            XtraReport report = (XtraReport)rootComponent;
            if(IsNamedDataSource(report, data))
                return SerializeNamedDataSource(data, report);
            return SerializeCustomParameterValue(data);
        }

        /// <summary>
        /// Asks the named data source container, obtained from the report's PrintingSystem, whether
        /// the object is registered under a name.
        /// </summary>
        static bool IsNamedDataSource(XtraReport report, object data) {
            IServiceProvider provider = report.PrintingSystem;
            INamedDataSourceContainer container = (INamedDataSourceContainer)provider.GetService(typeof(INamedDataSourceContainer));
            string name;
            return container.TryGetDataSourceName(data, out name);
        }

        static string SerializeDataProviderListSource(DataProviderListSource listSource) {
            DataProviderListSourceDTO dataProviderListSourceDTO = new DataProviderListSourceDTO {
                DataSourceName = listSource.DataSourceName,
                DataMember = listSource.DataMember
            };
            using(MemoryStream stream = new MemoryStream()) {
                DataContractSerializer serializer = new DataContractSerializer(typeof(DataProviderListSourceDTO));
                serializer.WriteObject(stream, dataProviderListSourceDTO);

                // GetBuffer can return more bytes than were written, so only the first Length
                // bytes are encoded.
                return Convert.ToBase64String(stream.GetBuffer(), 0, (int)stream.Length);
            }
        }

        static string SerializeNamedDataSource(object dataSource, XtraReport report) {
            INamedDataSourceContainer container = GetNamedDataSourceContainer(report);
            string name;
            // A source registered as Orders is written as NamedDataSource:Orders; an unnamed
            // source yields null.
            if(container.TryGetDataSourceName(dataSource, out name))
                return NamedDataSourcePlaceholderPrefix + name;
            return null;
        }

        static string SerializeCustomParameterValue(object value) {
            using(MemoryStream stream = new MemoryStream()) {
                // The serializer is built for the value's runtime type, and the known types let
                // registered types nested inside the value be written.
                DataContractSerializer serializer = new DataContractSerializer(value.GetType(), ServiceKnownTypeProvider.GetKnownTypes(null));
                serializer.WriteObject(stream, value);

                string base64 = Convert.ToBase64String(stream.GetBuffer(), 0, (int)stream.Length);
                return CustomParameterValuePrefix + base64;
            }
        }

        static object DeserializeDataProviderListSource(string value) {
            byte[] data = Convert.FromBase64String(value);
            using(Stream stream = new MemoryStream(data)) {
                DataContractSerializer serializer = new DataContractSerializer(typeof(DataProviderListSourceDTO));
                DataProviderListSourceDTO dataProviderListSourceDTO = (DataProviderListSourceDTO)serializer.ReadObject(stream);
                // Only the source name and data member are restored, and a new
                // DataProviderListSource is built from them.
                return new DataProviderListSource(dataProviderListSourceDTO.DataSourceName, dataProviderListSourceDTO.DataMember);
            }
        }

        static object DeserializeNamedDataSource(string value, XtraReport report) {
            // Removing the prefix turns NamedDataSource:Orders into Orders, which is then looked
            // up in the report's container.
            string name = value.Substring(NamedDataSourcePlaceholderPrefix.Length);
            INamedDataSourceContainer container = GetNamedDataSourceContainer(report);
            return container.GetDataSource(name);
        }

        static object DeserializeCustomParameterValue(string value, string typeName) {
            string base64 = value.Substring(CustomParameterValuePrefix.Length);
            // The declared type name, not the payload, decides which type the serializer reads.
            Type type = ResolveType(typeName);
            byte[] data = Convert.FromBase64String(base64);
            using(Stream stream = new MemoryStream(data)) {
                DataContractSerializer serializer = new DataContractSerializer(type, ServiceKnownTypeProvider.GetKnownTypes(null));
                object result = serializer.ReadObject(stream);
                return result;
            }
        }

        static Type ResolveType(string typeName) {
            Type concreteType = ConcreteTypeResolver.Resolve(typeName);
            // The second resolver is consulted only when the first one returns null.
            return concreteType ?? AssemblyFinderTypeResolver.Resolve(typeName);
        }

        /// <summary>
        /// Both named data source paths fetch the container this way, using the report's
        /// PrintingSystem as the service provider.
        /// </summary>
        static INamedDataSourceContainer GetNamedDataSourceContainer(XtraReport report) {
            IServiceProvider provider = report.PrintingSystem;
            INamedDataSourceContainer container = (INamedDataSourceContainer)provider.GetService(typeof(INamedDataSourceContainer));
            return container;
        }
    }
}
