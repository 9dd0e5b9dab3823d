/*
 * Finds LightSwitch detail properties by name and reads or writes their values, and lists the
 * data-contract types that report-service messages use. GetPropertyDef does the search for every
 * helper: a selector picks the property set from the object, and the entity overloads pass
 * EntityObjectProperties as that selector. GetProperty_ searches a property sequence the caller
 * already has.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Microsoft.LightSwitch;
using Microsoft.LightSwitch.Details;
using Microsoft.LightSwitch.Threading;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.Native;
using DevExpress.XtraReports.Parameters;
using DevExpress.XtraReports.ServiceModel.DataContracts;

namespace DevExpress.XtraReports.LightSwitch {
	internal static class DetailObjectHelper {
		internal static IDetailsSet EntityObjectProperties(IEntityObject obj) {
			return obj.Details.Properties;
		}
		/// <summary>
		/// Scans the set in order and returns the first property whose Name matches exactly, using
		/// a case-sensitive ordinal string comparison; obj is cast to T first, so a mismatched T
		/// throws InvalidCastException.
		/// </summary>
		internal static IProperty GetPropertyDef<T>(IObjectWithDetails obj, Func<T, IDetailsSet> properties, string propertyName) {
			var propDefs = properties((T)obj).All();
			foreach(IProperty propDef in propDefs) {
				if(propDef.Name == propertyName) {
					return propDef;
				}
			}
			// A missing "XtraReportsServiceData" property gets a message telling the user to add
			// that data source; any other name gets the generic message.
			string errorString = propertyName == "XtraReportsServiceData" ? "Cannot find the XtraReportService data source. Please make sure that you added it to the application data sources." : "Cannot find propertyName " + propertyName;
			throw new ArgumentException(errorString);
		}
		internal static T GetProperty<T>(this IEntityObject obj, string propertyName) {
			return obj.GetProperty<IEntityObject, T>(EntityObjectProperties, propertyName);
		}
		internal static void SetProperty(this IEntityObject obj, string propertyName, object value) {
			var propertyDef = DetailObjectHelper.GetPropertyDef<IEntityObject>(obj, EntityObjectProperties, propertyName);
			propertyDef.Value = value;
		}
		/// <summary>
		/// The stored Value is cast to T, so a null value throws NullReferenceException when T is a
		/// non-nullable value type.
		/// </summary>
		internal static T GetProperty<O, T>(this O obj, Func<O, IDetailsSet> properties, string propertyName) where O : IObjectWithDetails {
			var propertyDef = DetailObjectHelper.GetPropertyDef(obj, properties, propertyName);
			return (T)propertyDef.Value;
		}
		/// <summary>
		/// Same search as GetPropertyDef, but over a sequence the caller supplies, and with only
		/// the generic error.
		/// </summary>
		internal static T GetProperty_<T>(this IEnumerable<IProperty> properties, string propertyName) {
			var propertyDef = properties.FirstOrDefault(p => p.Name == propertyName);
			if(propertyDef == null)
				throw new ArgumentException("Cannot find propertyName " + propertyName);
			return (T)propertyDef.Value;
		}
	}
	internal static class DataContractKnownTypes {
		/// <summary>
		/// ReportServiceInvoker registers these types once, so a DataContractSerializer can resolve
		/// them when they appear behind object-typed arguments and results, including the array
		/// types.
		/// </summary>
		public static IEnumerable<Type> Enumerate() {
			yield return typeof(DocumentId);
			yield return typeof(InstanceIdentity);
			yield return typeof(ReportBuildArgs);
			yield return typeof(DocumentExportArgs);
			yield return typeof(PageCompatibility);
			yield return typeof(PrintId);
			yield return typeof(ExportId);
			yield return typeof(ReportParameterContainer);
			yield return typeof(ReportParameter);
			yield return typeof(ReportParameter[]);
			yield return typeof(byte[]);
			yield return typeof(int[]);
			yield return typeof(ExportFormat);
			yield return typeof(BuildStatus);
			yield return typeof(ExportStatus);
			yield return typeof(DocumentData);
			yield return typeof(ExportOptionKind);
			yield return typeof(PrintStatus);
		}
	}
}
