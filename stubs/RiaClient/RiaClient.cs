// Stand-in for the RIA client of the Northwind domain service (the demos' Silverlight/WPF side): queries with a
// filter, then submits a change set (an insert and an update, then a delete and the update undone), as the
// client's domain context sends them.
using System;
using System.Collections.Generic;
using System.Linq;
using System.ServiceModel.DomainServices.Server;
using DevExpress.Xpf.DemoBase.Web;
using DevExpress.Xpf.DemoBase.Web.Services;

namespace RiaClient {
    static class Program {
        static List<Customers> QueryCustomers(string country) {
            using(NWindDomainService service = new NWindDomainService())
                return service.Query("GetCustomers", null, q => ((IQueryable<Customers>)q).Where(c => c.Country == country).OrderBy(c => c.CompanyName)).Cast<Customers>().ToList();
        }
        static bool Submit(params ChangeSetEntry[] entries) {
            using(NWindDomainService service = new NWindDomainService()) {
                ChangeSet changeSet = new ChangeSet(entries);
                bool saved = service.Submit(changeSet);
                foreach(ChangeSetEntry entry in entries)
                    foreach(var error in entry.ValidationErrors)
                        Console.WriteLine("  refused: " + error.ErrorMessage);
                return saved;
            }
        }
        static Customers Copy(Customers customer) {
            return new Customers { CustomerID = customer.CustomerID, CompanyName = customer.CompanyName, ContactName = customer.ContactName, ContactTitle = customer.ContactTitle, Address = customer.Address, City = customer.City, Region = customer.Region, PostalCode = customer.PostalCode, Country = customer.Country, Phone = customer.Phone, Fax = customer.Fax };
        }
        static void Print(string title, IEnumerable<Customers> customers) {
            Console.WriteLine(title);
            foreach(Customers customer in customers)
                Console.WriteLine("  " + customer.CustomerID + " " + customer.CompanyName + ", " + customer.ContactName + ", " + customer.City);
        }
        // Usage: RiaClient.exe [country] (default Eastland)
        static void Main(string[] args) {
            string country = args.Length > 0 ? args[0] : "Eastland";
            List<Customers> customers = QueryCustomers(country);
            Print("GetCustomers where Country = " + country + ":", customers);
            using(NWindDomainService service = new NWindDomainService())
                foreach(Orders order in service.Query("GetCustomerOrders", new object[] { customers[0].CustomerID }, null))
                    Console.WriteLine("GetCustomerOrders(" + customers[0].CustomerID + "): order " + order.OrderID + " of " + order.OrderDate);

            Customers original = customers[0], changed = Copy(original);
            changed.ContactName = original.ContactName + " (changed)";
            Customers added = new Customers { CustomerID = "NEW" + DateTime.Now.Second.ToString("00"), CompanyName = "New Corner Shop", City = "Portside", Country = country };
            Console.WriteLine("Submit insert " + added.CustomerID + " and update " + original.CustomerID + ": " +
                Submit(new ChangeSetEntry(1, added, null, DomainOperation.Insert), new ChangeSetEntry(2, changed, original, DomainOperation.Update)));
            Print("GetCustomers where Country = " + country + ":", QueryCustomers(country));

            Console.WriteLine("Submit delete " + added.CustomerID + " and update " + original.CustomerID + " back: " +
                Submit(new ChangeSetEntry(1, Copy(added), null, DomainOperation.Delete), new ChangeSetEntry(2, Copy(original), changed, DomainOperation.Update)));
            Print("GetCustomers where Country = " + country + ":", QueryCustomers(country));
        }
    }
}
