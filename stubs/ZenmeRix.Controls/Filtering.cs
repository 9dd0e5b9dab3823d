// Stand-in of the framework's filter criteria (DevExpress.ZenmeRix.Controls.Data.Filtering): the criteria tree, the visitor that
// writes it as readable text with localized operator names, and the editors' localizer.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text;
using DevExpress.ZenmeRix.Controls.Data.Filtering.Helpers;
using DevExpress.ZenmeRix.Controls.Utils.Localization;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
namespace DevExpress.ZenmeRix.Controls.Data.Filtering {
	public enum BinaryOperatorType { Equal, NotEqual, Greater, Less, LessOrEqual, GreaterOrEqual, Like }
	public enum GroupOperatorType { And, Or }
	public enum UnaryOperatorType { Not, IsNull }
	public interface ICriteriaVisitor {
		object Visit(BinaryOperator operand);
		object Visit(BetweenOperator operand);
		object Visit(InOperator operand);
		object Visit(GroupOperator operand);
		object Visit(UnaryOperator operand);
		object Visit(OperandValue operand);
		object Visit(OperandProperty operand);
	}
	public abstract class CriteriaOperator {
		public abstract object Accept(ICriteriaVisitor visitor);
	}
	public class OperandProperty : CriteriaOperator {
		public OperandProperty(string propertyName) { PropertyName = propertyName; }
		public string PropertyName { get; private set; }
		public override object Accept(ICriteriaVisitor visitor) { return visitor.Visit(this); }
	}
	public class OperandValue : CriteriaOperator {
		public OperandValue(object value) { Value = value; }
		public object Value { get; private set; }
		public override object Accept(ICriteriaVisitor visitor) { return visitor.Visit(this); }
	}
	public class BinaryOperator : CriteriaOperator {
		public BinaryOperator(CriteriaOperator left, CriteriaOperator right, BinaryOperatorType type) { LeftOperand = left; RightOperand = right; OperatorType = type; }
		public BinaryOperator(string propertyName, object value, BinaryOperatorType type) : this(new OperandProperty(propertyName), new OperandValue(value), type) { }
		public CriteriaOperator LeftOperand { get; private set; }
		public CriteriaOperator RightOperand { get; private set; }
		public BinaryOperatorType OperatorType { get; private set; }
		public override object Accept(ICriteriaVisitor visitor) { return visitor.Visit(this); }
	}
	public class BetweenOperator : CriteriaOperator {
		public BetweenOperator(CriteriaOperator test, CriteriaOperator begin, CriteriaOperator end) { TestExpression = test; BeginExpression = begin; EndExpression = end; }
		public BetweenOperator(string propertyName, object begin, object end) : this(new OperandProperty(propertyName), new OperandValue(begin), new OperandValue(end)) { }
		public CriteriaOperator TestExpression { get; private set; }
		public CriteriaOperator BeginExpression { get; private set; }
		public CriteriaOperator EndExpression { get; private set; }
		public override object Accept(ICriteriaVisitor visitor) { return visitor.Visit(this); }
	}
	public class InOperator : CriteriaOperator {
		public InOperator(CriteriaOperator left, params CriteriaOperator[] operands) { LeftOperand = left; Operands = new List<CriteriaOperator>(operands); }
		public InOperator(string propertyName, params object[] values) : this(new OperandProperty(propertyName), Array.ConvertAll(values, v => (CriteriaOperator)new OperandValue(v))) { }
		public CriteriaOperator LeftOperand { get; private set; }
		public List<CriteriaOperator> Operands { get; private set; }
		public override object Accept(ICriteriaVisitor visitor) { return visitor.Visit(this); }
	}
	public class GroupOperator : CriteriaOperator {
		public GroupOperator(GroupOperatorType type, params CriteriaOperator[] operands) { OperatorType = type; Operands = new List<CriteriaOperator>(operands); }
		public GroupOperatorType OperatorType { get; private set; }
		public List<CriteriaOperator> Operands { get; private set; }
		public override object Accept(ICriteriaVisitor visitor) { return visitor.Visit(this); }
	}
	public class UnaryOperator : CriteriaOperator {
		public UnaryOperator(UnaryOperatorType type, CriteriaOperator operand) { OperatorType = type; Operand = operand; }
		public UnaryOperatorType OperatorType { get; private set; }
		public CriteriaOperator Operand { get; private set; }
		public override object Accept(ICriteriaVisitor visitor) { return visitor.Visit(this); }
	}
}
namespace DevExpress.ZenmeRix.Controls.Data.Filtering.Helpers {
	using DevExpress.ZenmeRix.Controls.Data.Filtering;
	public class CriteriaToStringVisitResult {
		public CriteriaToStringVisitResult(string result) { Result = result; }
		public string Result { get; private set; }
	}
	public static class CriteriaToStringParameterlessProcessor {
		public static string ValueToString(object value) {
			if(value == null) return "?";
			if(value is string) return "'" + ((string)value).Replace("'", "''") + "'";
			if(value is DateTime) return "#" + ((DateTime)value).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) + "#";
			if(value is bool) return (bool)value ? "True" : "False";
			return Convert.ToString(value, CultureInfo.InvariantCulture);
		}
	}
	public interface ICriteriaToStringOpNamesSource {
		string GetName(BinaryOperatorType type);
		string GetName(GroupOperatorType type);
		string GetName(UnaryOperatorType type);
		string GetBetweenString();
		string GetInString();
	}
	// Writes a criteria tree as text: properties in brackets, values as literals, operator names from the names source.
	public class LocalaizableCriteriaToStringProcessorCore : ICriteriaVisitor {
		readonly ICriteriaToStringOpNamesSource opNamesSource;
		public LocalaizableCriteriaToStringProcessorCore(ICriteriaToStringOpNamesSource opNamesSource) { this.opNamesSource = opNamesSource; }
		protected ICriteriaToStringOpNamesSource OpNamesSource { get { return opNamesSource; } }
		public CriteriaToStringVisitResult Process(CriteriaOperator operand) {
			if(ReferenceEquals(operand, null)) return new CriteriaToStringVisitResult(string.Empty);
			return (CriteriaToStringVisitResult)operand.Accept(this);
		}
		string Text(CriteriaOperator operand) { return Process(operand).Result; }
		public virtual object Visit(BinaryOperator operand) {
			return new CriteriaToStringVisitResult(Text(operand.LeftOperand) + " " + opNamesSource.GetName(operand.OperatorType) + " " + Text(operand.RightOperand));
		}
		public virtual object Visit(BetweenOperator operand) {
			return new CriteriaToStringVisitResult(Text(operand.TestExpression) + " " + opNamesSource.GetBetweenString() + "(" + Text(operand.BeginExpression) + ", " + Text(operand.EndExpression) + ")");
		}
		public virtual object Visit(InOperator operand) {
			List<string> values = operand.Operands.ConvertAll(Text);
			return new CriteriaToStringVisitResult(Text(operand.LeftOperand) + " " + opNamesSource.GetInString() + " (" + string.Join(", ", values.ToArray()) + ")");
		}
		public virtual object Visit(GroupOperator operand) {
			List<string> parts = operand.Operands.ConvertAll(o => o is GroupOperator ? "(" + Text(o) + ")" : Text(o));
			return new CriteriaToStringVisitResult(string.Join(" " + opNamesSource.GetName(operand.OperatorType) + " ", parts.ToArray()));
		}
		public virtual object Visit(UnaryOperator operand) {
			if(operand.OperatorType == UnaryOperatorType.IsNull) return new CriteriaToStringVisitResult(Text(operand.Operand) + " " + opNamesSource.GetName(operand.OperatorType));
			return new CriteriaToStringVisitResult(opNamesSource.GetName(operand.OperatorType) + " " + Text(operand.Operand));
		}
		public virtual object Visit(OperandValue operand) { return new CriteriaToStringVisitResult(CriteriaToStringParameterlessProcessor.ValueToString(operand.Value)); }
		public virtual object Visit(OperandProperty operand) { return new CriteriaToStringVisitResult("[" + operand.PropertyName + "]"); }
	}
}
namespace DevExpress.ZenmeRix.Controls.Utils.Localization {
	public class XtraLocalizer<T> where T : struct {
		readonly Dictionary<T, string> strings = new Dictionary<T, string>();
		public XtraLocalizer(IDictionary<T, string> strings) { foreach(KeyValuePair<T, string> pair in strings) this.strings[pair.Key] = pair.Value; }
		public virtual string GetLocalizedString(T id) {
			string text;
			return strings.TryGetValue(id, out text) ? text : id.ToString();
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Controls {
	public enum StringId { FilterCriteriaToStringBinaryOperatorEqual, FilterCriteriaToStringBinaryOperatorNotEqual, FilterCriteriaToStringBinaryOperatorGreater,
		FilterCriteriaToStringBinaryOperatorLess, FilterCriteriaToStringBinaryOperatorLessOrEqual, FilterCriteriaToStringBinaryOperatorGreaterOrEqual,
		FilterCriteriaToStringBinaryOperatorLike, FilterCriteriaToStringGroupOperatorAnd, FilterCriteriaToStringGroupOperatorOr,
		FilterCriteriaToStringUnaryOperatorNot, FilterCriteriaToStringUnaryOperatorIsNull, FilterCriteriaToStringBetween, FilterCriteriaToStringIn }
	// The editors' active localizer: the English names of the filter operators.
	public static class Localizer {
		static XtraLocalizer<StringId> active = new XtraLocalizer<StringId>(new Dictionary<StringId, string> {
			{ StringId.FilterCriteriaToStringBinaryOperatorEqual, "=" }, { StringId.FilterCriteriaToStringBinaryOperatorNotEqual, "<>" },
			{ StringId.FilterCriteriaToStringBinaryOperatorGreater, ">" }, { StringId.FilterCriteriaToStringBinaryOperatorLess, "<" },
			{ StringId.FilterCriteriaToStringBinaryOperatorLessOrEqual, "<=" }, { StringId.FilterCriteriaToStringBinaryOperatorGreaterOrEqual, ">=" },
			{ StringId.FilterCriteriaToStringBinaryOperatorLike, "Like" }, { StringId.FilterCriteriaToStringGroupOperatorAnd, "And" },
			{ StringId.FilterCriteriaToStringGroupOperatorOr, "Or" }, { StringId.FilterCriteriaToStringUnaryOperatorNot, "Not" },
			{ StringId.FilterCriteriaToStringUnaryOperatorIsNull, "Is null" }, { StringId.FilterCriteriaToStringBetween, "Between" },
			{ StringId.FilterCriteriaToStringIn, "In" } });
		public static XtraLocalizer<StringId> Active { get { return active; } set { active = value; } }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraEditors.Filtering {
	using DevExpress.ZenmeRix.Controls.Data.Filtering;
	public interface IFilteredComponent {
	}
	public class LocalaizableCriteriaToStringProcessor {
		public class LocalaizableCriteriaToStringProcessorLocalizerWrapper : ICriteriaToStringOpNamesSource {
			public LocalaizableCriteriaToStringProcessorLocalizerWrapper(XtraLocalizer<StringId> localizer) { Localizer = localizer; }
			public XtraLocalizer<StringId> Localizer { get; private set; }
			public string GetName(BinaryOperatorType type) { return Localizer.GetLocalizedString((StringId)Enum.Parse(typeof(StringId), "FilterCriteriaToStringBinaryOperator" + type)); }
			public string GetName(GroupOperatorType type) { return Localizer.GetLocalizedString((StringId)Enum.Parse(typeof(StringId), "FilterCriteriaToStringGroupOperator" + type)); }
			public string GetName(UnaryOperatorType type) { return Localizer.GetLocalizedString((StringId)Enum.Parse(typeof(StringId), "FilterCriteriaToStringUnaryOperator" + type)); }
			public string GetBetweenString() { return Localizer.GetLocalizedString(StringId.FilterCriteriaToStringBetween); }
			public string GetInString() { return Localizer.GetLocalizedString(StringId.FilterCriteriaToStringIn); }
		}
	}
}
