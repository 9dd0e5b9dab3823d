namespace DevExpress.Xpf.DemoBase.Web {
	using System;
	using System.Data.Objects;
	using System.Data.Objects.DataClasses;
	using System.Runtime.Serialization;
	/// <summary>
	/// The Northwind object context: one entity set a table or view of the NWind model (NWind.ssdl, NWind.msl),
	/// reached through the NWindEntities connection string.
	/// </summary>
	public partial class NWindEntities : ObjectContext {
		public NWindEntities() : base("name=NWindEntities", "NWindEntities") {
		}
		public ObjectSet<Alphabetical_list_of_products> Alphabetical_list_of_products {
			get {
				if ((_Alphabetical_list_of_products == null)) {
					_Alphabetical_list_of_products = base.CreateObjectSet<Alphabetical_list_of_products>("Alphabetical_list_of_products");
				}
				return _Alphabetical_list_of_products;
			}
		}
		private ObjectSet<Alphabetical_list_of_products> _Alphabetical_list_of_products;
		public ObjectSet<Categories> Categories {
			get {
				if ((_Categories == null)) {
					_Categories = base.CreateObjectSet<Categories>("Categories");
				}
				return _Categories;
			}
		}
		private ObjectSet<Categories> _Categories;
		public ObjectSet<Category_Sales_for_1997> Category_Sales_for_1997 {
			get {
				if ((_Category_Sales_for_1997 == null)) {
					_Category_Sales_for_1997 = base.CreateObjectSet<Category_Sales_for_1997>("Category_Sales_for_1997");
				}
				return _Category_Sales_for_1997;
			}
		}
		private ObjectSet<Category_Sales_for_1997> _Category_Sales_for_1997;
		public ObjectSet<Current_Product_List> Current_Product_List {
			get {
				if ((_Current_Product_List == null)) {
					_Current_Product_List = base.CreateObjectSet<Current_Product_List>("Current_Product_List");
				}
				return _Current_Product_List;
			}
		}
		private ObjectSet<Current_Product_List> _Current_Product_List;
		public ObjectSet<CustomerCustomerDemo> CustomerCustomerDemo {
			get {
				if ((_CustomerCustomerDemo == null)) {
					_CustomerCustomerDemo = base.CreateObjectSet<CustomerCustomerDemo>("CustomerCustomerDemo");
				}
				return _CustomerCustomerDemo;
			}
		}
		private ObjectSet<CustomerCustomerDemo> _CustomerCustomerDemo;
		public ObjectSet<CustomerDemographics> CustomerDemographics {
			get {
				if ((_CustomerDemographics == null)) {
					_CustomerDemographics = base.CreateObjectSet<CustomerDemographics>("CustomerDemographics");
				}
				return _CustomerDemographics;
			}
		}
		private ObjectSet<CustomerDemographics> _CustomerDemographics;
		public ObjectSet<Customer_and_Suppliers_by_City> Customer_and_Suppliers_by_City {
			get {
				if ((_Customer_and_Suppliers_by_City == null)) {
					_Customer_and_Suppliers_by_City = base.CreateObjectSet<Customer_and_Suppliers_by_City>("Customer_and_Suppliers_by_City");
				}
				return _Customer_and_Suppliers_by_City;
			}
		}
		private ObjectSet<Customer_and_Suppliers_by_City> _Customer_and_Suppliers_by_City;
		public ObjectSet<Customers> Customers {
			get {
				if ((_Customers == null)) {
					_Customers = base.CreateObjectSet<Customers>("Customers");
				}
				return _Customers;
			}
		}
		private ObjectSet<Customers> _Customers;
		public ObjectSet<EmployeeTerritories> EmployeeTerritories {
			get {
				if ((_EmployeeTerritories == null)) {
					_EmployeeTerritories = base.CreateObjectSet<EmployeeTerritories>("EmployeeTerritories");
				}
				return _EmployeeTerritories;
			}
		}
		private ObjectSet<EmployeeTerritories> _EmployeeTerritories;
		public ObjectSet<Employees> Employees {
			get {
				if ((_Employees == null)) {
					_Employees = base.CreateObjectSet<Employees>("Employees");
				}
				return _Employees;
			}
		}
		private ObjectSet<Employees> _Employees;
		public ObjectSet<Invoices> Invoices {
			get {
				if ((_Invoices == null)) {
					_Invoices = base.CreateObjectSet<Invoices>("Invoices");
				}
				return _Invoices;
			}
		}
		private ObjectSet<Invoices> _Invoices;
		public ObjectSet<Order_Details> Order_Details {
			get {
				if ((_Order_Details == null)) {
					_Order_Details = base.CreateObjectSet<Order_Details>("Order_Details");
				}
				return _Order_Details;
			}
		}
		private ObjectSet<Order_Details> _Order_Details;
		public ObjectSet<Order_Details_Extended> Order_Details_Extended {
			get {
				if ((_Order_Details_Extended == null)) {
					_Order_Details_Extended = base.CreateObjectSet<Order_Details_Extended>("Order_Details_Extended");
				}
				return _Order_Details_Extended;
			}
		}
		private ObjectSet<Order_Details_Extended> _Order_Details_Extended;
		public ObjectSet<Order_Subtotals> Order_Subtotals {
			get {
				if ((_Order_Subtotals == null)) {
					_Order_Subtotals = base.CreateObjectSet<Order_Subtotals>("Order_Subtotals");
				}
				return _Order_Subtotals;
			}
		}
		private ObjectSet<Order_Subtotals> _Order_Subtotals;
		public ObjectSet<Orders> Orders {
			get {
				if ((_Orders == null)) {
					_Orders = base.CreateObjectSet<Orders>("Orders");
				}
				return _Orders;
			}
		}
		private ObjectSet<Orders> _Orders;
		public ObjectSet<Orders_Qry> Orders_Qry {
			get {
				if ((_Orders_Qry == null)) {
					_Orders_Qry = base.CreateObjectSet<Orders_Qry>("Orders_Qry");
				}
				return _Orders_Qry;
			}
		}
		private ObjectSet<Orders_Qry> _Orders_Qry;
		public ObjectSet<Product_Sales_for_1997> Product_Sales_for_1997 {
			get {
				if ((_Product_Sales_for_1997 == null)) {
					_Product_Sales_for_1997 = base.CreateObjectSet<Product_Sales_for_1997>("Product_Sales_for_1997");
				}
				return _Product_Sales_for_1997;
			}
		}
		private ObjectSet<Product_Sales_for_1997> _Product_Sales_for_1997;
		public ObjectSet<Products> Products {
			get {
				if ((_Products == null)) {
					_Products = base.CreateObjectSet<Products>("Products");
				}
				return _Products;
			}
		}
		private ObjectSet<Products> _Products;
		public ObjectSet<Products_Above_Average_Price> Products_Above_Average_Price {
			get {
				if ((_Products_Above_Average_Price == null)) {
					_Products_Above_Average_Price = base.CreateObjectSet<Products_Above_Average_Price>("Products_Above_Average_Price");
				}
				return _Products_Above_Average_Price;
			}
		}
		private ObjectSet<Products_Above_Average_Price> _Products_Above_Average_Price;
		public ObjectSet<Products_by_Category> Products_by_Category {
			get {
				if ((_Products_by_Category == null)) {
					_Products_by_Category = base.CreateObjectSet<Products_by_Category>("Products_by_Category");
				}
				return _Products_by_Category;
			}
		}
		private ObjectSet<Products_by_Category> _Products_by_Category;
		public ObjectSet<Region> Region {
			get {
				if ((_Region == null)) {
					_Region = base.CreateObjectSet<Region>("Region");
				}
				return _Region;
			}
		}
		private ObjectSet<Region> _Region;
		public ObjectSet<Sales_Totals_by_Amount> Sales_Totals_by_Amount {
			get {
				if ((_Sales_Totals_by_Amount == null)) {
					_Sales_Totals_by_Amount = base.CreateObjectSet<Sales_Totals_by_Amount>("Sales_Totals_by_Amount");
				}
				return _Sales_Totals_by_Amount;
			}
		}
		private ObjectSet<Sales_Totals_by_Amount> _Sales_Totals_by_Amount;
		public ObjectSet<Sales_by_Category> Sales_by_Category {
			get {
				if ((_Sales_by_Category == null)) {
					_Sales_by_Category = base.CreateObjectSet<Sales_by_Category>("Sales_by_Category");
				}
				return _Sales_by_Category;
			}
		}
		private ObjectSet<Sales_by_Category> _Sales_by_Category;
		public ObjectSet<Shippers> Shippers {
			get {
				if ((_Shippers == null)) {
					_Shippers = base.CreateObjectSet<Shippers>("Shippers");
				}
				return _Shippers;
			}
		}
		private ObjectSet<Shippers> _Shippers;
		public ObjectSet<Summary_of_Sales_by_Quarter> Summary_of_Sales_by_Quarter {
			get {
				if ((_Summary_of_Sales_by_Quarter == null)) {
					_Summary_of_Sales_by_Quarter = base.CreateObjectSet<Summary_of_Sales_by_Quarter>("Summary_of_Sales_by_Quarter");
				}
				return _Summary_of_Sales_by_Quarter;
			}
		}
		private ObjectSet<Summary_of_Sales_by_Quarter> _Summary_of_Sales_by_Quarter;
		public ObjectSet<Summary_of_Sales_by_Year> Summary_of_Sales_by_Year {
			get {
				if ((_Summary_of_Sales_by_Year == null)) {
					_Summary_of_Sales_by_Year = base.CreateObjectSet<Summary_of_Sales_by_Year>("Summary_of_Sales_by_Year");
				}
				return _Summary_of_Sales_by_Year;
			}
		}
		private ObjectSet<Summary_of_Sales_by_Year> _Summary_of_Sales_by_Year;
		public ObjectSet<Suppliers> Suppliers {
			get {
				if ((_Suppliers == null)) {
					_Suppliers = base.CreateObjectSet<Suppliers>("Suppliers");
				}
				return _Suppliers;
			}
		}
		private ObjectSet<Suppliers> _Suppliers;
		public ObjectSet<Territories> Territories {
			get {
				if ((_Territories == null)) {
					_Territories = base.CreateObjectSet<Territories>("Territories");
				}
				return _Territories;
			}
		}
		private ObjectSet<Territories> _Territories;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Alphabetical_list_of_products"), DataContractAttribute(IsReference=true)]
	public class Alphabetical_list_of_products : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public int ProductID {
			get {
				return _ProductID;
			}
			set {
				if (_ProductID != value) {
					this.ReportPropertyChanging("ProductID");
					_ProductID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("ProductID");
				}
			}
		}
		private int _ProductID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string ProductName {
			get {
				return _ProductName;
			}
			set {
				if (_ProductName != value) {
					this.ReportPropertyChanging("ProductName");
					_ProductName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("ProductName");
				}
			}
		}
		private string _ProductName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<int> SupplierID {
			get {
				return _SupplierID;
			}
			set {
				this.ReportPropertyChanging("SupplierID");
				_SupplierID = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("SupplierID");
			}
		}
		private System.Nullable<int> _SupplierID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<int> CategoryID {
			get {
				return _CategoryID;
			}
			set {
				this.ReportPropertyChanging("CategoryID");
				_CategoryID = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("CategoryID");
			}
		}
		private System.Nullable<int> _CategoryID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string QuantityPerUnit {
			get {
				return _QuantityPerUnit;
			}
			set {
				this.ReportPropertyChanging("QuantityPerUnit");
				_QuantityPerUnit = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("QuantityPerUnit");
			}
		}
		private string _QuantityPerUnit;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<decimal> UnitPrice {
			get {
				return _UnitPrice;
			}
			set {
				this.ReportPropertyChanging("UnitPrice");
				_UnitPrice = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("UnitPrice");
			}
		}
		private System.Nullable<decimal> _UnitPrice;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<short> UnitsInStock {
			get {
				return _UnitsInStock;
			}
			set {
				this.ReportPropertyChanging("UnitsInStock");
				_UnitsInStock = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("UnitsInStock");
			}
		}
		private System.Nullable<short> _UnitsInStock;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<short> UnitsOnOrder {
			get {
				return _UnitsOnOrder;
			}
			set {
				this.ReportPropertyChanging("UnitsOnOrder");
				_UnitsOnOrder = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("UnitsOnOrder");
			}
		}
		private System.Nullable<short> _UnitsOnOrder;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<short> ReorderLevel {
			get {
				return _ReorderLevel;
			}
			set {
				this.ReportPropertyChanging("ReorderLevel");
				_ReorderLevel = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("ReorderLevel");
			}
		}
		private System.Nullable<short> _ReorderLevel;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public bool Discontinued {
			get {
				return _Discontinued;
			}
			set {
				if (_Discontinued != value) {
					this.ReportPropertyChanging("Discontinued");
					_Discontinued = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("Discontinued");
				}
			}
		}
		private bool _Discontinued;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string CategoryName {
			get {
				return _CategoryName;
			}
			set {
				if (_CategoryName != value) {
					this.ReportPropertyChanging("CategoryName");
					_CategoryName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("CategoryName");
				}
			}
		}
		private string _CategoryName;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Categories"), DataContractAttribute(IsReference=true)]
	public class Categories : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public int CategoryID {
			get {
				return _CategoryID;
			}
			set {
				if (_CategoryID != value) {
					this.ReportPropertyChanging("CategoryID");
					_CategoryID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("CategoryID");
				}
			}
		}
		private int _CategoryID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false),DataMemberAttribute()]
		public string CategoryName {
			get {
				return _CategoryName;
			}
			set {
				this.ReportPropertyChanging("CategoryName");
				_CategoryName = StructuralObject.SetValidValue(value, false);
				this.ReportPropertyChanged("CategoryName");
			}
		}
		private string _CategoryName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Description {
			get {
				return _Description;
			}
			set {
				this.ReportPropertyChanging("Description");
				_Description = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Description");
			}
		}
		private string _Description;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public byte[] Picture {
			get {
				return _Picture;
			}
			set {
				this.ReportPropertyChanging("Picture");
				_Picture = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Picture");
			}
		}
		private byte[] _Picture;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Category_Sales_for_1997"), DataContractAttribute(IsReference=true)]
	public class Category_Sales_for_1997 : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string CategoryName {
			get {
				return _CategoryName;
			}
			set {
				if (_CategoryName != value) {
					this.ReportPropertyChanging("CategoryName");
					_CategoryName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("CategoryName");
				}
			}
		}
		private string _CategoryName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<decimal> CategorySales {
			get {
				return _CategorySales;
			}
			set {
				this.ReportPropertyChanging("CategorySales");
				_CategorySales = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("CategorySales");
			}
		}
		private System.Nullable<decimal> _CategorySales;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Current_Product_List"), DataContractAttribute(IsReference=true)]
	public class Current_Product_List : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public int ProductID {
			get {
				return _ProductID;
			}
			set {
				if (_ProductID != value) {
					this.ReportPropertyChanging("ProductID");
					_ProductID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("ProductID");
				}
			}
		}
		private int _ProductID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string ProductName {
			get {
				return _ProductName;
			}
			set {
				if (_ProductName != value) {
					this.ReportPropertyChanging("ProductName");
					_ProductName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("ProductName");
				}
			}
		}
		private string _ProductName;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="CustomerCustomerDemo"), DataContractAttribute(IsReference=true)]
	public class CustomerCustomerDemo : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string CustomerID {
			get {
				return _CustomerID;
			}
			set {
				if (_CustomerID != value) {
					this.ReportPropertyChanging("CustomerID");
					_CustomerID = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("CustomerID");
				}
			}
		}
		private string _CustomerID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string CustomerTypeID {
			get {
				return _CustomerTypeID;
			}
			set {
				if (_CustomerTypeID != value) {
					this.ReportPropertyChanging("CustomerTypeID");
					_CustomerTypeID = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("CustomerTypeID");
				}
			}
		}
		private string _CustomerTypeID;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="CustomerDemographics"), DataContractAttribute(IsReference=true)]
	public class CustomerDemographics : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string CustomerTypeID {
			get {
				return _CustomerTypeID;
			}
			set {
				if (_CustomerTypeID != value) {
					this.ReportPropertyChanging("CustomerTypeID");
					_CustomerTypeID = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("CustomerTypeID");
				}
			}
		}
		private string _CustomerTypeID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string CustomerDesc {
			get {
				return _CustomerDesc;
			}
			set {
				this.ReportPropertyChanging("CustomerDesc");
				_CustomerDesc = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("CustomerDesc");
			}
		}
		private string _CustomerDesc;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Customer_and_Suppliers_by_City"), DataContractAttribute(IsReference=true)]
	public class Customer_and_Suppliers_by_City : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string City {
			get {
				return _City;
			}
			set {
				this.ReportPropertyChanging("City");
				_City = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("City");
			}
		}
		private string _City;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string CompanyName {
			get {
				return _CompanyName;
			}
			set {
				if (_CompanyName != value) {
					this.ReportPropertyChanging("CompanyName");
					_CompanyName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("CompanyName");
				}
			}
		}
		private string _CompanyName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ContactName {
			get {
				return _ContactName;
			}
			set {
				this.ReportPropertyChanging("ContactName");
				_ContactName = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ContactName");
			}
		}
		private string _ContactName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string Relationship {
			get {
				return _Relationship;
			}
			set {
				if (_Relationship != value) {
					this.ReportPropertyChanging("Relationship");
					_Relationship = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("Relationship");
				}
			}
		}
		private string _Relationship;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Customers"), DataContractAttribute(IsReference=true)]
	public class Customers : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string CustomerID {
			get {
				return _CustomerID;
			}
			set {
				if (_CustomerID != value) {
					this.ReportPropertyChanging("CustomerID");
					_CustomerID = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("CustomerID");
				}
			}
		}
		private string _CustomerID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false),DataMemberAttribute()]
		public string CompanyName {
			get {
				return _CompanyName;
			}
			set {
				this.ReportPropertyChanging("CompanyName");
				_CompanyName = StructuralObject.SetValidValue(value, false);
				this.ReportPropertyChanged("CompanyName");
			}
		}
		private string _CompanyName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ContactName {
			get {
				return _ContactName;
			}
			set {
				this.ReportPropertyChanging("ContactName");
				_ContactName = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ContactName");
			}
		}
		private string _ContactName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ContactTitle {
			get {
				return _ContactTitle;
			}
			set {
				this.ReportPropertyChanging("ContactTitle");
				_ContactTitle = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ContactTitle");
			}
		}
		private string _ContactTitle;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Address {
			get {
				return _Address;
			}
			set {
				this.ReportPropertyChanging("Address");
				_Address = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Address");
			}
		}
		private string _Address;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string City {
			get {
				return _City;
			}
			set {
				this.ReportPropertyChanging("City");
				_City = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("City");
			}
		}
		private string _City;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Region {
			get {
				return _Region;
			}
			set {
				this.ReportPropertyChanging("Region");
				_Region = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Region");
			}
		}
		private string _Region;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string PostalCode {
			get {
				return _PostalCode;
			}
			set {
				this.ReportPropertyChanging("PostalCode");
				_PostalCode = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("PostalCode");
			}
		}
		private string _PostalCode;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Country {
			get {
				return _Country;
			}
			set {
				this.ReportPropertyChanging("Country");
				_Country = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Country");
			}
		}
		private string _Country;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Phone {
			get {
				return _Phone;
			}
			set {
				this.ReportPropertyChanging("Phone");
				_Phone = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Phone");
			}
		}
		private string _Phone;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Fax {
			get {
				return _Fax;
			}
			set {
				this.ReportPropertyChanging("Fax");
				_Fax = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Fax");
			}
		}
		private string _Fax;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="EmployeeTerritories"), DataContractAttribute(IsReference=true)]
	public class EmployeeTerritories : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public int EmployeeID {
			get {
				return _EmployeeID;
			}
			set {
				if (_EmployeeID != value) {
					this.ReportPropertyChanging("EmployeeID");
					_EmployeeID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("EmployeeID");
				}
			}
		}
		private int _EmployeeID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string TerritoryID {
			get {
				return _TerritoryID;
			}
			set {
				if (_TerritoryID != value) {
					this.ReportPropertyChanging("TerritoryID");
					_TerritoryID = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("TerritoryID");
				}
			}
		}
		private string _TerritoryID;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Employees"), DataContractAttribute(IsReference=true)]
	public class Employees : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public int EmployeeID {
			get {
				return _EmployeeID;
			}
			set {
				if (_EmployeeID != value) {
					this.ReportPropertyChanging("EmployeeID");
					_EmployeeID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("EmployeeID");
				}
			}
		}
		private int _EmployeeID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false),DataMemberAttribute()]
		public string LastName {
			get {
				return _LastName;
			}
			set {
				this.ReportPropertyChanging("LastName");
				_LastName = StructuralObject.SetValidValue(value, false);
				this.ReportPropertyChanged("LastName");
			}
		}
		private string _LastName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false),DataMemberAttribute()]
		public string FirstName {
			get {
				return _FirstName;
			}
			set {
				this.ReportPropertyChanging("FirstName");
				_FirstName = StructuralObject.SetValidValue(value, false);
				this.ReportPropertyChanged("FirstName");
			}
		}
		private string _FirstName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Title {
			get {
				return _Title;
			}
			set {
				this.ReportPropertyChanging("Title");
				_Title = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Title");
			}
		}
		private string _Title;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string TitleOfCourtesy {
			get {
				return _TitleOfCourtesy;
			}
			set {
				this.ReportPropertyChanging("TitleOfCourtesy");
				_TitleOfCourtesy = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("TitleOfCourtesy");
			}
		}
		private string _TitleOfCourtesy;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<System.DateTime> BirthDate {
			get {
				return _BirthDate;
			}
			set {
				this.ReportPropertyChanging("BirthDate");
				_BirthDate = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("BirthDate");
			}
		}
		private System.Nullable<System.DateTime> _BirthDate;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<System.DateTime> HireDate {
			get {
				return _HireDate;
			}
			set {
				this.ReportPropertyChanging("HireDate");
				_HireDate = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("HireDate");
			}
		}
		private System.Nullable<System.DateTime> _HireDate;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Address {
			get {
				return _Address;
			}
			set {
				this.ReportPropertyChanging("Address");
				_Address = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Address");
			}
		}
		private string _Address;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string City {
			get {
				return _City;
			}
			set {
				this.ReportPropertyChanging("City");
				_City = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("City");
			}
		}
		private string _City;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Region {
			get {
				return _Region;
			}
			set {
				this.ReportPropertyChanging("Region");
				_Region = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Region");
			}
		}
		private string _Region;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string PostalCode {
			get {
				return _PostalCode;
			}
			set {
				this.ReportPropertyChanging("PostalCode");
				_PostalCode = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("PostalCode");
			}
		}
		private string _PostalCode;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Country {
			get {
				return _Country;
			}
			set {
				this.ReportPropertyChanging("Country");
				_Country = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Country");
			}
		}
		private string _Country;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string HomePhone {
			get {
				return _HomePhone;
			}
			set {
				this.ReportPropertyChanging("HomePhone");
				_HomePhone = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("HomePhone");
			}
		}
		private string _HomePhone;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Extension {
			get {
				return _Extension;
			}
			set {
				this.ReportPropertyChanging("Extension");
				_Extension = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Extension");
			}
		}
		private string _Extension;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public byte[] Photo {
			get {
				return _Photo;
			}
			set {
				this.ReportPropertyChanging("Photo");
				_Photo = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Photo");
			}
		}
		private byte[] _Photo;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Notes {
			get {
				return _Notes;
			}
			set {
				this.ReportPropertyChanging("Notes");
				_Notes = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Notes");
			}
		}
		private string _Notes;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<int> ReportsTo {
			get {
				return _ReportsTo;
			}
			set {
				this.ReportPropertyChanging("ReportsTo");
				_ReportsTo = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("ReportsTo");
			}
		}
		private System.Nullable<int> _ReportsTo;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string PhotoPath {
			get {
				return _PhotoPath;
			}
			set {
				this.ReportPropertyChanging("PhotoPath");
				_PhotoPath = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("PhotoPath");
			}
		}
		private string _PhotoPath;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Orders"), DataContractAttribute(IsReference=true)]
	public class Orders : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public int OrderID {
			get {
				return _OrderID;
			}
			set {
				if (_OrderID != value) {
					this.ReportPropertyChanging("OrderID");
					_OrderID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("OrderID");
				}
			}
		}
		private int _OrderID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string CustomerID {
			get {
				return _CustomerID;
			}
			set {
				this.ReportPropertyChanging("CustomerID");
				_CustomerID = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("CustomerID");
			}
		}
		private string _CustomerID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<int> EmployeeID {
			get {
				return _EmployeeID;
			}
			set {
				this.ReportPropertyChanging("EmployeeID");
				_EmployeeID = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("EmployeeID");
			}
		}
		private System.Nullable<int> _EmployeeID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<System.DateTime> OrderDate {
			get {
				return _OrderDate;
			}
			set {
				this.ReportPropertyChanging("OrderDate");
				_OrderDate = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("OrderDate");
			}
		}
		private System.Nullable<System.DateTime> _OrderDate;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<System.DateTime> RequiredDate {
			get {
				return _RequiredDate;
			}
			set {
				this.ReportPropertyChanging("RequiredDate");
				_RequiredDate = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("RequiredDate");
			}
		}
		private System.Nullable<System.DateTime> _RequiredDate;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<System.DateTime> ShippedDate {
			get {
				return _ShippedDate;
			}
			set {
				this.ReportPropertyChanging("ShippedDate");
				_ShippedDate = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("ShippedDate");
			}
		}
		private System.Nullable<System.DateTime> _ShippedDate;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<int> ShipVia {
			get {
				return _ShipVia;
			}
			set {
				this.ReportPropertyChanging("ShipVia");
				_ShipVia = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("ShipVia");
			}
		}
		private System.Nullable<int> _ShipVia;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<decimal> Freight {
			get {
				return _Freight;
			}
			set {
				this.ReportPropertyChanging("Freight");
				_Freight = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("Freight");
			}
		}
		private System.Nullable<decimal> _Freight;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ShipName {
			get {
				return _ShipName;
			}
			set {
				this.ReportPropertyChanging("ShipName");
				_ShipName = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ShipName");
			}
		}
		private string _ShipName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ShipAddress {
			get {
				return _ShipAddress;
			}
			set {
				this.ReportPropertyChanging("ShipAddress");
				_ShipAddress = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ShipAddress");
			}
		}
		private string _ShipAddress;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ShipCity {
			get {
				return _ShipCity;
			}
			set {
				this.ReportPropertyChanging("ShipCity");
				_ShipCity = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ShipCity");
			}
		}
		private string _ShipCity;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ShipRegion {
			get {
				return _ShipRegion;
			}
			set {
				this.ReportPropertyChanging("ShipRegion");
				_ShipRegion = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ShipRegion");
			}
		}
		private string _ShipRegion;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ShipPostalCode {
			get {
				return _ShipPostalCode;
			}
			set {
				this.ReportPropertyChanging("ShipPostalCode");
				_ShipPostalCode = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ShipPostalCode");
			}
		}
		private string _ShipPostalCode;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ShipCountry {
			get {
				return _ShipCountry;
			}
			set {
				this.ReportPropertyChanging("ShipCountry");
				_ShipCountry = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ShipCountry");
			}
		}
		private string _ShipCountry;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Orders_Qry"), DataContractAttribute(IsReference=true)]
	public class Orders_Qry : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public int OrderID {
			get {
				return _OrderID;
			}
			set {
				if (_OrderID != value) {
					this.ReportPropertyChanging("OrderID");
					_OrderID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("OrderID");
				}
			}
		}
		private int _OrderID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string CustomerID {
			get {
				return _CustomerID;
			}
			set {
				this.ReportPropertyChanging("CustomerID");
				_CustomerID = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("CustomerID");
			}
		}
		private string _CustomerID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<int> EmployeeID {
			get {
				return _EmployeeID;
			}
			set {
				this.ReportPropertyChanging("EmployeeID");
				_EmployeeID = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("EmployeeID");
			}
		}
		private System.Nullable<int> _EmployeeID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<System.DateTime> OrderDate {
			get {
				return _OrderDate;
			}
			set {
				this.ReportPropertyChanging("OrderDate");
				_OrderDate = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("OrderDate");
			}
		}
		private System.Nullable<System.DateTime> _OrderDate;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<System.DateTime> RequiredDate {
			get {
				return _RequiredDate;
			}
			set {
				this.ReportPropertyChanging("RequiredDate");
				_RequiredDate = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("RequiredDate");
			}
		}
		private System.Nullable<System.DateTime> _RequiredDate;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<System.DateTime> ShippedDate {
			get {
				return _ShippedDate;
			}
			set {
				this.ReportPropertyChanging("ShippedDate");
				_ShippedDate = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("ShippedDate");
			}
		}
		private System.Nullable<System.DateTime> _ShippedDate;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<int> ShipVia {
			get {
				return _ShipVia;
			}
			set {
				this.ReportPropertyChanging("ShipVia");
				_ShipVia = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("ShipVia");
			}
		}
		private System.Nullable<int> _ShipVia;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<decimal> Freight {
			get {
				return _Freight;
			}
			set {
				this.ReportPropertyChanging("Freight");
				_Freight = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("Freight");
			}
		}
		private System.Nullable<decimal> _Freight;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ShipName {
			get {
				return _ShipName;
			}
			set {
				this.ReportPropertyChanging("ShipName");
				_ShipName = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ShipName");
			}
		}
		private string _ShipName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ShipAddress {
			get {
				return _ShipAddress;
			}
			set {
				this.ReportPropertyChanging("ShipAddress");
				_ShipAddress = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ShipAddress");
			}
		}
		private string _ShipAddress;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ShipCity {
			get {
				return _ShipCity;
			}
			set {
				this.ReportPropertyChanging("ShipCity");
				_ShipCity = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ShipCity");
			}
		}
		private string _ShipCity;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ShipRegion {
			get {
				return _ShipRegion;
			}
			set {
				this.ReportPropertyChanging("ShipRegion");
				_ShipRegion = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ShipRegion");
			}
		}
		private string _ShipRegion;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ShipPostalCode {
			get {
				return _ShipPostalCode;
			}
			set {
				this.ReportPropertyChanging("ShipPostalCode");
				_ShipPostalCode = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ShipPostalCode");
			}
		}
		private string _ShipPostalCode;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ShipCountry {
			get {
				return _ShipCountry;
			}
			set {
				this.ReportPropertyChanging("ShipCountry");
				_ShipCountry = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ShipCountry");
			}
		}
		private string _ShipCountry;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string CompanyName {
			get {
				return _CompanyName;
			}
			set {
				if (_CompanyName != value) {
					this.ReportPropertyChanging("CompanyName");
					_CompanyName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("CompanyName");
				}
			}
		}
		private string _CompanyName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Address {
			get {
				return _Address;
			}
			set {
				this.ReportPropertyChanging("Address");
				_Address = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Address");
			}
		}
		private string _Address;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string City {
			get {
				return _City;
			}
			set {
				this.ReportPropertyChanging("City");
				_City = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("City");
			}
		}
		private string _City;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Region {
			get {
				return _Region;
			}
			set {
				this.ReportPropertyChanging("Region");
				_Region = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Region");
			}
		}
		private string _Region;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string PostalCode {
			get {
				return _PostalCode;
			}
			set {
				this.ReportPropertyChanging("PostalCode");
				_PostalCode = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("PostalCode");
			}
		}
		private string _PostalCode;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Country {
			get {
				return _Country;
			}
			set {
				this.ReportPropertyChanging("Country");
				_Country = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Country");
			}
		}
		private string _Country;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Product_Sales_for_1997"), DataContractAttribute(IsReference=true)]
	public class Product_Sales_for_1997 : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string CategoryName {
			get {
				return _CategoryName;
			}
			set {
				if (_CategoryName != value) {
					this.ReportPropertyChanging("CategoryName");
					_CategoryName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("CategoryName");
				}
			}
		}
		private string _CategoryName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string ProductName {
			get {
				return _ProductName;
			}
			set {
				if (_ProductName != value) {
					this.ReportPropertyChanging("ProductName");
					_ProductName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("ProductName");
				}
			}
		}
		private string _ProductName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<decimal> ProductSales {
			get {
				return _ProductSales;
			}
			set {
				this.ReportPropertyChanging("ProductSales");
				_ProductSales = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("ProductSales");
			}
		}
		private System.Nullable<decimal> _ProductSales;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Products"), DataContractAttribute(IsReference=true)]
	public class Products : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public int ProductID {
			get {
				return _ProductID;
			}
			set {
				if (_ProductID != value) {
					this.ReportPropertyChanging("ProductID");
					_ProductID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("ProductID");
				}
			}
		}
		private int _ProductID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false),DataMemberAttribute()]
		public string ProductName {
			get {
				return _ProductName;
			}
			set {
				this.ReportPropertyChanging("ProductName");
				_ProductName = StructuralObject.SetValidValue(value, false);
				this.ReportPropertyChanged("ProductName");
			}
		}
		private string _ProductName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<int> SupplierID {
			get {
				return _SupplierID;
			}
			set {
				this.ReportPropertyChanging("SupplierID");
				_SupplierID = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("SupplierID");
			}
		}
		private System.Nullable<int> _SupplierID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<int> CategoryID {
			get {
				return _CategoryID;
			}
			set {
				this.ReportPropertyChanging("CategoryID");
				_CategoryID = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("CategoryID");
			}
		}
		private System.Nullable<int> _CategoryID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string QuantityPerUnit {
			get {
				return _QuantityPerUnit;
			}
			set {
				this.ReportPropertyChanging("QuantityPerUnit");
				_QuantityPerUnit = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("QuantityPerUnit");
			}
		}
		private string _QuantityPerUnit;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<decimal> UnitPrice {
			get {
				return _UnitPrice;
			}
			set {
				this.ReportPropertyChanging("UnitPrice");
				_UnitPrice = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("UnitPrice");
			}
		}
		private System.Nullable<decimal> _UnitPrice;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<short> UnitsInStock {
			get {
				return _UnitsInStock;
			}
			set {
				this.ReportPropertyChanging("UnitsInStock");
				_UnitsInStock = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("UnitsInStock");
			}
		}
		private System.Nullable<short> _UnitsInStock;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<short> UnitsOnOrder {
			get {
				return _UnitsOnOrder;
			}
			set {
				this.ReportPropertyChanging("UnitsOnOrder");
				_UnitsOnOrder = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("UnitsOnOrder");
			}
		}
		private System.Nullable<short> _UnitsOnOrder;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<short> ReorderLevel {
			get {
				return _ReorderLevel;
			}
			set {
				this.ReportPropertyChanging("ReorderLevel");
				_ReorderLevel = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("ReorderLevel");
			}
		}
		private System.Nullable<short> _ReorderLevel;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false),DataMemberAttribute()]
		public bool Discontinued {
			get {
				return _Discontinued;
			}
			set {
				this.ReportPropertyChanging("Discontinued");
				_Discontinued = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("Discontinued");
			}
		}
		private bool _Discontinued;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Products_Above_Average_Price"), DataContractAttribute(IsReference=true)]
	public class Products_Above_Average_Price : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string ProductName {
			get {
				return _ProductName;
			}
			set {
				if (_ProductName != value) {
					this.ReportPropertyChanging("ProductName");
					_ProductName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("ProductName");
				}
			}
		}
		private string _ProductName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<decimal> UnitPrice {
			get {
				return _UnitPrice;
			}
			set {
				this.ReportPropertyChanging("UnitPrice");
				_UnitPrice = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("UnitPrice");
			}
		}
		private System.Nullable<decimal> _UnitPrice;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Products_by_Category"), DataContractAttribute(IsReference=true)]
	public class Products_by_Category : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string CategoryName {
			get {
				return _CategoryName;
			}
			set {
				if (_CategoryName != value) {
					this.ReportPropertyChanging("CategoryName");
					_CategoryName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("CategoryName");
				}
			}
		}
		private string _CategoryName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string ProductName {
			get {
				return _ProductName;
			}
			set {
				if (_ProductName != value) {
					this.ReportPropertyChanging("ProductName");
					_ProductName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("ProductName");
				}
			}
		}
		private string _ProductName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string QuantityPerUnit {
			get {
				return _QuantityPerUnit;
			}
			set {
				this.ReportPropertyChanging("QuantityPerUnit");
				_QuantityPerUnit = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("QuantityPerUnit");
			}
		}
		private string _QuantityPerUnit;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<short> UnitsInStock {
			get {
				return _UnitsInStock;
			}
			set {
				this.ReportPropertyChanging("UnitsInStock");
				_UnitsInStock = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("UnitsInStock");
			}
		}
		private System.Nullable<short> _UnitsInStock;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public bool Discontinued {
			get {
				return _Discontinued;
			}
			set {
				if (_Discontinued != value) {
					this.ReportPropertyChanging("Discontinued");
					_Discontinued = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("Discontinued");
				}
			}
		}
		private bool _Discontinued;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Region"), DataContractAttribute(IsReference=true)]
	public class Region : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public int RegionID {
			get {
				return _RegionID;
			}
			set {
				if (_RegionID != value) {
					this.ReportPropertyChanging("RegionID");
					_RegionID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("RegionID");
				}
			}
		}
		private int _RegionID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false),DataMemberAttribute()]
		public string RegionDescription {
			get {
				return _RegionDescription;
			}
			set {
				this.ReportPropertyChanging("RegionDescription");
				_RegionDescription = StructuralObject.SetValidValue(value, false);
				this.ReportPropertyChanged("RegionDescription");
			}
		}
		private string _RegionDescription;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Sales_Totals_by_Amount"), DataContractAttribute(IsReference=true)]
	public class Sales_Totals_by_Amount : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<decimal> SaleAmount {
			get {
				return _SaleAmount;
			}
			set {
				this.ReportPropertyChanging("SaleAmount");
				_SaleAmount = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("SaleAmount");
			}
		}
		private System.Nullable<decimal> _SaleAmount;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public int OrderID {
			get {
				return _OrderID;
			}
			set {
				if (_OrderID != value) {
					this.ReportPropertyChanging("OrderID");
					_OrderID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("OrderID");
				}
			}
		}
		private int _OrderID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string CompanyName {
			get {
				return _CompanyName;
			}
			set {
				if (_CompanyName != value) {
					this.ReportPropertyChanging("CompanyName");
					_CompanyName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("CompanyName");
				}
			}
		}
		private string _CompanyName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<System.DateTime> ShippedDate {
			get {
				return _ShippedDate;
			}
			set {
				this.ReportPropertyChanging("ShippedDate");
				_ShippedDate = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("ShippedDate");
			}
		}
		private System.Nullable<System.DateTime> _ShippedDate;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Sales_by_Category"), DataContractAttribute(IsReference=true)]
	public class Sales_by_Category : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public int CategoryID {
			get {
				return _CategoryID;
			}
			set {
				if (_CategoryID != value) {
					this.ReportPropertyChanging("CategoryID");
					_CategoryID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("CategoryID");
				}
			}
		}
		private int _CategoryID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string CategoryName {
			get {
				return _CategoryName;
			}
			set {
				if (_CategoryName != value) {
					this.ReportPropertyChanging("CategoryName");
					_CategoryName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("CategoryName");
				}
			}
		}
		private string _CategoryName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string ProductName {
			get {
				return _ProductName;
			}
			set {
				if (_ProductName != value) {
					this.ReportPropertyChanging("ProductName");
					_ProductName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("ProductName");
				}
			}
		}
		private string _ProductName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<decimal> ProductSales {
			get {
				return _ProductSales;
			}
			set {
				this.ReportPropertyChanging("ProductSales");
				_ProductSales = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("ProductSales");
			}
		}
		private System.Nullable<decimal> _ProductSales;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Shippers"), DataContractAttribute(IsReference=true)]
	public class Shippers : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public int ShipperID {
			get {
				return _ShipperID;
			}
			set {
				if (_ShipperID != value) {
					this.ReportPropertyChanging("ShipperID");
					_ShipperID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("ShipperID");
				}
			}
		}
		private int _ShipperID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false),DataMemberAttribute()]
		public string CompanyName {
			get {
				return _CompanyName;
			}
			set {
				this.ReportPropertyChanging("CompanyName");
				_CompanyName = StructuralObject.SetValidValue(value, false);
				this.ReportPropertyChanged("CompanyName");
			}
		}
		private string _CompanyName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Phone {
			get {
				return _Phone;
			}
			set {
				this.ReportPropertyChanging("Phone");
				_Phone = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Phone");
			}
		}
		private string _Phone;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Summary_of_Sales_by_Quarter"), DataContractAttribute(IsReference=true)]
	public class Summary_of_Sales_by_Quarter : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<System.DateTime> ShippedDate {
			get {
				return _ShippedDate;
			}
			set {
				this.ReportPropertyChanging("ShippedDate");
				_ShippedDate = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("ShippedDate");
			}
		}
		private System.Nullable<System.DateTime> _ShippedDate;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public int OrderID {
			get {
				return _OrderID;
			}
			set {
				if (_OrderID != value) {
					this.ReportPropertyChanging("OrderID");
					_OrderID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("OrderID");
				}
			}
		}
		private int _OrderID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<decimal> Subtotal {
			get {
				return _Subtotal;
			}
			set {
				this.ReportPropertyChanging("Subtotal");
				_Subtotal = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("Subtotal");
			}
		}
		private System.Nullable<decimal> _Subtotal;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Summary_of_Sales_by_Year"), DataContractAttribute(IsReference=true)]
	public class Summary_of_Sales_by_Year : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<System.DateTime> ShippedDate {
			get {
				return _ShippedDate;
			}
			set {
				this.ReportPropertyChanging("ShippedDate");
				_ShippedDate = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("ShippedDate");
			}
		}
		private System.Nullable<System.DateTime> _ShippedDate;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public int OrderID {
			get {
				return _OrderID;
			}
			set {
				if (_OrderID != value) {
					this.ReportPropertyChanging("OrderID");
					_OrderID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("OrderID");
				}
			}
		}
		private int _OrderID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<decimal> Subtotal {
			get {
				return _Subtotal;
			}
			set {
				this.ReportPropertyChanging("Subtotal");
				_Subtotal = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("Subtotal");
			}
		}
		private System.Nullable<decimal> _Subtotal;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Suppliers"), DataContractAttribute(IsReference=true)]
	public class Suppliers : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public int SupplierID {
			get {
				return _SupplierID;
			}
			set {
				if (_SupplierID != value) {
					this.ReportPropertyChanging("SupplierID");
					_SupplierID = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("SupplierID");
				}
			}
		}
		private int _SupplierID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false),DataMemberAttribute()]
		public string CompanyName {
			get {
				return _CompanyName;
			}
			set {
				this.ReportPropertyChanging("CompanyName");
				_CompanyName = StructuralObject.SetValidValue(value, false);
				this.ReportPropertyChanged("CompanyName");
			}
		}
		private string _CompanyName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ContactName {
			get {
				return _ContactName;
			}
			set {
				this.ReportPropertyChanging("ContactName");
				_ContactName = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ContactName");
			}
		}
		private string _ContactName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ContactTitle {
			get {
				return _ContactTitle;
			}
			set {
				this.ReportPropertyChanging("ContactTitle");
				_ContactTitle = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("ContactTitle");
			}
		}
		private string _ContactTitle;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Address {
			get {
				return _Address;
			}
			set {
				this.ReportPropertyChanging("Address");
				_Address = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Address");
			}
		}
		private string _Address;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string City {
			get {
				return _City;
			}
			set {
				this.ReportPropertyChanging("City");
				_City = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("City");
			}
		}
		private string _City;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Region {
			get {
				return _Region;
			}
			set {
				this.ReportPropertyChanging("Region");
				_Region = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Region");
			}
		}
		private string _Region;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string PostalCode {
			get {
				return _PostalCode;
			}
			set {
				this.ReportPropertyChanging("PostalCode");
				_PostalCode = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("PostalCode");
			}
		}
		private string _PostalCode;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Country {
			get {
				return _Country;
			}
			set {
				this.ReportPropertyChanging("Country");
				_Country = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Country");
			}
		}
		private string _Country;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Phone {
			get {
				return _Phone;
			}
			set {
				this.ReportPropertyChanging("Phone");
				_Phone = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Phone");
			}
		}
		private string _Phone;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string Fax {
			get {
				return _Fax;
			}
			set {
				this.ReportPropertyChanging("Fax");
				_Fax = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("Fax");
			}
		}
		private string _Fax;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string HomePage {
			get {
				return _HomePage;
			}
			set {
				this.ReportPropertyChanging("HomePage");
				_HomePage = StructuralObject.SetValidValue(value, true);
				this.ReportPropertyChanged("HomePage");
			}
		}
		private string _HomePage;
	}
	[Serializable(), EdmEntityType(NamespaceName="NWindModel", Name="Territories"), DataContractAttribute(IsReference=true)]
	public class Territories : EntityObject {
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string TerritoryID {
			get {
				return _TerritoryID;
			}
			set {
				if (_TerritoryID != value) {
					this.ReportPropertyChanging("TerritoryID");
					_TerritoryID = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("TerritoryID");
				}
			}
		}
		private string _TerritoryID;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false),DataMemberAttribute()]
		public string TerritoryDescription {
			get {
				return _TerritoryDescription;
			}
			set {
				this.ReportPropertyChanging("TerritoryDescription");
				_TerritoryDescription = StructuralObject.SetValidValue(value, false);
				this.ReportPropertyChanged("TerritoryDescription");
			}
		}
		private string _TerritoryDescription;
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false),DataMemberAttribute()]
		public int RegionID {
			get {
				return _RegionID;
			}
			set {
				this.ReportPropertyChanging("RegionID");
				_RegionID = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("RegionID");
			}
		}
		private int _RegionID;
	}
}
