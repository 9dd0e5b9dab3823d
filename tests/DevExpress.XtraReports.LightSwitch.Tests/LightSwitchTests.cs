/*
 * Defines a small application with one entity set and one parameterized query, plus a report bound
 * to the set, and drives the report service through its message envelopes. Call serializes a
 * MethodCallInfo into an envelope, hands it to XtraReportsServiceData, and deserializes the reply
 * from the same envelope. Build and the export and print steps then poll the status until it
 * leaves InProgress. Other tests call DataSupplier directly and check that each thread gets its
 * own data workspace. The constructor sets ApplicationProvider.Current, which is static and shared
 * by every test.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Runtime.Serialization;
using System.Text;
using System.Threading;
using DevExpress.Data.Browsing;
using DevExpress.Xpf.Printing;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.XtraReports.LightSwitch.Server;
using DevExpress.XtraReports.LightSwitch.Server.Entities;
using DevExpress.XtraReports.LightSwitch.Server.Native;
using DevExpress.XtraReports.Native;
using DevExpress.XtraReports.Parameters;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;
using Microsoft.LightSwitch;
using Microsoft.LightSwitch.Framework.Base;
using Microsoft.LightSwitch.Server;
using Xunit;

namespace DevExpress.XtraReports.LightSwitch.Tests {
    // A small LightSwitch application: one data service with an entity set and a query.
    public class Customer : EntityObjectBase {
        public string Name { get; set; }
        public string City { get; set; }
    }
    public class ApplicationData : DataServiceBase {
        /// <summary>
        /// Forty customers are numbered 1 to 40; even numbers are in Athens and odd ones in Patras,
        /// twenty each.
        /// </summary>
        static readonly Customer[] Rows = Enumerable.Range(1, 40).Select(i => new Customer { Name = "Customer " + i, City = i % 2 == 0 ? "Athens" : "Patras" }).ToArray();
        public DataServiceQuery<Customer> Customers { get { return new DataServiceQuery<Customer>(() => Rows); } }
        public DataServiceQuery<Customer> CustomersIn(string city) { return new DataServiceQuery<Customer>(() => Rows.Where(c => c.City == city)); }
    }
    public class Workspace : DataWorkspaceBase {
        readonly ApplicationData applicationData = new ApplicationData();
        public ApplicationData ApplicationData { get { return applicationData; } }
    }
    public class Application : IApplication {
        public IDataWorkspace CreateDataWorkspace() { return new Workspace(); }
    }
    public class CustomersReport : XtraReport {
        public CustomersReport() {
            // DataSourceName and CollectionName name the ApplicationData service and its Customers
            // property.
            DataSource = new LightSwitchDataSource { DataSourceName = "ApplicationData", CollectionName = "Customers" };
            Parameters.Add(new Parameter { Name = "Heading", Value = "All customers" });
            var detail = new DetailBand { Name = "Detail", HeightF = 25 };
            var name = new XRLabel { Name = "xrName", BoundsF = new RectangleF(0, 0, 300, 25), Parent = detail };
            // The label's Text is bound to each customer's Name, which the page and export checks
            // look for.
            name.DataBindings.Add(new XRBinding("Text", DataSource, "Name"));
            detail.Parent = this;
        }
    }

    public class LightSwitchTests {
        static readonly InstanceIdentity Customers = new InstanceIdentity(typeof(CustomersReport).FullName);
        /// <summary>
        /// Each test gets its own service, since xUnit makes a new instance of the class for each
        /// test.
        /// </summary>
        readonly XtraReportsServiceData service = new XtraReportsServiceData();

        public LightSwitchTests() {
            ApplicationProvider.Current = new Application();
        }

        /// <summary>
        /// Both directions use the known types from ServiceKnownTypeProvider so argument and result
        /// types round-trip. InsertMessageEnvelope leaves the reply in the envelope's Message,
        /// which is read back as object.
        /// </summary>
        object Call(string methodName, params object[] arguments) {
            var serializer = new DataContractSerializer(typeof(MethodCallInfo), ServiceKnownTypeProvider.GetKnownTypes(null));
            var envelope = new MessageEnvelope();
            using(var stream = new MemoryStream()) {
                serializer.WriteObject(stream, new MethodCallInfo { MethodName = methodName, Arguments = arguments });
                envelope.Message = stream.ToArray();
            }
            service.InsertMessageEnvelope(envelope);
            using(var stream = new MemoryStream(envelope.Message))
                return new DataContractSerializer(typeof(object), ServiceKnownTypeProvider.GetKnownTypes(null)).ReadObject(stream);
        }
        /// <summary>
        /// Polls every 25 ms for at most 400 rounds, about ten seconds, and returns the id whether
        /// or not the build finished, so callers check the status themselves.
        /// </summary>
        DocumentId Build() {
            var documentId = (DocumentId)Call("StartBuild", Customers, new ReportBuildArgs());
            for(int i = 0; i < 400 && ((BuildStatus)Call("GetBuildStatus", documentId)).Status == TaskStatus.InProgress; i++)
                Thread.Sleep(25);
            return documentId;
        }

        [Fact]
        public void CallsInRecordsBuildAndExportTheLightSwitchData() {
            var parameters = (ReportParameterContainer)Call("GetReportParameters", Customers);
            Assert.Equal("All customers", parameters.Parameters.Single().Value);
            DocumentId documentId = Build();
            Assert.Equal(TaskStatus.Complete, ((BuildStatus)Call("GetBuildStatus", documentId)).Status);
            // The page payload starts with the integers 1 and 0 and then holds the page as one
            // string.
            using(var reader = new BinaryReader(new MemoryStream((byte[])Call("GetPages", documentId, new[] { 0 }, PageCompatibility.Silverlight)))) {
                Assert.Equal(1, reader.ReadInt32());
                Assert.Equal(0, reader.ReadInt32());
                Assert.Contains("Text=\"Customer 36\"", reader.ReadString());
            }
            var exportId = (ExportId)Call("StartExport", documentId, new DocumentExportArgs { Format = ExportFormat.Txt });
            for(int i = 0; i < 400 && ((ExportStatus)Call("GetExportStatus", exportId)).Status == TaskStatus.InProgress; i++)
                Thread.Sleep(25);
            string text = Encoding.UTF8.GetString((byte[])Call("GetExportedDocument", exportId));
            // Once blank lines are dropped, the text export holds exactly the 40 names in order,
            // one per line.
            Assert.Equal(Enumerable.Range(1, 40).Select(i => "Customer " + i), text.Split(new[] { Environment.NewLine }, StringSplitOptions.RemoveEmptyEntries));
            var printId = (PrintId)Call("StartPrint", documentId, PageCompatibility.WPF);
            for(int i = 0; i < 400 && ((PrintStatus)Call("GetPrintStatus", printId)).Status == TaskStatus.InProgress; i++)
                Thread.Sleep(25);
            Assert.Contains("Customer 40", Encoding.UTF8.GetString((byte[])Call("GetPrintDocument", printId)));
            // ClearDocument sends back no value.
            Assert.Null(Call("ClearDocument", documentId));
        }

        [Fact]
        public void UnknownOperationIsRefused() {
            // A method name the service does not handle throws KeyNotFoundException.
            Assert.Throws<KeyNotFoundException>(() => Call("StartDesign", Customers));
        }

        [Fact]
        public void QueryIsCalledWithTheParameterValues() {
            var e = new FillDataSourceEventArgs {
                DataSourceName = "ApplicationData", CollectionName = "CustomersIn", IsQuery = true,
                Parameters = new List<Parameter> { new Parameter { Name = "city", Value = "Athens" } }.AsReadOnly()
            };
            // IsQuery makes the supplier call the CustomersIn query with the city parameter, so
            // only the twenty Athens rows come back.
            DataSupplier.FillDataSource(null, e);
            Assert.Equal(20, e.List.Count);
            Assert.All(e.List.Cast<Customer>(), c => Assert.Equal("Athens", c.City));
        }

        [Fact]
        public void MissingServiceDataSourceIsNamed() {
            var e = new FillDataSourceEventArgs { DataSourceName = "XtraReportsServiceData", CollectionName = "MessageEnvelopes" };
            var error = Assert.Throws<ArgumentException>(() => DataSupplier.FillDataSource(null, e));
            Assert.Contains("add", error.Message);
        }

        [Fact]
        public void EachThreadHasItsWorkspace() {
            IDataWorkspace first = DataWorkspaceProvider.Current;
            // Within one thread Current returns the same workspace each time; a new thread gets a
            // different one.
            Assert.Same(first, DataWorkspaceProvider.Current);
            IDataWorkspace other = null;
            var thread = new Thread(() => other = DataWorkspaceProvider.Current);
            thread.Start();
            thread.Join();
            Assert.NotNull(other);
            Assert.NotSame(first, other);
        }
    }
}
