/*
 * Exposes every entity set of the NWindEntities object context to RIA Services clients as query,
 * insert, update and delete operations, all built on one pattern. Query methods return the
 * context's sets as unexecuted IQueryable values, so filtering, sorting and paging sent by the
 * client are added to the query before the framework runs it against the database. The Insert,
 * Update and Delete methods only set entity states in the context that the base class owns.
 * Nothing is written until the framework saves the whole submitted change set, after every
 * operation in it has been invoked. Three extra query methods narrow orders and order details by a
 * key value.
 */
using System;
using System.Data;
using System.Linq;
using System.ServiceModel.DomainServices.EntityFramework;
using System.ServiceModel.DomainServices.Hosting;

namespace DevExpress.Xpf.DemoBase.Web.Services {
    // Implements application logic using the NWindEntities context.
    [EnableClientAccess()]
    public class NWindDomainService : LinqToEntitiesDomainService<NWindEntities> {

        /// <summary>
        /// Returns the set itself with no filter. Because the result stays an IQueryable, the
        /// framework applies the client's query options (Where, OrderBy, Skip, Take) on top before
        /// execution. A client asking for 20 rows therefore causes a 20-row store query rather than
        /// loading the whole table into memory.
        /// </summary>
        public IQueryable<Alphabetical_list_of_products> GetAlphabetical_list_of_products() {
            return ObjectContext.Alphabetical_list_of_products;
        }

        /// <summary>
        /// Called by the framework for each entity the client marks as new. Usually the entity
        /// arrives untracked, but it may already be in the context, for example when an earlier
        /// operation in the same submit brought it in through a related entity.
        /// </summary>
        public void InsertAlphabetical_list_of_products(Alphabetical_list_of_products alphabetical_list_of_products) {
            // AddObject is meant for objects the context does not yet track. For an entity it
            // already tracks, the existing state entry is switched to Added instead, so the entity
            // is still inserted on save without being added a second time.
            if ((alphabetical_list_of_products.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(alphabetical_list_of_products, EntityState.Added);
            }
            else {
                // Adds the untracked entity in the Added state. Any values the database generates
                // are filled in only when the framework saves the change set later.
                this.ObjectContext.Alphabetical_list_of_products.AddObject(alphabetical_list_of_products);
            }
        }

        /// <summary>
        /// The framework passes the client's current values here. ChangeSet.GetOriginal looks up
        /// the original copy that was sent with the same change-set entry.
        /// </summary>
        public void UpdateAlphabetical_list_of_products(Alphabetical_list_of_products currentAlphabetical_list_of_products) {
            // AttachAsModified attaches the current entity and marks it Modified. It uses the
            // original copy to decide which properties changed and which old values to compare
            // against. Attaching fails if another object with the same entity key is already
            // tracked.
            this.ObjectContext.Alphabetical_list_of_products.AttachAsModified(currentAlphabetical_list_of_products, this.ChangeSet.GetOriginal(currentAlphabetical_list_of_products));
        }

        /// <summary>
        /// DeleteObject throws for an entity the context does not track. A deserialized entity
        /// usually arrives detached, so it is attached first in the Unchanged state, identified by
        /// its key values.
        /// </summary>
        public void DeleteAlphabetical_list_of_products(Alphabetical_list_of_products alphabetical_list_of_products) {
            if ((alphabetical_list_of_products.EntityState == EntityState.Detached)) {
                this.ObjectContext.Alphabetical_list_of_products.Attach(alphabetical_list_of_products);
            }
            // Marks the entity Deleted. SaveChanges later runs all statements of the submit in one
            // transaction, so if this delete fails at save time, the other inserts and updates are
            // rolled back with it.
            this.ObjectContext.Alphabetical_list_of_products.DeleteObject(alphabetical_list_of_products);
        }

        /// <summary>
        /// Client code calls this through a generated query derived from the method name. Any
        /// filter the client adds becomes part of the SQL rather than being applied in memory.
        /// </summary>
        public IQueryable<Categories> GetCategories() {
            return ObjectContext.Categories;
        }

        /// <summary>
        /// The state check decides between re-flagging a category the context already tracks and
        /// adding a new one. Without it, a category brought in through a related entity in the same
        /// submit would reach AddObject while already tracked.
        /// </summary>
        public void InsertCategories(Categories categories) {
            if ((categories.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(categories, EntityState.Added);
            }
            else {
                this.ObjectContext.Categories.AddObject(categories);
            }
        }

        /// <summary>
        /// The original copy from the change set is what lets only the edited category columns be
        /// treated as changed, instead of marking every property Modified.
        /// </summary>
        public void UpdateCategories(Categories currentCategories) {
            this.ObjectContext.Categories.AttachAsModified(currentCategories, this.ChangeSet.GetOriginal(currentCategories));
        }

        /// <summary>
        /// Attach needs every key member of the category to be set, because the context identifies
        /// tracked objects by their full entity key.
        /// </summary>
        public void DeleteCategories(Categories categories) {
            if ((categories.EntityState == EntityState.Detached)) {
                this.ObjectContext.Categories.Attach(categories);
            }
            this.ObjectContext.Categories.DeleteObject(categories);
        }

        /// <summary>
        /// Exposed with the same unfiltered, composable query as the other sets. Every row is
        /// reachable unless the client narrows the query.
        /// </summary>
        public IQueryable<Category_Sales_for_1997> GetCategory_Sales_for_1997() {
            return ObjectContext.Category_Sales_for_1997;
        }

        /// <summary>
        /// The object context is created per service instance, and the service is instantiated per
        /// request. The Added state set here therefore lives only until this request's save
        /// completes.
        /// </summary>
        public void InsertCategory_Sales_for_1997(Category_Sales_for_1997 category_Sales_for_1997) {
            if ((category_Sales_for_1997.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(category_Sales_for_1997, EntityState.Added);
            }
            else {
                this.ObjectContext.Category_Sales_for_1997.AddObject(category_Sales_for_1997);
            }
        }

        /// <summary>
        /// Fails at attach time if this submit has already put an object with the same key into the
        /// context, for example through a related entity.
        /// </summary>
        public void UpdateCategory_Sales_for_1997(Category_Sales_for_1997 currentCategory_Sales_for_1997) {
            this.ObjectContext.Category_Sales_for_1997.AttachAsModified(currentCategory_Sales_for_1997, this.ChangeSet.GetOriginal(currentCategory_Sales_for_1997));
        }

        /// <summary>
        /// Unchanged then Deleted: the attach step adds no store statement of its own. Only the
        /// resulting DELETE is sent on save.
        /// </summary>
        public void DeleteCategory_Sales_for_1997(Category_Sales_for_1997 category_Sales_for_1997) {
            if ((category_Sales_for_1997.EntityState == EntityState.Detached)) {
                this.ObjectContext.Category_Sales_for_1997.Attach(category_Sales_for_1997);
            }
            this.ObjectContext.Category_Sales_for_1997.DeleteObject(category_Sales_for_1997);
        }

        /// <summary>
        /// Returned without executing. Enumeration happens in the framework after the client's
        /// query options have been appended.
        /// </summary>
        public IQueryable<Current_Product_List> GetCurrent_Product_List() {
            return ObjectContext.Current_Product_List;
        }

        /// <summary>
        /// An already tracked entity keeps its object identity in the context. Only its state entry
        /// changes to Added.
        /// </summary>
        public void InsertCurrent_Product_List(Current_Product_List current_Product_List) {
            if ((current_Product_List.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(current_Product_List, EntityState.Added);
            }
            else {
                this.ObjectContext.Current_Product_List.AddObject(current_Product_List);
            }
        }

        /// <summary>
        /// Only properties that differ between current and original are sent in the UPDATE. The
        /// change-set original must therefore match the values the client first loaded.
        /// </summary>
        public void UpdateCurrent_Product_List(Current_Product_List currentCurrent_Product_List) {
            this.ObjectContext.Current_Product_List.AttachAsModified(currentCurrent_Product_List, this.ChangeSet.GetOriginal(currentCurrent_Product_List));
        }

        /// <summary>
        /// Any concurrency values the model checks must be present on the copy the client sent,
        /// since the DELETE is built from the attached object.
        /// </summary>
        public void DeleteCurrent_Product_List(Current_Product_List current_Product_List) {
            if ((current_Product_List.EntityState == EntityState.Detached)) {
                this.ObjectContext.Current_Product_List.Attach(current_Product_List);
            }
            this.ObjectContext.Current_Product_List.DeleteObject(current_Product_List);
        }

        /// <summary>
        /// As with every Get method here, no rows are fetched by this call itself. The framework
        /// executes the composed query.
        /// </summary>
        public IQueryable<Customer_and_Suppliers_by_City> GetCustomer_and_Suppliers_by_City() {
            return ObjectContext.Customer_and_Suppliers_by_City;
        }

        /// <summary>
        /// Insert follows the same two-way branch on EntityState. Detached entities are added, and
        /// every other state is forced to Added.
        /// </summary>
        public void InsertCustomer_and_Suppliers_by_City(Customer_and_Suppliers_by_City customer_and_Suppliers_by_City) {
            if ((customer_and_Suppliers_by_City.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(customer_and_Suppliers_by_City, EntityState.Added);
            }
            else {
                this.ObjectContext.Customer_and_Suppliers_by_City.AddObject(customer_and_Suppliers_by_City);
            }
        }

        /// <summary>
        /// The update only marks state. The actual write and any conflict it raises surface when
        /// the framework saves the change set.
        /// </summary>
        public void UpdateCustomer_and_Suppliers_by_City(Customer_and_Suppliers_by_City currentCustomer_and_Suppliers_by_City) {
            this.ObjectContext.Customer_and_Suppliers_by_City.AttachAsModified(currentCustomer_and_Suppliers_by_City, this.ChangeSet.GetOriginal(currentCustomer_and_Suppliers_by_City));
        }

        /// <summary>
        /// Attaching a detached copy and then deleting it lets the client delete a row without this
        /// method first loading it from the database.
        /// </summary>
        public void DeleteCustomer_and_Suppliers_by_City(Customer_and_Suppliers_by_City customer_and_Suppliers_by_City) {
            if ((customer_and_Suppliers_by_City.EntityState == EntityState.Detached)) {
                this.ObjectContext.Customer_and_Suppliers_by_City.Attach(customer_and_Suppliers_by_City);
            }
            this.ObjectContext.Customer_and_Suppliers_by_City.DeleteObject(customer_and_Suppliers_by_City);
        }

        /// <summary>
        /// Exposes the whole CustomerCustomerDemo set for client-side querying. No server-side
        /// filter is applied.
        /// </summary>
        public IQueryable<CustomerCustomerDemo> GetCustomerCustomerDemo() {
            return ObjectContext.CustomerCustomerDemo;
        }

        /// <summary>
        /// Treats an already tracked link entity as new by switching its state to Added, rather
        /// than adding it again.
        /// </summary>
        public void InsertCustomerCustomerDemo(CustomerCustomerDemo customerCustomerDemo) {
            if ((customerCustomerDemo.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(customerCustomerDemo, EntityState.Added);
            }
            else {
                this.ObjectContext.CustomerCustomerDemo.AddObject(customerCustomerDemo);
            }
        }

        /// <summary>
        /// GetOriginal pairs this link entity with its original copy from the same change-set entry
        /// before attaching.
        /// </summary>
        public void UpdateCustomerCustomerDemo(CustomerCustomerDemo currentCustomerCustomerDemo) {
            this.ObjectContext.CustomerCustomerDemo.AttachAsModified(currentCustomerCustomerDemo, this.ChangeSet.GetOriginal(currentCustomerCustomerDemo));
        }

        /// <summary>
        /// The key values on the incoming object are what identify the row to remove once the
        /// framework saves.
        /// </summary>
        public void DeleteCustomerCustomerDemo(CustomerCustomerDemo customerCustomerDemo) {
            if ((customerCustomerDemo.EntityState == EntityState.Detached)) {
                this.ObjectContext.CustomerCustomerDemo.Attach(customerCustomerDemo);
            }
            this.ObjectContext.CustomerCustomerDemo.DeleteObject(customerCustomerDemo);
        }

        /// <summary>
        /// Deferred IQueryable over CustomerDemographics. Paging or sorting requested by the client
        /// is translated into the store query.
        /// </summary>
        public IQueryable<CustomerDemographics> GetCustomerDemographics() {
            return ObjectContext.CustomerDemographics;
        }

        /// <summary>
        /// Whichever related entity the submit processes first, this branch keeps the insert valid.
        /// A tracked entity is re-flagged and an untracked one is added.
        /// </summary>
        public void InsertCustomerDemographics(CustomerDemographics customerDemographics) {
            if ((customerDemographics.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(customerDemographics, EntityState.Added);
            }
            else {
                this.ObjectContext.CustomerDemographics.AddObject(customerDemographics);
            }
        }

        /// <summary>
        /// The current entity must not already be tracked under its key, or AttachAsModified fails.
        /// </summary>
        public void UpdateCustomerDemographics(CustomerDemographics currentCustomerDemographics) {
            this.ObjectContext.CustomerDemographics.AttachAsModified(currentCustomerDemographics, this.ChangeSet.GetOriginal(currentCustomerDemographics));
        }

        /// <summary>
        /// The detached case is the usual one for entities deserialized from the client. An entity
        /// already tracked skips the attach and is marked Deleted directly.
        /// </summary>
        public void DeleteCustomerDemographics(CustomerDemographics customerDemographics) {
            if ((customerDemographics.EntityState == EntityState.Detached)) {
                this.ObjectContext.CustomerDemographics.Attach(customerDemographics);
            }
            this.ObjectContext.CustomerDemographics.DeleteObject(customerDemographics);
        }

        /// <summary>
        /// Customers are returned unfiltered. Narrowing by customer is left to the client's query,
        /// while GetCustomerOrders filters orders by customer on the server.
        /// </summary>
        public IQueryable<Customers> GetCustomers() {
            return ObjectContext.Customers;
        }

        /// <summary>
        /// Forcing an already tracked customer to Added makes it part of the INSERT batch at save
        /// time, whatever state it had before.
        /// </summary>
        public void InsertCustomers(Customers customers) {
            if ((customers.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(customers, EntityState.Added);
            }
            else {
                this.ObjectContext.Customers.AddObject(customers);
            }
        }

        /// <summary>
        /// The original customer values from the change set drive which columns the UPDATE writes.
        /// </summary>
        public void UpdateCustomers(Customers currentCustomers) {
            this.ObjectContext.Customers.AttachAsModified(currentCustomers, this.ChangeSet.GetOriginal(currentCustomers));
        }

        /// <summary>
        /// Deletion is only recorded here. Whether the store accepts it, given rows that still
        /// refer to this customer, is decided when the framework saves.
        /// </summary>
        public void DeleteCustomers(Customers customers) {
            if ((customers.EntityState == EntityState.Detached)) {
                this.ObjectContext.Customers.Attach(customers);
            }
            this.ObjectContext.Customers.DeleteObject(customers);
        }

        /// <summary>
        /// Composable query over Employees. The framework appends the client's options before
        /// executing.
        /// </summary>
        public IQueryable<Employees> GetEmployees() {
            return ObjectContext.Employees;
        }

        /// <summary>
        /// The same tracked-or-detached decision applies to each employee. The tracked path never
        /// calls AddObject.
        /// </summary>
        public void InsertEmployees(Employees employees) {
            if ((employees.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(employees, EntityState.Added);
            }
            else {
                this.ObjectContext.Employees.AddObject(employees);
            }
        }

        /// <summary>
        /// The attach happens within this request's context only and is discarded with the service
        /// instance after the save.
        /// </summary>
        public void UpdateEmployees(Employees currentEmployees) {
            this.ObjectContext.Employees.AttachAsModified(currentEmployees, this.ChangeSet.GetOriginal(currentEmployees));
        }

        /// <summary>
        /// The entity is attached first because DeleteObject on an untracked employee would throw.
        /// </summary>
        public void DeleteEmployees(Employees employees) {
            if ((employees.EntityState == EntityState.Detached)) {
                this.ObjectContext.Employees.Attach(employees);
            }
            this.ObjectContext.Employees.DeleteObject(employees);
        }

        /// <summary>
        /// Returns the EmployeeTerritories set as a deferred query with no server-side filter.
        /// </summary>
        public IQueryable<EmployeeTerritories> GetEmployeeTerritories() {
            return ObjectContext.EmployeeTerritories;
        }

        /// <summary>
        /// New link rows become Added either by AddObject or by changing the state of an entry
        /// already in the context.
        /// </summary>
        public void InsertEmployeeTerritories(EmployeeTerritories employeeTerritories) {
            if ((employeeTerritories.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(employeeTerritories, EntityState.Added);
            }
            else {
                this.ObjectContext.EmployeeTerritories.AddObject(employeeTerritories);
            }
        }

        /// <summary>
        /// The original copy tells the context which of the link's properties changed.
        /// </summary>
        public void UpdateEmployeeTerritories(EmployeeTerritories currentEmployeeTerritories) {
            this.ObjectContext.EmployeeTerritories.AttachAsModified(currentEmployeeTerritories, this.ChangeSet.GetOriginal(currentEmployeeTerritories));
        }

        /// <summary>
        /// Key values on the detached copy are enough to attach and delete it without a prior read.
        /// </summary>
        public void DeleteEmployeeTerritories(EmployeeTerritories employeeTerritories) {
            if ((employeeTerritories.EntityState == EntityState.Detached)) {
                this.ObjectContext.EmployeeTerritories.Attach(employeeTerritories);
            }
            this.ObjectContext.EmployeeTerritories.DeleteObject(employeeTerritories);
        }

        /// <summary>
        /// Invoices are exposed through the same deferred query pattern. The client decides which
        /// rows it loads.
        /// </summary>
        public IQueryable<Invoices> GetInvoices() {
            return ObjectContext.Invoices;
        }

        /// <summary>
        /// The insert branch depends only on EntityState. No property values are validated here.
        /// </summary>
        public void InsertInvoices(Invoices invoices) {
            if ((invoices.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(invoices, EntityState.Added);
            }
            else {
                this.ObjectContext.Invoices.AddObject(invoices);
            }
        }

        /// <summary>
        /// The current entity is attached as Modified against the change-set original. Property
        /// changes are compared rather than assumed.
        /// </summary>
        public void UpdateInvoices(Invoices currentInvoices) {
            this.ObjectContext.Invoices.AttachAsModified(currentInvoices, this.ChangeSet.GetOriginal(currentInvoices));
        }

        /// <summary>
        /// A detached invoice is attached in Unchanged state first, so DeleteObject has a tracked
        /// object to mark.
        /// </summary>
        public void DeleteInvoices(Invoices invoices) {
            if ((invoices.EntityState == EntityState.Detached)) {
                this.ObjectContext.Invoices.Attach(invoices);
            }
            this.ObjectContext.Invoices.DeleteObject(invoices);
        }

        /// <summary>
        /// Returns all order detail rows. GetOrderOrderDetails below narrows the same set to one
        /// order.
        /// </summary>
        public IQueryable<Order_Details> GetOrder_Details() {
            return ObjectContext.Order_Details;
        }

        /// <summary>
        /// A detail row may already be tracked when its order was processed earlier in the submit.
        /// In that case its state is switched to Added.
        /// </summary>
        public void InsertOrder_Details(Order_Details order_Details) {
            if ((order_Details.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(order_Details, EntityState.Added);
            }
            else {
                this.ObjectContext.Order_Details.AddObject(order_Details);
            }
        }

        /// <summary>
        /// Fails if an Order_Details object with the same key was already attached during this
        /// submit.
        /// </summary>
        public void UpdateOrder_Details(Order_Details currentOrder_Details) {
            this.ObjectContext.Order_Details.AttachAsModified(currentOrder_Details, this.ChangeSet.GetOriginal(currentOrder_Details));
        }

        /// <summary>
        /// Attach then DeleteObject yields a single DELETE for this detail row at save time.
        /// </summary>
        public void DeleteOrder_Details(Order_Details order_Details) {
            if ((order_Details.EntityState == EntityState.Detached)) {
                this.ObjectContext.Order_Details.Attach(order_Details);
            }
            this.ObjectContext.Order_Details.DeleteObject(order_Details);
        }

        /// <summary>
        /// Unfiltered deferred query. GetOrderOrderDetailsExtended applies the per-order filter to
        /// this same set.
        /// </summary>
        public IQueryable<Order_Details_Extended> GetOrder_Details_Extended() {
            return ObjectContext.Order_Details_Extended;
        }

        /// <summary>
        /// Same insert branching. The entity ends in the Added state either way.
        /// </summary>
        public void InsertOrder_Details_Extended(Order_Details_Extended order_Details_Extended) {
            if ((order_Details_Extended.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(order_Details_Extended, EntityState.Added);
            }
            else {
                this.ObjectContext.Order_Details_Extended.AddObject(order_Details_Extended);
            }
        }

        /// <summary>
        /// Which properties are written is determined by comparing against the change-set original.
        /// </summary>
        public void UpdateOrder_Details_Extended(Order_Details_Extended currentOrder_Details_Extended) {
            this.ObjectContext.Order_Details_Extended.AttachAsModified(currentOrder_Details_Extended, this.ChangeSet.GetOriginal(currentOrder_Details_Extended));
        }

        /// <summary>
        /// Only a tracked entity can be marked Deleted, hence the conditional attach.
        /// </summary>
        public void DeleteOrder_Details_Extended(Order_Details_Extended order_Details_Extended) {
            if ((order_Details_Extended.EntityState == EntityState.Detached)) {
                this.ObjectContext.Order_Details_Extended.Attach(order_Details_Extended);
            }
            this.ObjectContext.Order_Details_Extended.DeleteObject(order_Details_Extended);
        }

        /// <summary>
        /// Order_Subtotals is exposed for query composition like every other set here.
        /// </summary>
        public IQueryable<Order_Subtotals> GetOrder_Subtotals() {
            return ObjectContext.Order_Subtotals;
        }

        /// <summary>
        /// A tracked entity is re-flagged to Added, and a detached one goes through AddObject.
        /// </summary>
        public void InsertOrder_Subtotals(Order_Subtotals order_Subtotals) {
            if ((order_Subtotals.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(order_Subtotals, EntityState.Added);
            }
            else {
                this.ObjectContext.Order_Subtotals.AddObject(order_Subtotals);
            }
        }

        /// <summary>
        /// Relies on the change set holding an original for this entity, looked up by GetOriginal.
        /// </summary>
        public void UpdateOrder_Subtotals(Order_Subtotals currentOrder_Subtotals) {
            this.ObjectContext.Order_Subtotals.AttachAsModified(currentOrder_Subtotals, this.ChangeSet.GetOriginal(currentOrder_Subtotals));
        }

        /// <summary>
        /// The DELETE built from this object runs inside the framework's save transaction.
        /// </summary>
        public void DeleteOrder_Subtotals(Order_Subtotals order_Subtotals) {
            if ((order_Subtotals.EntityState == EntityState.Detached)) {
                this.ObjectContext.Order_Subtotals.Attach(order_Subtotals);
            }
            this.ObjectContext.Order_Subtotals.DeleteObject(order_Subtotals);
        }

        /// <summary>
        /// Unfiltered access to all orders. The two filtered order methods below start from this
        /// same set.
        /// </summary>
        public IQueryable<Orders> GetOrders() {
            return ObjectContext.Orders;
        }

        /// <summary>
        /// Narrows Orders to one customer by equality on CustomerID. The comparison is translated
        /// into the SQL WHERE clause, so case sensitivity follows the database collation rather
        /// than .NET string rules. An ID with no orders yields an empty result.
        /// </summary>
        public IQueryable<Orders> GetCustomerOrders(String customerID) {
            return this.ObjectContext.Orders.Where(order => (order.CustomerID == customerID));
        }

        /// <summary>
        /// Returns only detail rows whose OrderID equals the argument. With orderID 5, just the
        /// rows of order 5 come back. The result stays composable, so the client can still sort or
        /// page it.
        /// </summary>
        public IQueryable<Order_Details> GetOrderOrderDetails(int orderID) {
            return this.ObjectContext.Order_Details.Where(orderDetail => (orderDetail.OrderID == orderID));
        }

        /// <summary>
        /// The same OrderID filter as above, applied to Order_Details_Extended, so the rows of one
        /// order can be read from either set with the same key.
        /// </summary>
        public IQueryable<Order_Details_Extended> GetOrderOrderDetailsExtended(int orderID) {
            return this.ObjectContext.Order_Details_Extended.Where(orderDetail => (orderDetail.OrderID == orderID));
        }

        /// <summary>
        /// An order may already be tracked if a related entity brought it into the context. It is
        /// then switched to Added rather than added again.
        /// </summary>
        public void InsertOrders(Orders orders) {
            if ((orders.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(orders, EntityState.Added);
            }
            else {
                this.ObjectContext.Orders.AddObject(orders);
            }
        }

        /// <summary>
        /// Attaches the edited order against its change-set original, so only the changed columns
        /// are updated on save.
        /// </summary>
        public void UpdateOrders(Orders currentOrders) {
            this.ObjectContext.Orders.AttachAsModified(currentOrders, this.ChangeSet.GetOriginal(currentOrders));
        }

        /// <summary>
        /// A detached order is attached first. Rows referencing it may still cause the save to fail
        /// unless they are deleted in the same submit.
        /// </summary>
        public void DeleteOrders(Orders orders) {
            if ((orders.EntityState == EntityState.Detached)) {
                this.ObjectContext.Orders.Attach(orders);
            }
            this.ObjectContext.Orders.DeleteObject(orders);
        }

        /// <summary>
        /// Orders_Qry is returned as a deferred, unfiltered query for the client to narrow.
        /// </summary>
        public IQueryable<Orders_Qry> GetOrders_Qry() {
            return ObjectContext.Orders_Qry;
        }

        /// <summary>
        /// The insert keeps the two cases apart: tracked entities change state, and untracked ones
        /// are added.
        /// </summary>
        public void InsertOrders_Qry(Orders_Qry orders_Qry) {
            if ((orders_Qry.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(orders_Qry, EntityState.Added);
            }
            else {
                this.ObjectContext.Orders_Qry.AddObject(orders_Qry);
            }
        }

        /// <summary>
        /// The attach fails if an object with this key is already tracked in the current context.
        /// </summary>
        public void UpdateOrders_Qry(Orders_Qry currentOrders_Qry) {
            this.ObjectContext.Orders_Qry.AttachAsModified(currentOrders_Qry, this.ChangeSet.GetOriginal(currentOrders_Qry));
        }

        /// <summary>
        /// Marked Deleted after an attach if needed. Execution waits for the framework's save.
        /// </summary>
        public void DeleteOrders_Qry(Orders_Qry orders_Qry) {
            if ((orders_Qry.EntityState == EntityState.Detached)) {
                this.ObjectContext.Orders_Qry.Attach(orders_Qry);
            }
            this.ObjectContext.Orders_Qry.DeleteObject(orders_Qry);
        }

        /// <summary>
        /// Exposed with the same composable, unexecuted query as the other sets.
        /// </summary>
        public IQueryable<Product_Sales_for_1997> GetProduct_Sales_for_1997() {
            return ObjectContext.Product_Sales_for_1997;
        }

        /// <summary>
        /// Either branch leaves the entity in the Added state, ready for insertion when the change
        /// set is saved.
        /// </summary>
        public void InsertProduct_Sales_for_1997(Product_Sales_for_1997 product_Sales_for_1997) {
            if ((product_Sales_for_1997.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(product_Sales_for_1997, EntityState.Added);
            }
            else {
                this.ObjectContext.Product_Sales_for_1997.AddObject(product_Sales_for_1997);
            }
        }

        /// <summary>
        /// The original values from the change set are attached alongside the current ones.
        /// </summary>
        public void UpdateProduct_Sales_for_1997(Product_Sales_for_1997 currentProduct_Sales_for_1997) {
            this.ObjectContext.Product_Sales_for_1997.AttachAsModified(currentProduct_Sales_for_1997, this.ChangeSet.GetOriginal(currentProduct_Sales_for_1997));
        }

        /// <summary>
        /// The key on the incoming copy identifies the row. No read happens before the delete.
        /// </summary>
        public void DeleteProduct_Sales_for_1997(Product_Sales_for_1997 product_Sales_for_1997) {
            if ((product_Sales_for_1997.EntityState == EntityState.Detached)) {
                this.ObjectContext.Product_Sales_for_1997.Attach(product_Sales_for_1997);
            }
            this.ObjectContext.Product_Sales_for_1997.DeleteObject(product_Sales_for_1997);
        }

        /// <summary>
        /// Returns all products as a deferred query. Products_by_Category and
        /// Products_Above_Average_Price are separate sets with their own operations.
        /// </summary>
        public IQueryable<Products> GetProducts() {
            return ObjectContext.Products;
        }

        /// <summary>
        /// Product entities already tracked by this context get their state switched to Added
        /// rather than being added again.
        /// </summary>
        public void InsertProducts(Products products) {
            if ((products.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(products, EntityState.Added);
            }
            else {
                this.ObjectContext.Products.AddObject(products);
            }
        }

        /// <summary>
        /// Marks only the properties that differ from the change-set original as modified.
        /// </summary>
        public void UpdateProducts(Products currentProducts) {
            this.ObjectContext.Products.AttachAsModified(currentProducts, this.ChangeSet.GetOriginal(currentProducts));
        }

        /// <summary>
        /// Requires a tracked object, so a detached product is attached before deletion.
        /// </summary>
        public void DeleteProducts(Products products) {
            if ((products.EntityState == EntityState.Detached)) {
                this.ObjectContext.Products.Attach(products);
            }
            this.ObjectContext.Products.DeleteObject(products);
        }

        /// <summary>
        /// The whole set is returned. Any row limit comes from the client's query options.
        /// </summary>
        public IQueryable<Products_Above_Average_Price> GetProducts_Above_Average_Price() {
            return ObjectContext.Products_Above_Average_Price;
        }

        /// <summary>
        /// Same two-way insert handling on EntityState as every other Insert method in this
        /// service.
        /// </summary>
        public void InsertProducts_Above_Average_Price(Products_Above_Average_Price products_Above_Average_Price) {
            if ((products_Above_Average_Price.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(products_Above_Average_Price, EntityState.Added);
            }
            else {
                this.ObjectContext.Products_Above_Average_Price.AddObject(products_Above_Average_Price);
            }
        }

        /// <summary>
        /// The update is recorded in the context and written only during the framework's save.
        /// </summary>
        public void UpdateProducts_Above_Average_Price(Products_Above_Average_Price currentProducts_Above_Average_Price) {
            this.ObjectContext.Products_Above_Average_Price.AttachAsModified(currentProducts_Above_Average_Price, this.ChangeSet.GetOriginal(currentProducts_Above_Average_Price));
        }

        /// <summary>
        /// Attaching in Unchanged state adds no extra statement. Only the DELETE is issued on save.
        /// </summary>
        public void DeleteProducts_Above_Average_Price(Products_Above_Average_Price products_Above_Average_Price) {
            if ((products_Above_Average_Price.EntityState == EntityState.Detached)) {
                this.ObjectContext.Products_Above_Average_Price.Attach(products_Above_Average_Price);
            }
            this.ObjectContext.Products_Above_Average_Price.DeleteObject(products_Above_Average_Price);
        }

        /// <summary>
        /// Deferred query over Products_by_Category for the client to compose.
        /// </summary>
        public IQueryable<Products_by_Category> GetProducts_by_Category() {
            return ObjectContext.Products_by_Category;
        }

        /// <summary>
        /// Untracked entities are added. Tracked ones have their state entry changed to Added.
        /// </summary>
        public void InsertProducts_by_Category(Products_by_Category products_by_Category) {
            if ((products_by_Category.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(products_by_Category, EntityState.Added);
            }
            else {
                this.ObjectContext.Products_by_Category.AddObject(products_by_Category);
            }
        }

        /// <summary>
        /// Relies on GetOriginal returning this entity's original copy from the submitted change
        /// set.
        /// </summary>
        public void UpdateProducts_by_Category(Products_by_Category currentProducts_by_Category) {
            this.ObjectContext.Products_by_Category.AttachAsModified(currentProducts_by_Category, this.ChangeSet.GetOriginal(currentProducts_by_Category));
        }

        /// <summary>
        /// The context must track the entity before DeleteObject, which is why the detached check
        /// comes first.
        /// </summary>
        public void DeleteProducts_by_Category(Products_by_Category products_by_Category) {
            if ((products_by_Category.EntityState == EntityState.Detached)) {
                this.ObjectContext.Products_by_Category.Attach(products_by_Category);
            }
            this.ObjectContext.Products_by_Category.DeleteObject(products_by_Category);
        }

        /// <summary>
        /// Region rows are returned through an unexecuted query, like every other set here.
        /// </summary>
        public IQueryable<Region> GetRegion() {
            return ObjectContext.Region;
        }

        /// <summary>
        /// Either branch makes the region part of the inserts performed when the change set is
        /// saved.
        /// </summary>
        public void InsertRegion(Region region) {
            if ((region.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(region, EntityState.Added);
            }
            else {
                this.ObjectContext.Region.AddObject(region);
            }
        }

        /// <summary>
        /// Fails if the same region key has already been attached in this request's context.
        /// </summary>
        public void UpdateRegion(Region currentRegion) {
            this.ObjectContext.Region.AttachAsModified(currentRegion, this.ChangeSet.GetOriginal(currentRegion));
        }

        /// <summary>
        /// Attach by key, then mark Deleted. Rows that still refer to the region can make the later
        /// save fail.
        /// </summary>
        public void DeleteRegion(Region region) {
            if ((region.EntityState == EntityState.Detached)) {
                this.ObjectContext.Region.Attach(region);
            }
            this.ObjectContext.Region.DeleteObject(region);
        }

        /// <summary>
        /// Unfiltered, composable query. The client's filter is translated into SQL.
        /// </summary>
        public IQueryable<Sales_by_Category> GetSales_by_Category() {
            return ObjectContext.Sales_by_Category;
        }

        /// <summary>
        /// Insert handles both a tracked and a detached entity, as in every other entity group
        /// here.
        /// </summary>
        public void InsertSales_by_Category(Sales_by_Category sales_by_Category) {
            if ((sales_by_Category.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(sales_by_Category, EntityState.Added);
            }
            else {
                this.ObjectContext.Sales_by_Category.AddObject(sales_by_Category);
            }
        }

        /// <summary>
        /// Current values are attached as Modified against the original held in the change set.
        /// </summary>
        public void UpdateSales_by_Category(Sales_by_Category currentSales_by_Category) {
            this.ObjectContext.Sales_by_Category.AttachAsModified(currentSales_by_Category, this.ChangeSet.GetOriginal(currentSales_by_Category));
        }

        /// <summary>
        /// Deletion is deferred to the framework's save, which runs in one transaction with the
        /// rest of the submit.
        /// </summary>
        public void DeleteSales_by_Category(Sales_by_Category sales_by_Category) {
            if ((sales_by_Category.EntityState == EntityState.Detached)) {
                this.ObjectContext.Sales_by_Category.Attach(sales_by_Category);
            }
            this.ObjectContext.Sales_by_Category.DeleteObject(sales_by_Category);
        }

        /// <summary>
        /// Returned as a deferred query. No rows are read by this call itself.
        /// </summary>
        public IQueryable<Sales_Totals_by_Amount> GetSales_Totals_by_Amount() {
            return ObjectContext.Sales_Totals_by_Amount;
        }

        /// <summary>
        /// A tracked entity is forced to Added. An untracked one is added through the entity set.
        /// </summary>
        public void InsertSales_Totals_by_Amount(Sales_Totals_by_Amount sales_Totals_by_Amount) {
            if ((sales_Totals_by_Amount.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(sales_Totals_by_Amount, EntityState.Added);
            }
            else {
                this.ObjectContext.Sales_Totals_by_Amount.AddObject(sales_Totals_by_Amount);
            }
        }

        /// <summary>
        /// Which properties end up in the UPDATE depends on the differences from the change-set
        /// original.
        /// </summary>
        public void UpdateSales_Totals_by_Amount(Sales_Totals_by_Amount currentSales_Totals_by_Amount) {
            this.ObjectContext.Sales_Totals_by_Amount.AttachAsModified(currentSales_Totals_by_Amount, this.ChangeSet.GetOriginal(currentSales_Totals_by_Amount));
        }

        /// <summary>
        /// The attach step keeps DeleteObject from throwing for an untracked entity.
        /// </summary>
        public void DeleteSales_Totals_by_Amount(Sales_Totals_by_Amount sales_Totals_by_Amount) {
            if ((sales_Totals_by_Amount.EntityState == EntityState.Detached)) {
                this.ObjectContext.Sales_Totals_by_Amount.Attach(sales_Totals_by_Amount);
            }
            this.ObjectContext.Sales_Totals_by_Amount.DeleteObject(sales_Totals_by_Amount);
        }

        /// <summary>
        /// Shippers are exposed unfiltered through a composable query.
        /// </summary>
        public IQueryable<Shippers> GetShippers() {
            return ObjectContext.Shippers;
        }

        /// <summary>
        /// The state check keeps AddObject from being called for a shipper the context already
        /// tracks.
        /// </summary>
        public void InsertShippers(Shippers shippers) {
            if ((shippers.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(shippers, EntityState.Added);
            }
            else {
                this.ObjectContext.Shippers.AddObject(shippers);
            }
        }

        /// <summary>
        /// The original copy supplied by the change set determines the modified columns.
        /// </summary>
        public void UpdateShippers(Shippers currentShippers) {
            this.ObjectContext.Shippers.AttachAsModified(currentShippers, this.ChangeSet.GetOriginal(currentShippers));
        }

        /// <summary>
        /// Rows that still refer to the shipper may make the framework's later save fail.
        /// </summary>
        public void DeleteShippers(Shippers shippers) {
            if ((shippers.EntityState == EntityState.Detached)) {
                this.ObjectContext.Shippers.Attach(shippers);
            }
            this.ObjectContext.Shippers.DeleteObject(shippers);
        }

        /// <summary>
        /// A deferred query over Summary_of_Sales_by_Quarter. Its rows are read only when the
        /// composed query runs.
        /// </summary>
        public IQueryable<Summary_of_Sales_by_Quarter> GetSummary_of_Sales_by_Quarter() {
            return ObjectContext.Summary_of_Sales_by_Quarter;
        }

        /// <summary>
        /// Both branches leave the entity Added for the save that follows all operations of the
        /// submit.
        /// </summary>
        public void InsertSummary_of_Sales_by_Quarter(Summary_of_Sales_by_Quarter summary_of_Sales_by_Quarter) {
            if ((summary_of_Sales_by_Quarter.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(summary_of_Sales_by_Quarter, EntityState.Added);
            }
            else {
                this.ObjectContext.Summary_of_Sales_by_Quarter.AddObject(summary_of_Sales_by_Quarter);
            }
        }

        /// <summary>
        /// The attach happens in this request's context and fails on a duplicate key there.
        /// </summary>
        public void UpdateSummary_of_Sales_by_Quarter(Summary_of_Sales_by_Quarter currentSummary_of_Sales_by_Quarter) {
            this.ObjectContext.Summary_of_Sales_by_Quarter.AttachAsModified(currentSummary_of_Sales_by_Quarter, this.ChangeSet.GetOriginal(currentSummary_of_Sales_by_Quarter));
        }

        /// <summary>
        /// Attached first if detached, then marked Deleted for the save.
        /// </summary>
        public void DeleteSummary_of_Sales_by_Quarter(Summary_of_Sales_by_Quarter summary_of_Sales_by_Quarter) {
            if ((summary_of_Sales_by_Quarter.EntityState == EntityState.Detached)) {
                this.ObjectContext.Summary_of_Sales_by_Quarter.Attach(summary_of_Sales_by_Quarter);
            }
            this.ObjectContext.Summary_of_Sales_by_Quarter.DeleteObject(summary_of_Sales_by_Quarter);
        }

        /// <summary>
        /// Exposed for client query composition with no server-side narrowing.
        /// </summary>
        public IQueryable<Summary_of_Sales_by_Year> GetSummary_of_Sales_by_Year() {
            return ObjectContext.Summary_of_Sales_by_Year;
        }

        /// <summary>
        /// Same tracked-or-detached branching as the other inserts. The result is always the Added
        /// state.
        /// </summary>
        public void InsertSummary_of_Sales_by_Year(Summary_of_Sales_by_Year summary_of_Sales_by_Year) {
            if ((summary_of_Sales_by_Year.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(summary_of_Sales_by_Year, EntityState.Added);
            }
            else {
                this.ObjectContext.Summary_of_Sales_by_Year.AddObject(summary_of_Sales_by_Year);
            }
        }

        /// <summary>
        /// Pairs the current entity with its change-set original before attaching it as Modified.
        /// </summary>
        public void UpdateSummary_of_Sales_by_Year(Summary_of_Sales_by_Year currentSummary_of_Sales_by_Year) {
            this.ObjectContext.Summary_of_Sales_by_Year.AttachAsModified(currentSummary_of_Sales_by_Year, this.ChangeSet.GetOriginal(currentSummary_of_Sales_by_Year));
        }

        /// <summary>
        /// A detached entity cannot be marked Deleted until it is attached, hence the check.
        /// </summary>
        public void DeleteSummary_of_Sales_by_Year(Summary_of_Sales_by_Year summary_of_Sales_by_Year) {
            if ((summary_of_Sales_by_Year.EntityState == EntityState.Detached)) {
                this.ObjectContext.Summary_of_Sales_by_Year.Attach(summary_of_Sales_by_Year);
            }
            this.ObjectContext.Summary_of_Sales_by_Year.DeleteObject(summary_of_Sales_by_Year);
        }

        /// <summary>
        /// Suppliers are returned as a deferred query that the framework executes after the
        /// client's options are added.
        /// </summary>
        public IQueryable<Suppliers> GetSuppliers() {
            return ObjectContext.Suppliers;
        }

        /// <summary>
        /// An already tracked supplier is switched to Added rather than passed to AddObject.
        /// </summary>
        public void InsertSuppliers(Suppliers suppliers) {
            if ((suppliers.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(suppliers, EntityState.Added);
            }
            else {
                this.ObjectContext.Suppliers.AddObject(suppliers);
            }
        }

        /// <summary>
        /// Only properties that differ from the change-set original are treated as changed.
        /// </summary>
        public void UpdateSuppliers(Suppliers currentSuppliers) {
            this.ObjectContext.Suppliers.AttachAsModified(currentSuppliers, this.ChangeSet.GetOriginal(currentSuppliers));
        }

        /// <summary>
        /// Deleting a supplier that other rows still reference is rejected by the store only at
        /// save time, not here.
        /// </summary>
        public void DeleteSuppliers(Suppliers suppliers) {
            if ((suppliers.EntityState == EntityState.Detached)) {
                this.ObjectContext.Suppliers.Attach(suppliers);
            }
            this.ObjectContext.Suppliers.DeleteObject(suppliers);
        }

        /// <summary>
        /// Territories are returned through the same unfiltered, deferred query as every other set.
        /// </summary>
        public IQueryable<Territories> GetTerritories() {
            return ObjectContext.Territories;
        }

        /// <summary>
        /// Either path leaves the territory in the Added state for the coming save.
        /// </summary>
        public void InsertTerritories(Territories territories) {
            if ((territories.EntityState != EntityState.Detached)) {
                this.ObjectContext.ObjectStateManager.ChangeObjectState(territories, EntityState.Added);
            }
            else {
                this.ObjectContext.Territories.AddObject(territories);
            }
        }

        /// <summary>
        /// The attach fails if an object with this key is already tracked in the context.
        /// </summary>
        public void UpdateTerritories(Territories currentTerritories) {
            this.ObjectContext.Territories.AttachAsModified(currentTerritories, this.ChangeSet.GetOriginal(currentTerritories));
        }

        /// <summary>
        /// As for every other set, deletion is recorded here and executed by the framework's save
        /// within its single transaction.
        /// </summary>
        public void DeleteTerritories(Territories territories) {
            if ((territories.EntityState == EntityState.Detached)) {
                this.ObjectContext.Territories.Attach(territories);
            }
            this.ObjectContext.Territories.DeleteObject(territories);
        }
    }
}
