// Stand-in for the engine's data layer: data contexts and property providers for field lists, data providers and their repository, wizard and label models.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using System.Runtime.Serialization;
using DevExpress.Data.Browsing;
using DevExpress.Data.Browsing.Design;
using DevExpress.Data.XtraReports.DataProviders;
using DevExpress.XtraReports.Native.Parameters;
using DevExpress.XtraReports.Parameters;
using DevExpress.XtraReports.UI;

namespace DevExpress.Data.Browsing {
	public class DataContextOptions {
		public DataContextOptions(bool useCalculatedFields, bool useParameters) {
			UseCalculatedFields = useCalculatedFields;
			UseParameters = useParameters;
		}
		public bool UseCalculatedFields { get; private set; }
		public bool UseParameters { get; private set; }
	}
	/// <summary>Navigates a data source by a dotted data member and lists the properties found there.</summary>
	public class DataContext : IDisposable {
		/// <summary>
		/// The calculatedFields argument is ignored here, so calculated fields never appear among
		/// the properties this stub returns, unlike the DevExpress DataContext, which lists a
		/// report's calculated fields beside its data properties.
		/// </summary>
		public DataContext(IEnumerable<object> calculatedFields, bool suppressListFilling) {
			SuppressListFilling = suppressListFilling;
		}
		public bool SuppressListFilling { get; private set; }
		public PropertyDescriptorCollection GetItemProperties(object dataSource, string dataMember) {
			var parameters = dataSource as ParametersDataSource;
			if(parameters != null)
				return new PropertyDescriptorCollection(parameters.Parameters.Select(p => (PropertyDescriptor)new ParameterPropertyDescriptor(p)).ToArray());
			var dataSet = dataSource as DataSet;
			if(dataSet != null && string.IsNullOrEmpty(dataMember))
				return new PropertyDescriptorCollection(dataSet.Tables.Cast<DataTable>().Select(t => (PropertyDescriptor)new TablePropertyDescriptor(t)).ToArray());
			object list = dataSource;
			if(dataSet != null) {
				string[] path = dataMember.Split('.');
				// Only the first dotted segment is used, to pick a table, and any further segments
				// are ignored; the DevExpress DataContext follows such segments through the data
				// set's relations.
				list = dataSet.Tables[path[0]];
			} else if(!string.IsNullOrEmpty(dataMember)) {
				foreach(string name in dataMember.Split('.')) {
					PropertyDescriptor member = GetItemProperties(list, null).Find(name, false);
					if(member == null)
						return new PropertyDescriptorCollection(null);
					list = member.PropertyType;
				}
			}
			var table = list as DataTable;
			if(table != null)
				return ((ITypedList)table.DefaultView).GetItemProperties(null);
			var typedList = list as ITypedList;
			if(typedList != null)
				return typedList.GetItemProperties(null);
			Type itemType = list as Type ?? GetItemType(list);
			if(itemType != null && itemType != typeof(string) && typeof(IEnumerable).IsAssignableFrom(itemType))
				itemType = GetElementType(itemType) ?? itemType;
			return itemType == null ? new PropertyDescriptorCollection(null) : TypeDescriptor.GetProperties(itemType);
		}
		static Type GetItemType(object list) {
			var listSource = list as IListSource;
			if(listSource != null) {
				IList items = listSource.GetList();
				return items.Count > 0 ? items[0].GetType() : null;
			}
			if(list is IEnumerable && !(list is string))
				return GetElementType(list.GetType()) ?? ((IEnumerable)list).Cast<object>().Select(o => o.GetType()).FirstOrDefault();
			return list == null ? null : list.GetType();
		}
		static Type GetElementType(Type listType) {
			if(listType.IsArray)
				return listType.GetElementType();
			Type enumerable = listType.GetInterfaces().Concat(new[] { listType }).FirstOrDefault(i => i.IsGenericType && i.GetGenericTypeDefinition() == typeof(IEnumerable<>));
			return enumerable == null ? null : enumerable.GetGenericArguments()[0];
		}
		public string GetDataSourceDisplayName(object dataSource, string dataMember) {
			if(!string.IsNullOrEmpty(dataMember))
				return dataMember.Substring(dataMember.LastIndexOf('.') + 1);
			var dataSet = dataSource as DataSet;
			if(dataSet != null)
				return dataSet.DataSetName;
			var table = dataSource as DataTable;
			if(table != null)
				return table.TableName;
			var providerSource = dataSource as DataProviderListSource;
			if(providerSource != null)
				return providerSource.DataSourceName;
			return dataSource is ParametersDataSource ? "Parameters" : dataSource.GetType().Name;
		}
		public void Dispose() { }
		class ParameterPropertyDescriptor : PropertyDescriptor {
			readonly Parameter parameter;
			public ParameterPropertyDescriptor(Parameter parameter) : base(parameter.Name, null) { this.parameter = parameter; }
			public override Type ComponentType { get { return typeof(ParametersDataSource); } }
			public override bool IsReadOnly { get { return false; } }
			public override Type PropertyType { get { return parameter.Type; } }
			public override bool CanResetValue(object component) { return false; }
			public override object GetValue(object component) { return parameter.Value; }
			public override void ResetValue(object component) { }
			public override void SetValue(object component, object value) { parameter.Value = value; }
			public override bool ShouldSerializeValue(object component) { return false; }
		}
		class TablePropertyDescriptor : PropertyDescriptor {
			readonly DataTable table;
			public TablePropertyDescriptor(DataTable table) : base(table.TableName, null) { this.table = table; }
			public override Type ComponentType { get { return typeof(DataSet); } }
			public override bool IsReadOnly { get { return true; } }
			public override Type PropertyType { get { return typeof(IList); } }
			public override bool CanResetValue(object component) { return false; }
			public override object GetValue(object component) { return table.DefaultView; }
			public override void ResetValue(object component) { }
			public override void SetValue(object component, object value) { }
			public override bool ShouldSerializeValue(object component) { return false; }
		}
	}
	/// <summary>Turns any enumerable into a list the report engine can read.</summary>
	public static class FakedListCreator {
		public static IList CreateFakedList(object dataSource) {
			var list = dataSource as IList;
			if(list != null)
				return list;
			var enumerable = dataSource as IEnumerable;
			return enumerable != null ? enumerable.Cast<object>().ToList() : new List<object> { dataSource };
		}
	}
}

namespace DevExpress.Data.Browsing.Design {
	public enum TypeSpecifics { None, List, ListSource, ListOfParameters, Array, Collection, Object, Unknown, String, Char, Numeric, DateTime, Guid, Bool, NullableBool, Picture, Image }
	public interface IDataContextService : IDisposable {
		DataContext CreateDataContext(DataContextOptions options);
	}
	public class GetPropertiesEventArgs : EventArgs {
		public GetPropertiesEventArgs(PropertyDescriptor[] properties) { Properties = properties; }
		public PropertyDescriptor[] Properties { get; private set; }
	}
	public class GetDataSourceDisplayNameEventArgs : EventArgs {
		public GetDataSourceDisplayNameEventArgs(string name) { DataSourceDisplayName = name; }
		public string DataSourceDisplayName { get; private set; }
	}
	public interface IPropertiesProvider {
		void GetItemProperties(object dataSource, string dataMember, EventHandler<GetPropertiesEventArgs> callback);
		void GetListItemProperties(object dataSource, string dataMember, EventHandler<GetPropertiesEventArgs> callback);
		void GetDataSourceDisplayName(object dataSource, string dataMember, EventHandler<GetDataSourceDisplayNameEventArgs> callback);
	}
	/// <summary>Gives the properties of a data member sorted by name.</summary>
	public class DataSortedPropertiesProvider : IPropertiesProvider, IDisposable {
		readonly DataContext dataContext;
		public DataSortedPropertiesProvider(DataContext dataContext, IDataContextService dataContextService) { this.dataContext = dataContext; }
		public void GetItemProperties(object dataSource, string dataMember, EventHandler<GetPropertiesEventArgs> callback) {
			PropertyDescriptor[] properties = dataContext.GetItemProperties(dataSource, dataMember).Cast<PropertyDescriptor>().OrderBy(p => p.Name).ToArray();
			callback(this, new GetPropertiesEventArgs(properties));
		}
		public void GetListItemProperties(object dataSource, string dataMember, EventHandler<GetPropertiesEventArgs> callback) {
			PropertyDescriptor[] properties = dataContext.GetItemProperties(dataSource, dataMember).Cast<PropertyDescriptor>()
				.Where(p => p.PropertyType != typeof(string) && (typeof(IEnumerable).IsAssignableFrom(p.PropertyType) || typeof(IListSource).IsAssignableFrom(p.PropertyType)))
				.OrderBy(p => p.Name).ToArray();
			callback(this, new GetPropertiesEventArgs(properties));
		}
		public void GetDataSourceDisplayName(object dataSource, string dataMember, EventHandler<GetDataSourceDisplayNameEventArgs> callback) {
			callback(this, new GetDataSourceDisplayNameEventArgs(dataContext.GetDataSourceDisplayName(dataSource, dataMember)));
		}
		public void Dispose() { }
	}
}

namespace DevExpress.XtraReports.Native.Data {
	using DevExpress.Data.Browsing;
	using DevExpress.Data.Browsing.Design;
	public abstract class XRDataContextServiceBase : IDataContextService {
		readonly XtraReport report;
		protected XRDataContextServiceBase(XtraReport report) { this.report = report; }
		protected XtraReport Report { get { return report; } }
		protected virtual bool SuppressListFilling { get { return false; } }
		protected IEnumerable<object> CalculatedFields { get { return Enumerable.Empty<object>(); } }
		public DataContext CreateDataContext(DataContextOptions options) { return CreateDataContextInternal(options); }
		protected abstract DataContext CreateDataContextInternal(DataContextOptions options);
		public virtual void Dispose() { }
	}
	public class XRDataContextBase : DataContext {
		public XRDataContextBase(IEnumerable<object> calculatedFields, bool suppressListFilling) : base(calculatedFields, suppressListFilling) { }
	}
	public class XRTypeSpecificService {
		public TypeSpecifics GetTypeSpecifics(Type type) {
			if(type == typeof(ParametersDataSource))
				return TypeSpecifics.ListOfParameters;
			if(type.IsArray)
				return TypeSpecifics.Array;
			if(typeof(IListSource).IsAssignableFrom(type))
				return TypeSpecifics.ListSource;
			if(typeof(IList).IsAssignableFrom(type) || typeof(ITypedList).IsAssignableFrom(type))
				return TypeSpecifics.List;
			if(type == typeof(string))
				return TypeSpecifics.String;
			if(type == typeof(char))
				return TypeSpecifics.Char;
			if(type == typeof(bool))
				return TypeSpecifics.Bool;
			if(type == typeof(bool?))
				return TypeSpecifics.NullableBool;
			if(type == typeof(DateTime))
				return TypeSpecifics.DateTime;
			if(type == typeof(Guid))
				return TypeSpecifics.Guid;
			if(type == typeof(byte[]))
				return TypeSpecifics.Picture;
			if(typeof(System.Drawing.Image).IsAssignableFrom(type))
				return TypeSpecifics.Image;
			if(type.IsPrimitive || type == typeof(decimal))
				return TypeSpecifics.Numeric;
			if(typeof(IEnumerable).IsAssignableFrom(type))
				return TypeSpecifics.Collection;
			return TypeSpecifics.Object;
		}
	}
}

namespace DevExpress.Data.XtraReports.DataProviders {
	[DataContract]
	public class DataSourceInfo {
		[DataMember] public string Name { get; set; }
		[DataMember] public string DisplayName { get; set; }
	}
	[DataContract]
	public class TableInfo {
		[DataMember] public string Name { get; set; }
		[DataMember] public string DisplayName { get; set; }
	}
	[DataContract]
	public class ColumnInfo {
		[DataMember] public string Name { get; set; }
		[DataMember] public string DisplayName { get; set; }
		[DataMember] public string TypeName { get; set; }
	}
	public interface IDataProvider {
		IEnumerable<TableInfo> GetTables();
		IEnumerable<TableInfo> GetViews();
		IEnumerable<ColumnInfo> GetColumns(string tableName);
		object GetData(string dataMember);
	}
	/// <summary>Schema and rows of a database reached through a SQL Server connection string.</summary>
	public class DbConnectionDataProvider : IDataProvider {
		readonly string connectionString;
		public DbConnectionDataProvider(string connectionString) { this.connectionString = connectionString; }
		IEnumerable<TableInfo> GetTableInfos(string tableType) {
			using(var connection = new SqlConnection(connectionString)) {
				connection.Open();
				DataTable schema = connection.GetSchema("Tables");
				return schema.Rows.Cast<DataRow>().Where(r => (string)r["TABLE_TYPE"] == tableType)
					.Select(r => new TableInfo { Name = (string)r["TABLE_NAME"], DisplayName = (string)r["TABLE_NAME"] }).ToList();
			}
		}
		public IEnumerable<TableInfo> GetTables() { return GetTableInfos("BASE TABLE"); }
		public IEnumerable<TableInfo> GetViews() { return GetTableInfos("VIEW"); }
		public IEnumerable<ColumnInfo> GetColumns(string tableName) {
			using(var connection = new SqlConnection(connectionString)) {
				connection.Open();
				DataTable schema = connection.GetSchema("Columns", new[] { null, null, tableName, null });
				return schema.Rows.Cast<DataRow>().OrderBy(r => Convert.ToInt32(r["ORDINAL_POSITION"]))
					.Select(r => new ColumnInfo { Name = (string)r["COLUMN_NAME"], DisplayName = (string)r["COLUMN_NAME"], TypeName = (string)r["DATA_TYPE"] }).ToList();
			}
		}
		public object GetData(string dataMember) {
			var dataSet = new DataSet();
			// no member: the database's tables with their columns, schema only
			if(string.IsNullOrEmpty(dataMember)) {
				foreach(TableInfo info in GetTables())
					using(SqlDataAdapter adapter = TableAdapter(info.Name))
						adapter.FillSchema(dataSet, SchemaType.Source, info.Name);
				return dataSet;
			}
			string table = dataMember.Split('.')[0];
			using(SqlDataAdapter adapter = TableAdapter(table))
				adapter.Fill(dataSet, table);
			return dataSet;
		}
		SqlDataAdapter TableAdapter(string table) {
			return new SqlDataAdapter("SELECT * FROM [" + table.Replace("]", "]]") + "]", connectionString);
		}
	}
}

namespace DevExpress.XtraReports.Data {
	public interface IDataProviderRepository {
		void Register(string name, string displayName, IDataProvider provider);
		IDataProvider Get(string name);
		IEnumerable<DataSourceInfo> EnumerateDataSourceInfo();
	}
	public class DataProviderRepository : IDataProviderRepository {
		static readonly DataProviderRepository current = new DataProviderRepository();
		readonly Dictionary<string, Tuple<string, IDataProvider>> providers = new Dictionary<string, Tuple<string, IDataProvider>>();
		public static IDataProviderRepository Current { get { return current; } }
		public void Register(string name, string displayName, IDataProvider provider) { lock(providers) providers[name] = Tuple.Create(displayName, provider); }
		public IDataProvider Get(string name) {
			lock(providers) {
				Tuple<string, IDataProvider> entry;
				if(!providers.TryGetValue(name, out entry))
					throw new ArgumentException("No data provider is registered under the name " + name);
				return entry.Item2;
			}
		}
		public IEnumerable<DataSourceInfo> EnumerateDataSourceInfo() {
			lock(providers)
				return providers.Select(p => new DataSourceInfo { Name = p.Key, DisplayName = p.Value.Item1 }).ToList();
		}
	}
	public static class DataProviderHelper {
		public static IDataProvider CreateDbConnectionDataProvider(string connectionString) { return new DbConnectionDataProvider(connectionString); }
	}
}

namespace DevExpress.Data.XtraReports.Wizard {
	public enum ReportType { Standard, Label }
	[DataContract]
	public class CustomLabelInformation {
		[DataMember] public float Width { get; set; }
		[DataMember] public float Height { get; set; }
		[DataMember] public float VerticalPitch { get; set; }
		[DataMember] public float HorizontalPitch { get; set; }
		[DataMember] public float TopMargin { get; set; }
		[DataMember] public float SideMargin { get; set; }
		[DataMember] public int PaperKindDataId { get; set; }
	}
	[DataContract]
	public class ReportModel {
		[DataMember] public ReportType ReportType { get; set; }
		[DataMember] public string ReportTitle { get; set; }
		[DataMember] public string DataSourceName { get; set; }
		[DataMember] public TableInfo DataMemberName { get; set; }
		[DataMember] public ColumnInfo[] Columns { get; set; }
		[DataMember] public CustomLabelInformation CustomLabelInformation { get; set; }
	}
}

namespace DevExpress.Data.XtraReports.Labels {
	using System.Drawing.Printing;
	using DevExpress.XtraPrinting.Native;
	public class PaperKindData {
		public int Id { get; set; }
		public string Name { get; set; }
		public int EnumId { get; set; }
		public int Width { get; set; }
		public int Height { get; set; }
	}
	public interface ILabelProductRepository {
		IEnumerable<PaperKindData> GetSortedPaperKinds();
	}
	/// <summary>The paper kinds labels are printed on, sizes in hundredths of an inch.</summary>
	public class LabelProductRepository : ILabelProductRepository {
		/// <summary>
		/// This stub offers only these five paper kinds, with each Id taken from the kind's
		/// position before the list is sorted by name; the DevExpress repository loads a much
		/// longer list of paper kinds from its label product data.
		/// </summary>
		static readonly PaperKind[] Kinds = { PaperKind.Letter, PaperKind.Legal, PaperKind.A4, PaperKind.A5, PaperKind.Executive };
		public IEnumerable<PaperKindData> GetSortedPaperKinds() {
			return Kinds.Select((k, i) => new PaperKindData { Id = i + 1, Name = k.ToString(), EnumId = (int)k, Width = PageSizeInfo.GetPageSize(k).Width, Height = PageSizeInfo.GetPageSize(k).Height })
				.OrderBy(p => p.Name).ToList();
		}
	}
}

namespace DevExpress.XtraReports.Wizards {
	public class LabelInfo {
		public float LabelWidth { get; set; }
		public float LabelHeight { get; set; }
		public float VPitch { get; set; }
		public float HPitch { get; set; }
		public float TopMargin { get; set; }
		public float SideMargin { get; set; }
	}
}

namespace DevExpress.Data.Browsing {
	using DevExpress.XtraReports.Parameters;
	using System.Collections.ObjectModel;
	public class FillDataSourceEventArgs : EventArgs {
		public string DataSourceName { get; set; }
		public string CollectionName { get; set; }
		public bool IsQuery { get; set; }
		public ReadOnlyCollection<Parameter> Parameters { get; set; }
		public IList List { get; set; }
	}
	/// <summary>A report data source whose rows come from a handler of FillDataSource when the report reads it.</summary>
	public class LightSwitchDataSource : IListSource {
		readonly List<Parameter> parameters = new List<Parameter>();
		public string DataSourceName { get; set; }
		public string CollectionName { get; set; }
		public bool IsQuery { get; set; }
		public List<Parameter> Parameters { get { return parameters; } }
		public event EventHandler<FillDataSourceEventArgs> FillDataSource;
		public bool ContainsListCollection { get { return false; } }
		public IList GetList() {
			var e = new FillDataSourceEventArgs { DataSourceName = DataSourceName, CollectionName = CollectionName, IsQuery = IsQuery, Parameters = parameters.AsReadOnly() };
			var handler = FillDataSource;
			if(handler != null)
				handler(this, e);
			return e.List ?? new List<object>();
		}
	}
}
