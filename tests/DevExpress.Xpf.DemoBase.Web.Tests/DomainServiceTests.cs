/*
 * Drives NWindDomainService from a separate AppDomain that Client.Create builds with this
 * assembly's .config as its configuration. It checks plain and filtered queries, a change set and
 * the invoice validation. Each Client call makes and disposes its own service. Query runs a named
 * query with an optional client-side IQueryable step. Submit builds a ChangeSet from parallel
 * arrays and, when it fails, returns the member names of validation errors. Named and Eastland are
 * those client-side steps.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.ServiceModel.DomainServices.Server;
using DevExpress.Xpf.DemoBase.Web.Services;
using Xunit;

namespace DevExpress.Xpf.DemoBase.Web.Tests {
    // The domain service as a RIA client reaches it; it runs in a domain of its own that reads this assembly's
    // configuration (the NWindEntities connection string), as the web application's domain reads Web.config.
    public class Client : MarshalByRefObject {
        /// <summary>
        /// The new domain's base is this assembly's folder so the same assemblies load; as Client
        /// derives from MarshalByRefObject, the unwrapped result is a proxy and every call runs in
        /// that domain.
        /// </summary>
        public static Client Create() {
            string assembly = typeof(Client).Assembly.Location;
            AppDomain domain = AppDomain.CreateDomain("NWind client", null, new AppDomainSetup { ApplicationBase = System.IO.Path.GetDirectoryName(assembly), ConfigurationFile = assembly + ".config" });
            return (Client)domain.CreateInstanceAndUnwrap(typeof(Client).Assembly.FullName, typeof(Client).FullName);
        }
        /// <summary>
        /// ToArray runs the query before the service is disposed at the end of the using.
        /// </summary>
        public object[] Query(string queryName, object[] parameters, Func<IQueryable, IQueryable> clientQuery) {
            using(NWindDomainService service = new NWindDomainService())
                return service.Query(queryName, parameters, clientQuery).Cast<object>().ToArray();
        }
        public string[] Submit(object[] entities, object[] originals, DomainOperation[] operations) {
            using(NWindDomainService service = new NWindDomainService()) {
                // The three arrays are parallel: entry i takes id i and element i of each, so an
                // originals array shorter than entities throws IndexOutOfRangeException.
                ChangeSetEntry[] entries = entities.Select((e, i) => new ChangeSetEntry(i, e, originals[i], operations[i])).ToArray();
                // Success gives an empty array; failure flattens every member name of every
                // entry's validation results, so a result naming two members gives two names.
                return service.Submit(new ChangeSet(entries)) ? new string[0] : entries.SelectMany(e => e.ValidationErrors).SelectMany(r => r.MemberNames).ToArray();
            }
        }
    }
    /// <summary>
    /// Serializable so delegates bound to its instance methods can cross the domain boundary into
    /// Client; name is captured in the filter.
    /// </summary>
    [Serializable]
    class Named {
        readonly string name;
        public Named(string name) {
            this.name = name;
        }
        /// <summary>
        /// The cast assumes a query over Customers; any other element type throws
        /// InvalidCastException.
        /// </summary>
        public IQueryable Customer(IQueryable customers) {
            return ((IQueryable<Customers>)customers).Where(c => c.CustomerID == name);
        }
        public IQueryable Category(IQueryable categories) {
            return ((IQueryable<Categories>)categories).Where(c => c.CategoryName == name);
        }
    }
    public class DomainServiceTests {
        /// <summary>
        /// One client domain serves every test in the class; it is made when the class's statics
        /// are initialized.
        /// </summary>
        static readonly Client client = Client.Create();
        /// <summary>
        /// A static method, so its delegate has no target object to carry across domains; the
        /// descending CompanyName sort sets the order the test expects.
        /// </summary>
        static IQueryable Eastland(IQueryable customers) {
            return ((IQueryable<Customers>)customers).Where(c => c.Country == "Eastland").OrderByDescending(c => c.CompanyName);
        }
        [Fact]
        public void AQueryReturnsTheSetWithTheClientsFilterAndSort() {
            Assert.Equal(new[] { "HILLS", "HARBO" }, client.Query("GetCustomers", null, Eastland).Cast<Customers>().Select(c => c.CustomerID).ToArray());
        }
        [Fact]
        public void TheFilteredQueriesReturnOneCustomersOrdersAndOneOrdersLines() {
            // The IDs are sorted here, so the test does not depend on the order the query returns.
            Assert.Equal(new[] { 1, 2 }, client.Query("GetCustomerOrders", new object[] { "HARBO" }, null).Cast<Orders>().Select(o => o.OrderID).OrderBy(id => id).ToArray());
            Assert.Equal(new[] { 1, 2 }, client.Query("GetOrderOrderDetails", new object[] { 1 }, null).Cast<Order_Details>().Select(d => d.ProductID).OrderBy(id => id).ToArray());
            Assert.Equal(new[] { "Apple Juice", "Mint Tea" }, client.Query("GetOrderOrderDetailsExtended", new object[] { 1 }, null).Cast<Order_Details_Extended>().Select(d => d.ProductName).OrderBy(n => n).ToArray());
        }
        [Fact]
        public void AChangeSetInsertsUpdatesAndDeletesRows() {
            // T plus four digits: Next returning 42 gives "T0042"; the random key makes clashes
            // with rows left from earlier runs unlikely.
            string id = "T" + new Random().Next(10000).ToString("0000");
            Customers added = new Customers { CustomerID = id, CompanyName = "Test Stall", Country = "Testland" };
            Categories category = new Categories { CategoryName = "Test " + id };
            // Inserts carry no originals, hence two nulls.
            Assert.Empty(client.Submit(new object[] { added, category }, new object[2], new[] { DomainOperation.Insert, DomainOperation.Insert }));
            Customers stored = client.Query("GetCustomers", null, new Named(id).Customer).Cast<Customers>().Single();
            Categories storedCategory = client.Query("GetCategories", null, new Named("Test " + id).Category).Cast<Categories>().Single();
            // The test never set CategoryID, so a value above 2 comes from the store on insert.
            Assert.True(storedCategory.CategoryID > 2);

            Customers changed = new Customers { CustomerID = id, CompanyName = "Test Stall", ContactName = "Ada", Country = "Testland" };
            // An update passes the stored row as the original beside the changed one.
            Assert.Empty(client.Submit(new object[] { changed }, new object[] { stored }, new[] { DomainOperation.Update }));
            Assert.Equal("Ada", client.Query("GetCustomers", null, new Named(id).Customer).Cast<Customers>().Single().ContactName);

            // Deletes again pass no originals, and both rows go in one change set.
            Assert.Empty(client.Submit(new object[] { changed, storedCategory }, new object[2], new[] { DomainOperation.Delete, DomainOperation.Delete }));
            Assert.Empty(client.Query("GetCustomers", null, new Named(id).Customer));
            Assert.Empty(client.Query("GetCategories", null, new Named("Test " + id).Category));
        }
        [Fact]
        public void TheInvoiceMetadataRefusesADiscountAndPriceOutOfRange() {
            Invoices invoice = Invoices.CreateInvoices("Harbour Cafe", "Tomas Reed", 1, "Swift Freight", 1, "Mint Tea", 12.5m, 10, 0.25f);
            invoice.ExtendedPrice = 1500;
            // The names are sorted because the order of validation errors is not relied on.
            Assert.Equal(new[] { "Discount", "ExtendedPrice" }, client.Submit(new object[] { invoice }, new object[] { null }, new[] { DomainOperation.Update }).OrderBy(n => n).ToArray());
            // The setter itself throws at once, with no submit involved.
            Assert.Throws<ConstraintException>(() => invoice.CustomerName = null);
        }
    }
}
