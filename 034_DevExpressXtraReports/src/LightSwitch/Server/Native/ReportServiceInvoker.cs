/*
 * Runs report-service calls that arrive inside a MessageEnvelope. Invoke reads the Message bytes
 * into a MethodCallInfo and looks up its method name in MethodMapping. It then runs the matching
 * lambda against a new ReportService built on the default container. The serialized result is
 * written back into the same envelope. The static constructor registers the known types and
 * installs the LightSwitch container before the first call.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.Serialization;
using System.Security.AccessControl;
using DevExpress.XtraReports.LightSwitch.Server.Entities;
using DevExpress.XtraReports.LightSwitch.Server.Native.Services;
using DevExpress.XtraReports.Service;
using DevExpress.Xpf.Printing;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.Xpf.Printing.Service;
using DevExpress.XtraReports.Introspection;
using DevExpress.XtraReports.Native;

namespace DevExpress.XtraReports.LightSwitch.Server.Native {
	static class ReportServiceInvoker {
		/// <summary>
		/// Each lambda casts the positional arguments in the order the method expects. For example,
		/// GetPages needs args[0] as a DocumentId, args[1] as an int[] and args[2] as a
		/// PageCompatibility. Too few arguments or wrong types throw.
		/// </summary>
		static readonly IDictionary<string, Func<IReportService, object[], object>> MethodMapping = new Dictionary<string, Func<IReportService, object[], object>>()
			{
			{ ReportServiceOperaitionNames.GetReportParametersMethodName, (s, args) => s.GetReportParameters((InstanceIdentity)args[0])},
			{ ReportServiceOperaitionNames.StartBuildMethodName, (s, args) => s.StartBuild((InstanceIdentity)args[0], (ReportBuildArgs)args[1])},
			{ ReportServiceOperaitionNames.StopBuildNameMethodName, (s, args) => ReturnNull(()=>s.StopBuild((DocumentId)args[0]))},
			{ ReportServiceOperaitionNames.GetBuildStatusNameMethodName, (s, args) => s.GetBuildStatus((DocumentId)args[0])},
			{ ReportServiceOperaitionNames.GetPagesMethodName, (s, args) => s.GetPages((DocumentId)args[0], (int[])args[1], (PageCompatibility)args[2])},
			{ ReportServiceOperaitionNames.GetDocumentDataMethodName, (s, args) => s.GetDocumentData((DocumentId)args[0])},
			{ ReportServiceOperaitionNames.ClearDocumentMethodName, (s, args) => ReturnNull(() => s.ClearDocument((DocumentId)args[0]))},
			{ ReportServiceOperaitionNames.StartPrintMethodName, (s, args) => s.StartPrint((DocumentId)args[0], (PageCompatibility)args[1])},
			{ ReportServiceOperaitionNames.StopPrintMethodName, (s, args) => ReturnNull(() => s.StopPrint((PrintId)args[0]))},
			{ ReportServiceOperaitionNames.GetPrintStatusMethodName, (s, args) => s.GetPrintStatus((PrintId)args[0])},
			{ ReportServiceOperaitionNames.GetPrintDocumentMethodName, (s, args) => s.GetPrintDocument((PrintId)args[0])},
			{ ReportServiceOperaitionNames.StartExportMethodName, (s, args) => s.StartExport((DocumentId)args[0], (DocumentExportArgs)args[1])},
			{ ReportServiceOperaitionNames.GetExportStatusMethodName, (s, args) => s.GetExportStatus((ExportId)args[0])},
			{ ReportServiceOperaitionNames.GetExportedDocumentMethodName, (s, args) => s.GetExportedDocument((ExportId)args[0])}
		};

		/// <summary>
		/// Known types are registered before any serializer is created, and the container is
		/// installed before ReportService.StaticInitialize runs.
		/// </summary>
		static ReportServiceInvoker() {
			ServiceKnownTypeProvider.Register(DataContractKnownTypes.Enumerate());
			Xpf.Printing.Service.Native.ServiceContainer.DefaultContainer.SafeSetContainer(LSBootstrapper.CreateInitializedContainer());
			StaticInitialize();
		}
		public static void StaticInitialize() {
		   ReportService.StaticInitialize();
		}
		static DataContractSerializer CreateSerializer<T>() {
			return new DataContractSerializer(typeof(T), ServiceKnownTypeProvider.GetKnownTypes(null));
		}
		/// <summary>
		/// Turns void operations into the Func shape that MethodMapping needs, and returns null as
		/// their result.
		/// </summary>
		static object ReturnNull(Action action) {
			action.Invoke();
			return null;
		}
		public static void Invoke(MessageEnvelope messageEnvelope) {
			var requestInfo = DeserializeRequest(messageEnvelope.Message);
			var reportService = new ReportService(Xpf.Printing.Service.Native.ServiceContainer.DefaultContainer.Current);
			// An unknown method name makes the dictionary indexer throw KeyNotFoundException.
			var func = MethodMapping[requestInfo.MethodName];
			var responseObject = func.Invoke(reportService, requestInfo.Arguments);
			// The result is serialized first and disposed afterwards, even if serialization fails.
			// A result that is not IDisposable becomes null in the using statement, which then
			// does nothing.
			try {
				messageEnvelope.Message = SerializeResponse(responseObject);
			} finally {
				using(responseObject as IDisposable)
					;
			}
		}
		static MethodCallInfo DeserializeRequest(byte[] message) {
			using(var stream = new System.IO.MemoryStream(message)) {
				DataContractSerializer serializer = CreateSerializer<MethodCallInfo>();
				return (MethodCallInfo)serializer.ReadObject(stream);
			}
		}
		static byte[] SerializeResponse(object response) {
			// A Stream result is copied into a byte[], one of the known types. The stream itself
			// is disposed later in Invoke, because it is still the response object.
			var stream = response as System.IO.Stream;
			if(stream != null) {
				response = ReadStream(stream);
			}
			using(var mem = new System.IO.MemoryStream()) {
				CreateSerializer<object>().WriteObject(mem, response);
				return mem.ToArray();
			}
		}
		static byte[] ReadStream(System.IO.Stream stream) {
			using(var mem = new System.IO.MemoryStream()) {
				// Copies the stream in 32 KB chunks until Read returns 0.
				var buffer = new byte[32768];
				int readCount;
				while((readCount = stream.Read(buffer, 0, buffer.Length)) > 0) {
					mem.Write(buffer, 0, readCount);
				}
				return mem.ToArray();
			}
		}
	}
}
