/*
 * Runs a report service in a WCF host on the loopback interface and drives it through a client
 * proxy, the way a remote viewer, designer or wizard would. The fixture is created once for the
 * test class and shares three things across all tests: the host, an in-memory layout store, and
 * the data providers registered in the global repository. Preview tests call StartBuild and wait
 * for the build to finish before they read its status, pages, print output or export output.
 * Designer tests open a session with StartDesign, send edit actions and read back the markup, then
 * call ClearReport. Layouts written by the service land in the fixture's store, where tests
 * inspect them and, where needed, remove them.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.ServiceModel;
using System.Text;
using System.Threading;
using DevExpress.Data.XtraReports.DataProviders;
using DevExpress.Data.XtraReports.ServiceModel.DataContracts;
using DevExpress.Data.XtraReports.Wizard;
using DevExpress.Xpf.Printing.Service.Native.ServiceContainer;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.Xpf.Printing.XamlExport;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.Data;
using DevExpress.XtraReports.Service;
using DevExpress.XtraReports.Service.Extensions;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using ReportServiceHost;
using Xunit;

namespace DevExpress.XtraReports.Service.Tests {
    /// <summary>The service in a WCF host on 127.0.0.1, as the example runs it, with a layout store and a data provider registered.</summary>
    public class ServiceFixture : IDisposable {
        /// <summary>
        /// Closed in Dispose; the client proxy is left as it is.
        /// </summary>
        public readonly ServiceHost Host;
        public readonly IReportService Client;
        /// <summary>
        /// Registered as the service's layout store. SaveReport and AddNewReport write here, and a
        /// report name found here is built from its stored layout.
        /// </summary>
        public readonly MemoryStore Store = new MemoryStore();
        public ServiceFixture() {
            // The container must be set up before the store can be registered through
            // DefaultContainer.Current on the next line.
            ReportService.StaticSetContainer();
            DefaultContainer.Current.RegisterExtension<IDesignerReportStore>(Store);
            // The repository is global, so the "Shop" provider stays visible to every test for the
            // rest of the run.
            DataProviderRepository.Current.Register("Shop", "Shop database", new TableProvider());
            // Binding port 0 makes the OS choose a free port. The listener is stopped so the
            // service host can bind that port.
            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            int port = ((IPEndPoint)listener.LocalEndpoint).Port;
            listener.Stop();
            string address = "http://127.0.0.1:" + port + "/ReportService";
            Host = Program.Start(address);
            Client = Program.CreateClient(address);
        }
        public void Dispose() { Host.Close(); }
    }
    /// <summary>
    /// Keys are report names. Saving under an existing name overwrites that layout, and loading an
    /// unknown name returns null rather than throwing.
    /// </summary>
    public class MemoryStore : IDesignerReportStore {
        public readonly Dictionary<string, byte[]> Layouts = new Dictionary<string, byte[]>();
        public void SaveLayout(string reportName, byte[] layoutData) { Layouts[reportName] = layoutData; }
        public byte[] LoadLayout(string reportName) { byte[] layout; return Layouts.TryGetValue(reportName, out layout) ? layout : null; }
    }
    /// <summary>
    /// A fixed one-table schema. GetColumns ignores tableName, and GetData ignores dataMember and
    /// builds a new two-row DataSet on each call, which is why the wizard test finds "Coffee" and
    /// "4.25" on its first page.
    /// </summary>
    class TableProvider : IDataProvider {
        public IEnumerable<TableInfo> GetTables() { return new[] { new TableInfo { Name = "Products" } }; }
        public IEnumerable<TableInfo> GetViews() { return new TableInfo[0]; }
        public IEnumerable<ColumnInfo> GetColumns(string tableName) { return new[] { new ColumnInfo { Name = "Title" }, new ColumnInfo { Name = "Price" } }; }
        public object GetData(string dataMember) {
            var dataSet = new DataSet();
            DataTable table = dataSet.Tables.Add("Products");
            table.Columns.Add("Title", typeof(string));
            table.Columns.Add("Price", typeof(decimal));
            table.Rows.Add("Tea", 3.5m);
            table.Rows.Add("Coffee", 4.25m);
            return dataSet;
        }
    }

    public class ReportServiceTests : IClassFixture<ServiceFixture> {
        /// <summary>
        /// The identity is the report class's full name. That same string is the key under which
        /// SaveReport stores the Orders layout.
        /// </summary>
        static readonly InstanceIdentity Orders = new InstanceIdentity(typeof(OrdersReport).FullName);
        readonly IReportService client;
        readonly ServiceFixture fixture;
        public ReportServiceTests(ServiceFixture fixture) {
            this.fixture = fixture;
            client = fixture.Client;
        }
        /// <summary>
        /// Blocks until the build finishes, so callers can read status and pages straight away.
        /// Parameters not passed keep their report defaults.
        /// </summary>
        DocumentId Build(InstanceIdentity identity, params ReportParameter[] parameters) {
            DocumentId documentId = client.StartBuild(identity, new ReportBuildArgs { Parameters = parameters });
            Program.WaitForBuild(client, documentId);
            return documentId;
        }
        /// <summary>
        /// Polls at most 400 more times, 25 ms apart, so it waits about 10 s. It returns the last
        /// status even if that status is still in progress, which is why callers assert on it.
        /// </summary>
        static T Wait<T>(Func<T> status, Func<T, bool> inProgress) {
            T value = status();
            for(int i = 0; i < 400 && inProgress(value); i++) {
                Thread.Sleep(25);
                value = status();
            }
            return value;
        }

        [Fact]
        public void ParametersComeFromTheReport() {
            // Single() also asserts that the report declares exactly one parameter, whose default
            // is 0.
            ReportParameter parameter = client.GetReportParameters(Orders).Parameters.Single();
            Assert.Equal("MinAmount", parameter.Path);
            Assert.Equal(0m, parameter.Value);
        }

        [Fact]
        public void BuildLaysRowsOnPagesWithTheParameterValue() {
            // With 60 customer rows over two pages, page 0 ends at Customer 34 and page 1 ends at
            // Customer 60. The parameter value shows in the page text as "from 100".
            DocumentId documentId = Build(Orders, new ReportParameter { Path = "MinAmount", Value = 100m });
            BuildStatus status = client.GetBuildStatus(documentId);
            Assert.Equal(TaskStatus.Complete, status.Status);
            Assert.Equal(2, status.PageCount);
            string first = client.GetPage(documentId, 0, PageCompatibility.WPF);
            Assert.Contains("Text=\"from 100\"", first);
            Assert.Contains("Text=\"Customer 34\"", first);
            Assert.DoesNotContain("Customer 35\"", first);
            // Only page index 1 is requested. Two Int32 values, both 1 here, come before the page
            // markup string in the returned bytes.
            using(var reader = new BinaryReader(new MemoryStream(client.GetPages(documentId, new[] { 1 }, PageCompatibility.Silverlight)))) {
                Assert.Equal(1, reader.ReadInt32());
                Assert.Equal(1, reader.ReadInt32());
                Assert.Contains("Text=\"Customer 60\"", reader.ReadString());
            }
            Assert.Equal(2, client.GetDocumentData(documentId).PageCount);
        }

        [Fact]
        public void UnknownReportIsAFault() {
            // An unknown report name faults on StartBuild itself, not later when the build status
            // is read.
            Assert.ThrowsAny<FaultException>(() => client.StartBuild(new InstanceIdentity("NoSuchReport"), new ReportBuildArgs()));
        }

        [Fact]
        public void PrintWritesEveryPage() {
            DocumentId documentId = Build(Orders);
            PrintId printId = client.StartPrint(documentId, PageCompatibility.WPF);
            Assert.Equal(TaskStatus.Complete, Wait(() => client.GetPrintStatus(printId), s => s.Status == TaskStatus.InProgress).Status);
            // The printed document is UTF-8 XAML, and its root element carries the total page
            // count.
            string content = new StreamReader(client.GetPrintDocument(printId), Encoding.UTF8).ReadToEnd();
            Assert.StartsWith("<PrintDocument Pages=\"2\">", content);
            Assert.Contains("Text=\"Customer 1\"", content);
            Assert.Contains("Text=\"Customer 60\"", content);
        }

        [Fact]
        public void ExportWritesRowsAndClearedDocumentIsGone() {
            DocumentId documentId = Build(Orders);
            ExportId exportId = client.StartExport(documentId, new DocumentExportArgs { Format = ExportFormat.Csv });
            // The returned status is not checked; the export is read once polling stops.
            Wait(() => client.GetExportStatus(exportId), s => s.Status == TaskStatus.InProgress);
            // Empty entries are dropped, so a trailing newline does not make the last element an
            // empty string.
            string[] lines = new StreamReader(client.GetExportedDocument(exportId), Encoding.UTF8).ReadToEnd().Split(new[] { Environment.NewLine }, StringSplitOptions.RemoveEmptyEntries);
            Assert.Equal("Customer 60,630.00", lines.Last());
            client.ClearDocument(documentId);
            // Once the document is cleared, its id no longer resolves and any call with it faults.
            Assert.ThrowsAny<FaultException>(() => client.GetBuildStatus(documentId));
        }

        [Fact]
        public void EditsMoveResizeAlignAndRestyleAndAPreviewShowsThem() {
            ReportDesignerPage page = client.StartDesign(Orders, XamlCompatibility.WPF);
            // All six actions go in one call and are applied in order, so each action sees the
            // result of the ones before it.
            string markup = client.InvokeReportEditing(page.ReportSessionId, new EditActionBase[] {
                new MoveControlAction { ControlName = "xrAmount", OffsetX = 96, OffsetY = 12 },
                new ResizeControlAction { ControlName = "xrCustomer", WidthChange = -96, HeightChange = 0 },
                new AlignTopCommandAction { ControlName = "xrCustomer", ControlNames = new[] { "xrAmount" } },
                new ChangeBordersAction { ControlName = "xrCustomer", BorderSide = BorderSide.Bottom },
                new AssignColorPropertyAction { ControlName = "xrCustomer", PropertyName = "ForeColor", Value = unchecked((int)0xFFFF0000) },
                new DeleteControlAction { ControlName = "xrTitle" }
            });
            // The +12 vertical move is undone by AlignTop, which puts xrAmount at xrCustomer's top
            // of 0. Left 384 implies a start of 288 before the +96 move.
            Assert.Contains("Tag=\"XRLabel:xrAmount\" Canvas.Left=\"384\" Canvas.Top=\"0\"", markup);
            // 288 - 96 = 192, so xrCustomer now ends where xrAmount starts.
            Assert.Contains("Tag=\"XRLabel:xrCustomer\" Canvas.Left=\"0\" Canvas.Top=\"0\" Width=\"192\"", markup);
            Assert.Contains("Foreground=\"#FFFF0000\"", markup);
            Assert.DoesNotContain("xrTitle", markup);
            // A preview of the open session is built from its edited report.
            DocumentId documentId = Build(new InstanceIdentity(page.ReportSessionId.Value));
            string first = client.GetPage(documentId, 0, PageCompatibility.WPF);
            Assert.DoesNotContain("Text=\"Orders\"", first);
            client.SaveReport(page.ReportSessionId);
            // The stored layout uses units that are 400/384 of the markup pixels. The 384-pixel
            // left edge is stored as 400 and the 96-pixel move became 100.
            Assert.Contains("Name=\"xrAmount\" Bounds=\"400,0,100,25\"", Encoding.UTF8.GetString(fixture.Store.Layouts[Orders.Value]));
            client.ClearReport(page.ReportSessionId);
            Assert.ThrowsAny<FaultException>(() => client.StartBuild(new InstanceIdentity(page.ReportSessionId.Value), new ReportBuildArgs()));
            // Removes the edited layout so the shared store no longer holds an Orders layout for
            // the other tests.
            fixture.Store.Layouts.Remove(Orders.Value);
        }

        [Fact]
        public void AnEditNamingNoMemberOfTheControlChangesNothing() {
            ReportDesignerPage page = client.StartDesign(Orders, XamlCompatibility.WPF);
            foreach (EditActionBase action in new EditActionBase[] {
                new CallMethodAction { ControlName = "xrAmount", MethodName = "Refresh", Arguments = new object[0] },
                new AssignPropertyAction { ControlName = "xrAmount", PropertyName = "Caption", Value = "Amount" },
                new AssignColorPropertyAction { ControlName = "xrAmount", PropertyName = "FillColor", Value = unchecked((int)0xFFFF0000) }
            }) {
                string markup = client.InvokeReportEditing(page.ReportSessionId, new[] { action });
                Assert.Contains("Tag=\"XRLabel:xrAmount\"", markup);
            }
            client.ClearReport(page.ReportSessionId);
        }

        [Fact]
        public void FieldListShowsTheReportData() {
            ReportDesignerPage page = client.StartDesign(Orders, XamlCompatibility.WPF);
            DataSourceInformation[] sources = client.GetDataSourcesForFieldList(page.ReportSessionId);
            // Of the sources listed for the session, this takes the first one that is a list
            // source, the report's data set.
            DataSourceInformation dataSet = sources.First(s => s.Specifics == DevExpress.Data.Browsing.Design.TypeSpecifics.ListSource);
            // The order Amount, Customer is part of the assertion.
            Assert.Equal(new[] { "Amount", "Customer" }, client.GetItemPropertiesForFieldList(dataSet.Id, "Orders").Select(p => p.Name));
            Assert.Equal("OrdersData", client.GetDataSourceDisplayNameForFieldList(dataSet.Id, null));
            // A field dropped from the list becomes a label bound to it.
            string markup = client.InvokeReportEditing(page.ReportSessionId, new EditActionBase[] {
                new DropFieldAction { ControlName = "", ParentName = "Detail", Left = 480, Top = 0,
                    FieldInfo = new FieldInfo { Specifics = DevExpress.Data.Browsing.Design.TypeSpecifics.String, Binding = new XRBindingProxy { DataSource = dataSet.Id, DataMember = "Orders.Customer" } } }
            });
            // An empty ControlName lets the service name the new label, here xrLabel1. Its
            // position comes from the action's Left.
            Assert.Contains("Tag=\"XRLabel:xrLabel1\" Canvas.Left=\"480\"", markup);
            // The markup writes the binding as the data source id and the data member, separated
            // by '|'.
            Assert.Contains("Binding=\"" + dataSet.Id.Value + "|Orders.Customer\"", markup);
            client.ClearReport(page.ReportSessionId);
        }

        [Fact]
        public void APictureFieldDroppedFromTheListBecomesAPictureBox() {
            ReportDesignerPage page = client.StartDesign(Orders, XamlCompatibility.WPF);
            string markup = client.InvokeReportEditing(page.ReportSessionId, new EditActionBase[] {
                new DropFieldAction { ControlName = "", ParentName = "Detail", Left = 480, Top = 0,
                    FieldInfo = new FieldInfo { Specifics = DevExpress.Data.Browsing.Design.TypeSpecifics.Picture } }
            });
            // The same drop with Picture specifics creates a picture box rather than a label.
            Assert.Contains("Tag=\"XRPictureBox:xrPictureBox1\" Canvas.Left=\"480\"", markup);
            client.ClearReport(page.ReportSessionId);
        }

        [Fact]
        public void AnExpressionFieldDroppedOnTheReportBecomesALabel() {
            ReportDesignerPage page = client.StartDesign(Orders, XamlCompatibility.WPF);
            string markup = client.InvokeReportEditing(page.ReportSessionId, new EditActionBase[] {
                new DevExpress.Printing.ServiceModel.DataContracts.DropControlAction { ControlName = "", ParentName = "Detail", Left = 480, Top = 0,
                    Specifics = DevExpress.Printing.Core.FieldListNodeSpecifics.Expression }
            });
            Assert.Contains("Tag=\"XRLabel:xrLabel1\" Canvas.Left=\"480\"", markup);
            client.ClearReport(page.ReportSessionId);
        }

        [Fact]
        public void WizardBrowsesTheSchemaAndItsNewReportBuildsFromTheStoredLayout() {
            // "Shop" is the provider the fixture registered.
            Assert.Contains(client.GetDataSources(), s => s.Name == "Shop" && s.DisplayName == "Shop database");
            TableInfo products = client.GetTables("Shop").Single();
            ColumnInfo[] columns = client.GetColumns("Shop", products).ToArray();
            // Returns the generated report name, under which the layout is saved in the fixture's
            // store.
            string name = client.AddNewReport(new ReportModel { ReportType = ReportType.Standard, DataSourceName = "Shop", DataMemberName = products, Columns = columns, ReportTitle = "Price list" });
            Assert.StartsWith("WizardGeneratedReport-", name);
            // The layout refers to DataProviderListSource, so building it by name on the next
            // lines pulls the rows from the "Shop" provider.
            Assert.Contains("DataProviderListSource", Encoding.UTF8.GetString(fixture.Store.Layouts[name]));
            DocumentId documentId = Build(new InstanceIdentity(name));
            string first = client.GetPage(documentId, 0, PageCompatibility.WPF);
            Assert.Contains("Text=\"Price list\"", first);
            Assert.Contains("Text=\"Coffee\"", first);
            Assert.Contains("Text=\"4.25\"", first);
        }

        [Fact]
        public void WizardBrowsesADatabaseThroughTheSqlServer() {
            // Needs a reachable SQL Server whose connection string is in an environment variable.
            // The catalog is forced to NWind.
            string nwind = new System.Data.SqlClient.SqlConnectionStringBuilder(Environment.GetEnvironmentVariable("EVTENO2_CONNECTION_STRING")) { InitialCatalog = "NWind" }.ConnectionString;
            // This registration is global and remains for the other tests.
            DataProviderRepository.Current.Register("NWind", "Northwind", nwind);
            Assert.Contains(client.GetTables("NWind"), t => t.Name == "Order Details");
            Assert.Contains(client.GetViews("NWind"), t => t.Name == "Invoices");
            TableInfo categories = client.GetTables("NWind").Single(t => t.Name == "Categories");
            Assert.Equal(new[] { "CategoryID", "CategoryName", "Description", "Picture" }, client.GetColumns("NWind", categories).Select(c => c.Name));
            Assert.Contains(client.GetListItemProperties("NWind", null), p => p.Name == "Categories");
            Assert.Equal(new[] { "CategoryID", "CategoryName", "Description", "Picture" }, client.GetItemProperties("NWind", "Categories").Select(p => p.Name));
        }

        [Fact]
        public void RegisteredConnectionIsListed() {
            // Only the display name registered with the connection string is checked.
            DataProviderRepository.Current.Register("Ledger", "Ledger database", "Server=127.0.0.1;Database=ledger;User Id=sa;Password=x");
            Assert.Equal("Ledger database", client.GetDataSourceDisplayName("Ledger", null));
        }
    }
}
