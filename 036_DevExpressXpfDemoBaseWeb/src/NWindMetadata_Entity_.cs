/*
 * Defines four entity types that map onto the NWindModel conceptual model: invoice lines, order
 * details, extended order details and per-order subtotals. Each type derives from EntityObject,
 * and every property setter brackets its field write with ReportPropertyChanging and
 * ReportPropertyChanged, so the Entity Framework change tracker sees each edit. Key properties
 * skip the notification when the new value equals the old one, while nullable non-key properties
 * notify on every assignment. Each entity names a nested, attribute-only companion class through
 * MetadataType, and validation and UI ordering rules are read from it by property name.
 */
namespace DevExpress.Xpf.DemoBase.Web {
	using System;
	using System.ComponentModel.DataAnnotations;
	using System.Data.Objects.DataClasses;
	using System.Runtime.Serialization;
	using System.ServiceModel.DomainServices.Server;
	/// <summary>
	/// The entity key is composite and made of the nine properties marked EntityKeyProperty=true,
	/// which are the same nine that CreateInvoices takes. IsReference=true on the data contract
	/// makes the serializer keep object identity, so a graph that reaches one instance twice is
	/// written once with a reference.
	/// </summary>
	[Serializable(),MetadataType(typeof(Invoices.InvoicesMetadata)),EdmEntityType(NamespaceName="NWindModel", Name="Invoices"),DataContractAttribute(IsReference=true)]
	public class Invoices : EntityObject {
		/// <summary>
		/// Fills only the key properties. Every nullable column is left at its default of null, so
		/// an instance built here has no address, dates, ExtendedPrice or Freight until those are
		/// assigned.
		/// </summary>
		public static Invoices CreateInvoices(string customerName, string salesperson, int orderID, string shipperName, int productID, string productName, decimal unitPrice, short quantity, float discount) {
			// The object initializer runs each setter in order on a fresh instance whose fields
			// still hold defaults. For example, orderID 0 equals the default _OrderID of 0, so
			// that setter reports no change. A null string likewise matches a null field, so the
			// comparison skips the whole setter body, including SetValidValue.
			return new Invoices() {
				CustomerName = customerName,
				Salesperson = salesperson,
				OrderID = orderID,
				ShipperName = shipperName,
				ProductID = productID,
				ProductName = productName,
				UnitPrice = unitPrice,
				Quantity = quantity,
				Discount = discount,
			};
		}
		/// <summary>
		/// Nullable non-key string column. Like all other nullable properties here, it has no
		/// equality guard, so assigning the current value still raises both change notifications.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public string ShipName {
			get {
				return _ShipName;
			}
			set {
				// ReportPropertyChanging must run before the field is overwritten so the tracker
				// can capture the original value. ReportPropertyChanged then records the new
				// state. Swapping these two calls around the assignment would lose the original
				// value.
				this.ReportPropertyChanging("ShipName");
				// The true flag tells SetValidValue that null is acceptable, so clearing the ship
				// name is allowed.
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
		/// <summary>
		/// First of the key string properties. The guard below compares with the C# string
		/// operator, which compares by value, so assigning an equal string of different identity
		/// causes no notification.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string CustomerName {
			get {
				return _CustomerName;
			}
			set {
				// Skipping unchanged values matters for key members, because the change tracker
				// treats a reported change to a key property of an attached entity as a key
				// modification.
				if (_CustomerName != value) {
					this.ReportPropertyChanging("CustomerName");
					// The false flag marks the column as non-nullable, so SetValidValue rejects a
					// null here, unlike the nullable strings above that pass true.
					_CustomerName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("CustomerName");
				}
			}
		}
		private string _CustomerName;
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
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string Salesperson {
			get {
				return _Salesperson;
			}
			set {
				if (_Salesperson != value) {
					this.ReportPropertyChanging("Salesperson");
					_Salesperson = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("Salesperson");
				}
			}
		}
		private string _Salesperson;
		/// <summary>
		/// Integer key. The single-argument SetValidValue overload used for value types does no
		/// null check, since an int cannot be null.
		/// </summary>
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
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public string ShipperName {
			get {
				return _ShipperName;
			}
			set {
				if (_ShipperName != value) {
					this.ReportPropertyChanging("ShipperName");
					_ShipperName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("ShipperName");
				}
			}
		}
		private string _ShipperName;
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
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public decimal UnitPrice {
			get {
				return _UnitPrice;
			}
			set {
				if (_UnitPrice != value) {
					this.ReportPropertyChanging("UnitPrice");
					_UnitPrice = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("UnitPrice");
				}
			}
		}
		private decimal _UnitPrice;
		/// <summary>
		/// Quantity is a short, so callers passing int values must narrow them. For example, 40000
		/// cannot be stored because the range ends at 32767.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public short Quantity {
			get {
				return _Quantity;
			}
			set {
				if (_Quantity != value) {
					this.ReportPropertyChanging("Quantity");
					_Quantity = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("Quantity");
				}
			}
		}
		private short _Quantity;
		/// <summary>
		/// Float key. With the != comparison below, NaN never equals itself, so assigning NaN
		/// reports a change every time, even when the field already holds NaN.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public float Discount {
			get {
				return _Discount;
			}
			set {
				if (_Discount != value) {
					this.ReportPropertyChanging("Discount");
					_Discount = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("Discount");
				}
			}
		}
		private float _Discount;
		/// <summary>
		/// Nullable computed-price column and not part of the key. Its allowed range comes from
		/// InvoicesMetadata rather than from anything in this setter.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<decimal> ExtendedPrice {
			get {
				return _ExtendedPrice;
			}
			set {
				this.ReportPropertyChanging("ExtendedPrice");
				_ExtendedPrice = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("ExtendedPrice");
			}
		}
		private System.Nullable<decimal> _ExtendedPrice;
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

		/// <summary>
		/// Buddy class named by the MetadataType attribute on Invoices. Data annotation readers
		/// match its properties to the entity's properties by name, so a renamed entity property
		/// silently loses the attributes placed here.
		/// </summary>
		internal sealed class InvoicesMetadata {
			/// <summary>
			/// Private constructor. The class exists only to be reflected over for its attributes
			/// and is never meant to be instantiated.
			/// </summary>
			private InvoicesMetadata() {
			}

			/// <summary>
			/// Range(0, .2) uses the double overload. A Discount of 0.15 passes validation and 0.25
			/// fails. Display Order 3 places this field before ExtendedPrice, which has Order 4,
			/// wherever display order is honoured.
			/// </summary>
			[Display(Order=3), Range(0, .2)]
			public float Discount { get; set; }
			/// <summary>
			/// A value of 1500 fails Range(0, 1000), while null passes because RangeAttribute
			/// treats a null value as valid. These attributes take effect only when data annotation
			/// validation runs, not inside the entity setter.
			/// </summary>
			[Display(Order = 4), Range(0, 1000)]
			public System.Nullable<decimal> ExtendedPrice { get; set; }

			/// <summary>
			/// The remaining members carry no attributes. They mirror the entity's properties with
			/// matching types, so adding attributes later only needs the attribute on the matching
			/// name.
			/// </summary>
			public string Address { get; set; }
			public string City { get; set; }
			public string Country { get; set; }
			public string CustomerID { get; set; }
			public string CustomerName { get; set; }
			public System.Nullable<System.DateTime> OrderDate { get; set; }
			public int OrderID { get; set; }
			public string PostalCode { get; set; }
			public int ProductID { get; set; }
			public string ProductName { get; set; }
			public short Quantity { get; set; }
			public string Region { get; set; }
			public System.Nullable<System.DateTime> RequiredDate { get; set; }
			public string Salesperson { get; set; }
			public string ShipAddress { get; set; }
			public string ShipCity { get; set; }
			public string ShipCountry { get; set; }
			public string ShipName { get; set; }
			public System.Nullable<System.DateTime> ShippedDate { get; set; }
			public string ShipperName { get; set; }
			public string ShipPostalCode { get; set; }
			public string ShipRegion { get; set; }
			public decimal UnitPrice { get; set; }
			public System.Nullable<decimal> Freight { get; set; }
		}
	}
	/// <summary>
	/// Every one of the five properties is marked as a key, so the entity key is the full tuple of
	/// OrderID, ProductID, UnitPrice, Quantity and Discount. Two rows that differ in any of these
	/// values are treated as distinct entities.
	/// </summary>
	[Serializable(), MetadataType(typeof(Order_Details.Order_DetailsMetadata)), EdmEntityType(NamespaceName="NWindModel", Name="Order_Details"), DataContractAttribute(IsReference=true)]
	public class Order_Details : EntityObject {
		/// <summary>
		/// Takes one argument per key property, so an instance created here has its whole key set.
		/// Arguments equal to the type defaults, such as 0 or 0.0f, trigger no change notification
		/// because the guarded setters see no difference.
		/// </summary>
		public static Order_Details CreateOrder_Details(int orderID, int productID, decimal unitPrice, short quantity, float discount) {
			return new Order_Details() {
				OrderID = orderID,
				ProductID = productID,
				UnitPrice = unitPrice,
				Quantity = quantity,
				Discount = discount,
			};
		}
		/// <summary>
		/// Same guarded setter pattern as the Invoices keys: a notification is raised only when the
		/// int value actually changes.
		/// </summary>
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
		public decimal UnitPrice {
			get {
				return _UnitPrice;
			}
			set {
				if (_UnitPrice != value) {
					this.ReportPropertyChanging("UnitPrice");
					_UnitPrice = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("UnitPrice");
				}
			}
		}
		private decimal _UnitPrice;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public short Quantity {
			get {
				return _Quantity;
			}
			set {
				if (_Quantity != value) {
					this.ReportPropertyChanging("Quantity");
					_Quantity = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("Quantity");
				}
			}
		}
		private short _Quantity;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public float Discount {
			get {
				return _Discount;
			}
			set {
				if (_Discount != value) {
					this.ReportPropertyChanging("Discount");
					_Discount = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("Discount");
				}
			}
		}
		private float _Discount;

		/// <summary>
		/// Companion class with no attributes. It only mirrors the entity property names, so
		/// Order_Details has no Range or Display rules, unlike Invoices.
		/// </summary>
		internal sealed class Order_DetailsMetadata {
			private Order_DetailsMetadata() {
			}

			public float Discount { get; set; }
			public int OrderID { get; set; }
			public int ProductID { get; set; }
			public short Quantity { get; set; }
			public decimal UnitPrice { get; set; }
		}
	}
	/// <summary>
	/// Six properties form the composite key. ExtendedPrice is the only non-key column, so it is
	/// the only one that may be null.
	/// </summary>
	[Serializable(), MetadataType(typeof(Order_Details_Extended.Order_Details_ExtendedMetadata)), EdmEntityType(NamespaceName="NWindModel", Name="Order_Details_Extended"), DataContractAttribute(IsReference=true)]
	public class Order_Details_Extended : EntityObject {
		/// <summary>
		/// Sets all six key members. ExtendedPrice stays null until it is assigned separately.
		/// </summary>
		public static Order_Details_Extended CreateOrder_Details_Extended(int orderID, int productID, string productName, decimal unitPrice, short quantity, float discount) {
			return new Order_Details_Extended() {
				OrderID = orderID,
				ProductID = productID,
				ProductName = productName,
				UnitPrice = unitPrice,
				Quantity = quantity,
				Discount = discount,
			};
		}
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
					// The false flag makes SetValidValue refuse a null product name once the guard
					// lets a differing value through.
					_ProductName = StructuralObject.SetValidValue(value, false);
					this.ReportPropertyChanged("ProductName");
				}
			}
		}
		private string _ProductName;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public decimal UnitPrice {
			get {
				return _UnitPrice;
			}
			set {
				if (_UnitPrice != value) {
					this.ReportPropertyChanging("UnitPrice");
					_UnitPrice = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("UnitPrice");
				}
			}
		}
		private decimal _UnitPrice;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public short Quantity {
			get {
				return _Quantity;
			}
			set {
				if (_Quantity != value) {
					this.ReportPropertyChanging("Quantity");
					_Quantity = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("Quantity");
				}
			}
		}
		private short _Quantity;
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false),DataMemberAttribute()]
		public float Discount {
			get {
				return _Discount;
			}
			set {
				if (_Discount != value) {
					this.ReportPropertyChanging("Discount");
					_Discount = StructuralObject.SetValidValue(value);
					this.ReportPropertyChanged("Discount");
				}
			}
		}
		private float _Discount;
		/// <summary>
		/// Nullable and unguarded: every assignment, including a repeat of the same value or null,
		/// is reported to the change tracker.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true),DataMemberAttribute()]
		public System.Nullable<decimal> ExtendedPrice {
			get {
				return _ExtendedPrice;
			}
			set {
				this.ReportPropertyChanging("ExtendedPrice");
				_ExtendedPrice = StructuralObject.SetValidValue(value);
				this.ReportPropertyChanged("ExtendedPrice");
			}
		}
		private System.Nullable<decimal> _ExtendedPrice;

		/// <summary>
		/// Declares no validation attributes, so the Range(0, 1000) limit on Invoices.ExtendedPrice
		/// does not apply to this entity's ExtendedPrice.
		/// </summary>
		internal sealed class Order_Details_ExtendedMetadata {
			private Order_Details_ExtendedMetadata() {
			}

			public float Discount { get; set; }
			public System.Nullable<decimal> ExtendedPrice { get; set; }
			public int OrderID { get; set; }
			public int ProductID { get; set; }
			public string ProductName { get; set; }
			public short Quantity { get; set; }
			public decimal UnitPrice { get; set; }
		}
	}
	/// <summary>
	/// Two-column entity keyed by OrderID alone, so at most one instance per order ID can exist in
	/// a given object context.
	/// </summary>
	[Serializable(), MetadataType(typeof(Order_Subtotals.Order_SubtotalsMetadata)), EdmEntityType(NamespaceName="NWindModel", Name="Order_Subtotals"), DataContractAttribute(IsReference=true)]
	public class Order_Subtotals : EntityObject {
		/// <summary>
		/// Only OrderID is set. Subtotal starts as null and must be assigned afterwards. Passing 0
		/// produces no change notification because the field already holds 0.
		/// </summary>
		public static Order_Subtotals CreateOrder_Subtotals(int orderID) {
			return new Order_Subtotals() {
				OrderID = orderID,
			};
		}
		/// <summary>
		/// The only key member. Its guard keeps reassigning the same ID from being reported as a
		/// key change.
		/// </summary>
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
		/// <summary>
		/// Nullable decimal. Null and 0 are different states: null means no subtotal has been set,
		/// while 0 is an explicit amount.
		/// </summary>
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

		/// <summary>
		/// Attribute-free companion class mirroring both properties by name. Placing Display or
		/// Range attributes here would attach them to the matching entity properties.
		/// </summary>
		internal sealed class Order_SubtotalsMetadata {
			private Order_SubtotalsMetadata() {
			}

			public int OrderID { get; set; }
			public System.Nullable<decimal> Subtotal { get; set; }
		}
	}
}
