// Missing own logic of the tree list: its data (a bound list or table made into nodes by key and parent fields, or the
// values of unbound nodes), the filter conditions and criteria it filters by, the format conditions and its scroll bars.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using DevExpress.ZenmeRix.Controls.Data.Filtering;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Columns;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes;
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Data {
	/// <summary>
	/// Keeps the cell values of each node. A node attached to a row of the bound list reads and
	/// writes through that row's property descriptors. Any other node keeps its values in its own
	/// dictionary of field name to value.
	/// </summary>
	public class TreeListData : IDisposable {
		readonly TreeList treeList;
		/// <summary>
		/// Maps a node to its bound row. It is filled only through AttachRecord and emptied by
		/// SetDataSource and Dispose.
		/// </summary>
		readonly Dictionary<TreeListNode, object> records = new Dictionary<TreeListNode, object>();
		/// <summary>
		/// Maps a node to its unbound values by field name. The inner dictionary is created on the
		/// first SetValue for that node.
		/// </summary>
		readonly Dictionary<TreeListNode, Dictionary<string, object>> unbound = new Dictionary<TreeListNode, Dictionary<string, object>>();
		/// <summary>
		/// The fields of the bound rows. This is null when nothing is bound, or when the list is
		/// empty and has no typed description.
		/// </summary>
		PropertyDescriptorCollection properties;
		public TreeListData(TreeList treeList) { this.treeList = treeList; }
		public IList List { get; private set; }
		/// <summary>
		/// The tree is unbound whenever the source did not come down to an IList, and that includes
		/// a null source.
		/// </summary>
		public bool IsUnboundMode { get { return List == null; } }
		// The rows of the data source and member, as a list whose items describe themselves.
		public void SetDataSource(object dataSource, string dataMember) {
			// All state is reset first, so nodes attached to a former source lose both their rows
			// and their unbound values.
			records.Clear();
			unbound.Clear();
			List = null;
			properties = null;
			object source = dataSource;
			// For a DataSet, the member picks a table by name. With no member, the DataSet goes on
			// as it is to the IListSource step.
			if(source is DataSet && !string.IsNullOrEmpty(dataMember)) source = ((DataSet)source).Tables[dataMember];
			if(source is IListSource) source = ((IListSource)source).GetList();
			List = source as IList;
			// Field descriptions come from the list itself when it is typed, and otherwise from
			// the first item. An empty untyped list leaves properties null, so no column is made
			// and every value reads null.
			if(List is ITypedList) properties = ((ITypedList)List).GetItemProperties(null);
			else if(List != null && List.Count > 0) properties = TypeDescriptor.GetProperties(List[0]);
		}
		/// <summary>
		/// This is enumerated lazily over List, so it can only be used in bound mode.
		/// </summary>
		public IEnumerable<object> Records { get { foreach(object record in List) yield return record; } }
		public object GetRecordValue(object record, string fieldName) {
			// Field names match ignoring case. A missing field, a null name or no known fields all
			// give null rather than an error.
			PropertyDescriptor property = properties == null || fieldName == null ? null : properties.Find(fieldName, true);
			return property == null ? null : property.GetValue(record);
		}
		public void AttachRecord(TreeListNode node, object record) { records[node] = record; }
		public object GetValue(TreeListNode node, string fieldName) {
			object record;
			// An attached row wins, so a node with a record never reads unbound values, even ones
			// stored before it was attached.
			if(records.TryGetValue(node, out record)) return GetRecordValue(record, fieldName);
			Dictionary<string, object> values;
			object value;
			return fieldName != null && unbound.TryGetValue(node, out values) && values.TryGetValue(fieldName, out value) ? value : null;
		}
		/// <summary>
		/// Writes follow the same path as reads. With a record, the value goes through the row's
		/// descriptor and is dropped when the row has no such field. Otherwise it goes into the
		/// node's unbound values and overwrites any earlier value of that field.
		/// </summary>
		public void SetValue(TreeListNode node, string fieldName, object value) {
			object record;
			if(records.TryGetValue(node, out record)) {
				PropertyDescriptor property = properties.Find(fieldName, true);
				if(property != null) property.SetValue(record, value);
				return;
			}
			Dictionary<string, object> values;
			if(!unbound.TryGetValue(node, out values)) unbound[node] = values = new Dictionary<string, object>();
			values[fieldName] = value;
		}
		public Type GetColumnType(string fieldName) {
			PropertyDescriptor property = properties == null ? null : properties.Find(fieldName, true);
			// The type falls back to string for an unknown field or when nothing is bound, as for
			// every column of an unbound tree.
			return property == null ? typeof(string) : property.PropertyType;
		}
		// One visible column a field, apart from the key and parent fields.
		public void PopulateColumns() {
			// Nothing happens once the tree has any column, so columns that already exist are
			// never doubled or replaced.
			if(properties == null || treeList.Columns.Count > 0) return;
			foreach(PropertyDescriptor property in properties) {
				if(property.Name == treeList.KeyFieldName || property.Name == treeList.ParentFieldName) continue;
				treeList.Columns.AddVisible(property.Name);
			}
		}
		/// <summary>
		/// Only the node maps are emptied; List and the field descriptions stay as they were.
		/// </summary>
		public void Dispose() { records.Clear(); unbound.Clear(); }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.StyleFormatConditions {
	public enum FilterConditionEnum { Equal, NotEqual, Greater, Less, GreaterOrEqual, LessOrEqual, Between, NotBetween, Like }
	/// <summary>
	/// Wraps a list so that each change raises CollectionChanged: Add with the item, Remove only
	/// when the item was found, and Clear as Refresh with no item, even on an empty list.
	/// </summary>
	public abstract class ConditionCollectionBase<T> : IEnumerable {
		readonly List<T> list = new List<T>();
		protected ConditionCollectionBase(TreeList treeList) { TreeList = treeList; }
		public TreeList TreeList { get; private set; }
		public event CollectionChangeEventHandler CollectionChanged;
		public int Count { get { return list.Count; } }
		/// <summary>
		/// Items are read-only by index and change only through Add, Remove and Clear, so every
		/// change is reported.
		/// </summary>
		public T this[int index] { get { return list[index]; } }
		public void Add(T item) { list.Add(item); OnChanged(CollectionChangeAction.Add, item); }
		public void Remove(T item) { if(list.Remove(item)) OnChanged(CollectionChangeAction.Remove, item); }
		public void Clear() { list.Clear(); OnChanged(CollectionChangeAction.Refresh, null); }
		public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
		void OnChanged(CollectionChangeAction action, object item) { if(CollectionChanged != null) CollectionChanged(this, new CollectionChangeEventArgs(action, item)); }
	}
	public class StyleFormatCondition {
		public TreeListColumn Column { get; set; }
		public object Value1 { get; set; }
	}
	public class StyleFormatConditionCollection : ConditionCollectionBase<StyleFormatCondition> {
		public StyleFormatConditionCollection(TreeList treeList) : base(treeList) { }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraTreeList {
	using DevExpress.ZenmeRix.Controls.XtraTreeList.StyleFormatConditions;
	// A node whose value meets the condition is shown or hidden as Visible says.
	public class FilterCondition {
		/// <summary>
		/// Visible is not set here and starts false.
		/// </summary>
		public FilterCondition(FilterConditionEnum condition, TreeListColumn column, object value1, object value2) { Condition = condition; Column = column; Value1 = value1; Value2 = value2; }
		public FilterConditionEnum Condition { get; set; }
		public TreeListColumn Column { get; set; }
		public object Value1 { get; set; }
		public object Value2 { get; set; }
		public bool Visible { get; set; }
		/// <summary>
		/// Value1 is compared for every condition. Value2 counts only for Between and NotBetween,
		/// whose range includes both ends: Between 10 and 20 passes 10, 15 and 20, and NotBetween
		/// passes exactly the rest.
		/// </summary>
		public bool CheckValue(object value) {
			int c1 = Compare(value, Value1);
			switch(Condition) {
				case FilterConditionEnum.Equal: return c1 == 0;
				case FilterConditionEnum.NotEqual: return c1 != 0;
				case FilterConditionEnum.Greater: return c1 > 0;
				case FilterConditionEnum.Less: return c1 < 0;
				case FilterConditionEnum.GreaterOrEqual: return c1 >= 0;
				case FilterConditionEnum.LessOrEqual: return c1 <= 0;
				case FilterConditionEnum.Between: return c1 >= 0 && Compare(value, Value2) <= 0;
				case FilterConditionEnum.NotBetween: return c1 < 0 || Compare(value, Value2) > 0;
				// Like drops every percent sign and tests for a case-insensitive substring, so
				// "%abc%", "abc%" and "abc" all match "xABCy". A null value or pattern becomes an
				// empty string, and an empty pattern matches any value.
				case FilterConditionEnum.Like: return Convert.ToString(value).IndexOf(Convert.ToString(Value1).Replace("%", ""), StringComparison.CurrentCultureIgnoreCase) >= 0;
			}
			// A condition outside the enum passes no value.
			return false;
		}
		/// <summary>
		/// Null sorts before any other value, and two nulls are equal. Otherwise other is converted
		/// to value's type: Compare(5, "7") turns "7" into 7 and gives a negative result, while
		/// Compare(5, "x") cannot convert and compares the texts "5" and "x" by the current
		/// culture.
		/// </summary>
		internal static int Compare(object value, object other) {
			if(value == null || other == null) return value == null ? (other == null ? 0 : -1) : 1;
			if(value is IComparable && other.GetType() != value.GetType()) {
				try { other = Convert.ChangeType(other, value.GetType()); } catch(Exception) { return string.Compare(value.ToString(), other.ToString(), StringComparison.CurrentCulture); }
			}
			return Comparer.Default.Compare(value, other);
		}
	}
	public class FilterConditionCollection : ConditionCollectionBase<FilterCondition> {
		public FilterConditionCollection(TreeList treeList) : base(treeList) { }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Filtering {
	using DevExpress.ZenmeRix.Controls.XtraTreeList.StyleFormatConditions;
	// Fits a node to the active filter criteria: properties are columns' field names, compared with the operators' values.
	public class TreeListFilterHelper {
		readonly TreeList treeList;
		public TreeListFilterHelper(TreeList treeList) { this.treeList = treeList; }
		public CriteriaOperator Criteria { get; set; }
		/// <summary>
		/// The criteria is checked by reference, so no equality operator defined on its type takes
		/// part.
		/// </summary>
		public bool IsReady { get { return !ReferenceEquals(Criteria, null); } }
		/// <summary>
		/// With no criteria, Evaluate falls through to true and every node fits. A result that is
		/// not a boolean, such as a bare property value, is converted to one.
		/// </summary>
		public bool Fit(TreeListNode node) { return Convert.ToBoolean(Evaluate(Criteria, node)); }
		/// <summary>
		/// Walks the criteria tree recursively. Property operands read the node's value by field
		/// name and value operands give their constant. Comparisons use FilterCondition.Compare, so
		/// nulls and mixed types are handled as in the filter conditions.
		/// </summary>
		object Evaluate(CriteriaOperator criteria, TreeListNode node) {
			OperandProperty property = criteria as OperandProperty;
			if(property != null) return node.GetValue(property.PropertyName);
			OperandValue value = criteria as OperandValue;
			if(value != null) return value.Value;
			BinaryOperator binary = criteria as BinaryOperator;
			if(binary != null) {
				int c = FilterCondition.Compare(Evaluate(binary.LeftOperand, node), Evaluate(binary.RightOperand, node));
				switch(binary.OperatorType) {
					case BinaryOperatorType.Equal: return c == 0;
					case BinaryOperatorType.NotEqual: return c != 0;
					case BinaryOperatorType.Greater: return c > 0;
					case BinaryOperatorType.Less: return c < 0;
					case BinaryOperatorType.GreaterOrEqual: return c >= 0;
					case BinaryOperatorType.LessOrEqual: return c <= 0;
				}
				// Any binary operator other than the six comparisons is taken as Like. The right
				// side, with percent signs dropped, must be a case-insensitive substring of the
				// left, and both sides are evaluated again here.
				return Convert.ToString(Evaluate(binary.LeftOperand, node)).IndexOf(Convert.ToString(Evaluate(binary.RightOperand, node)).Replace("%", ""), StringComparison.CurrentCultureIgnoreCase) >= 0;
			}
			BetweenOperator between = criteria as BetweenOperator;
			if(between != null) {
				object test = Evaluate(between.TestExpression, node);
				// The range includes both ends, like FilterCondition's Between.
				return FilterCondition.Compare(test, Evaluate(between.BeginExpression, node)) >= 0 && FilterCondition.Compare(test, Evaluate(between.EndExpression, node)) <= 0;
			}
			InOperator inOperator = criteria as InOperator;
			if(inOperator != null) {
				object left = Evaluate(inOperator.LeftOperand, node);
				// The result is true when the left value equals any listed operand, so an empty
				// list gives false.
				return inOperator.Operands.Exists(o => FilterCondition.Compare(left, Evaluate(o, node)) == 0);
			}
			GroupOperator group = criteria as GroupOperator;
			if(group != null) {
				// And stops at the first false operand and returns false. Any other group type
				// acts as Or, stopping at the first true operand and returning true. With no
				// operands, And gives true and Or gives false.
				bool and = group.OperatorType == GroupOperatorType.And;
				foreach(CriteriaOperator operand in group.Operands)
					if(Convert.ToBoolean(Evaluate(operand, node)) != and) return !and;
				return and;
			}
			UnaryOperator unary = criteria as UnaryOperator;
			if(unary != null) {
				object operand = Evaluate(unary.Operand, node);
				// IsNull tests for null. Every other unary type is taken as a logical not of the
				// operand converted to a boolean.
				return unary.OperatorType == UnaryOperatorType.IsNull ? operand == null : !Convert.ToBoolean(operand);
			}
			// Any other kind of criteria, and null criteria, count as met.
			return true;
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Scrolling {
	public class ScrollInfo {
		public ScrollInfo(TreeList treeList) {
			TreeList = treeList;
			// Both bars start hidden, and the positions below read their current Value.
			VScroll = new VScrollBar { Visible = false };
			HScroll = new HScrollBar { Visible = false };
		}
		public TreeList TreeList { get; private set; }
		public VScrollBar VScroll { get; private set; }
		public HScrollBar HScroll { get; private set; }
		public int VScrollPos { get { return VScroll.Value; } }
		public int HScrollPos { get { return HScroll.Value; } }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Accessibility { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Blending { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Dragging { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Frames { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Implementation { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Internal { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Layout { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Localization { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Menu { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Printing { class NamespacePlaceholder { } }
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Registrator { class NamespacePlaceholder { } }
