// Stand-in for the data library's list data controller: reads the rows and columns of an IList through property descriptors.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;

namespace DevExpress.Data {
	public class DataColumnInfo {
		readonly PropertyDescriptor descriptor;
		public DataColumnInfo(PropertyDescriptor descriptor) { this.descriptor = descriptor; }
		public string Name { get { return descriptor.Name; } }
		public PropertyDescriptor PropertyDescriptor { get { return descriptor; } }
		public Type GetDataType() {
			Type type = descriptor.PropertyType;
			return Nullable.GetUnderlyingType(type) ?? type;
		}
	}
	public class DataColumnInfoCollection : IEnumerable<DataColumnInfo> {
		readonly List<DataColumnInfo> columns = new List<DataColumnInfo>();
		internal void Add(DataColumnInfo column) { columns.Add(column); }
		internal void Clear() { columns.Clear(); }
		public int Count { get { return columns.Count; } }
		public DataColumnInfo this[int index] { get { return columns[index]; } }
		// A name that is not a column gives null.
		public DataColumnInfo this[string name] {
			get {
				foreach(DataColumnInfo column in columns)
					if(column.Name == name) return column;
				return null;
			}
		}
		public IEnumerator<DataColumnInfo> GetEnumerator() { return columns.GetEnumerator(); }
		IEnumerator IEnumerable.GetEnumerator() { return columns.GetEnumerator(); }
	}
	public class ListSourceDataController : IDisposable {
		IList listSource;
		readonly DataColumnInfoCollection columns = new DataColumnInfoCollection();
		// Takes an IList, an IListSource (such as a DataTable) or any other IEnumerable, whose items are then copied.
		public object ListSource {
			get { return listSource; }
			set {
				IListSource source = value as IListSource;
				listSource = source != null ? source.GetList() : value as IList;
				if(listSource == null && value is IEnumerable) listSource = new ArrayList(((IEnumerable)value).Cast<object>().ToArray());
				columns.Clear();
				if(listSource == null) return;
				foreach(PropertyDescriptor descriptor in GetProperties(listSource))
					columns.Add(new DataColumnInfo(descriptor));
			}
		}
		public DataColumnInfoCollection Columns { get { return columns; } }
		public int ListSourceRowCount { get { return listSource == null ? 0 : listSource.Count; } }
		public object GetRowValue(int rowIndex, string fieldName) {
			return GetRowValue(rowIndex, columns[fieldName]);
		}
		public object GetRowValue(int rowIndex, DataColumnInfo column) {
			if(column == null || listSource == null || rowIndex < 0 || rowIndex >= listSource.Count) return null;
			object value = column.PropertyDescriptor.GetValue(listSource[rowIndex]);
			return value == DBNull.Value ? null : value;
		}
		// The first row whose columns hold all the given values, or -1.
		public int FindRowByValues(Dictionary<string, object> values) {
			for(int row = 0; row < ListSourceRowCount; row++) {
				bool found = true;
				foreach(KeyValuePair<string, object> pair in values)
					if(!ValuesEqual(GetRowValue(row, pair.Key), pair.Value)) { found = false; break; }
				if(found) return row;
			}
			return -1;
		}
		internal static bool ValuesEqual(object a, object b) {
			if(object.Equals(a, b)) return true;
			if(a is IConvertible && b is IConvertible && !(a is string) && !(b is string)) {
				try { return Convert.ToDecimal(a) == Convert.ToDecimal(b); } catch { }
			}
			return false;
		}
		static PropertyDescriptorCollection GetProperties(IList list) {
			ITypedList typed = list as ITypedList;
			if(typed != null) return typed.GetItemProperties(null);
			if(list.Count > 0 && list[0] != null) return TypeDescriptor.GetProperties(list[0]);
			Type itemType = null;
			foreach(Type iface in list.GetType().GetInterfaces())
				if(iface.IsGenericType && iface.GetGenericTypeDefinition() == typeof(IList<>)) itemType = iface.GetGenericArguments()[0];
			return itemType != null ? TypeDescriptor.GetProperties(itemType) : PropertyDescriptorCollection.Empty;
		}
		public void Dispose() { listSource = null; }
	}
}
namespace DevExpress.Data.Summary {
	using System;
	public static class SummaryItemTypeHelper {
		public static bool IsNumericalType(Type type) {
			type = Nullable.GetUnderlyingType(type) ?? type;
			switch(Type.GetTypeCode(type)) {
				case TypeCode.Byte: case TypeCode.SByte: case TypeCode.Int16: case TypeCode.UInt16: case TypeCode.Int32: case TypeCode.UInt32:
				case TypeCode.Int64: case TypeCode.UInt64: case TypeCode.Single: case TypeCode.Double: case TypeCode.Decimal:
					return true;
			}
			return false;
		}
		public static bool IsDateTime(Type type) {
			return (Nullable.GetUnderlyingType(type) ?? type) == typeof(DateTime);
		}
	}
}
