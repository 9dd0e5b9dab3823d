/*
 * Converts a filter criteria operator into localized display text in which pivot fields and values
 * appear as users see them. ToString resets state on a shared instance and runs the visitor.
 * Operators with a field on one side record that field, so value operands inside them are rendered
 * through that field's display text, and property operands render as the bracketed field name. The
 * current field is saved and restored around each operator, so nested operators keep the right
 * context.
 */
using System;
using DevExpress.ZenmeRix.Controls.Data.Filtering;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data;
using DevExpress.ZenmeRix.Controls.Data.Filtering.Helpers;
using DevExpress.ZenmeRix.Controls.Utils.Localization;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;

namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo {
	internal class PivotCriteriaProcessor : LocalaizableCriteriaToStringProcessorCore {
		public readonly XtraLocalizer<StringId> Localizer;
		static PivotCriteriaProcessor instance;
		protected static PivotCriteriaProcessor Instance {
			get {
				// The cached instance is rebuilt when none exists or when the active localizer
				// differs from the one it was built with, so output always follows the current
				// localizer.
				if(instance == null || instance.Localizer != XtraEditors.Controls.Localizer.Active) {
					instance = new PivotCriteriaProcessor();
				}
				return instance;
			}
		}
		PivotGridField field;
		protected PivotGridField Field {
			get { return field; }
			set { field = value; }
		}
		PivotGridData data;
		protected PivotGridData Data {
			get { return data; }
			set { data = value; }
		}
		public PivotCriteriaProcessor()
			: base(new XtraEditors.Filtering.LocalaizableCriteriaToStringProcessor.LocalaizableCriteriaToStringProcessorLocalizerWrapper(XtraEditors.Controls.Localizer.Active)) {
			Localizer = ((XtraEditors.Filtering.LocalaizableCriteriaToStringProcessor.LocalaizableCriteriaToStringProcessorLocalizerWrapper)OpNamesSource).Localizer;
		}
		/// <summary>
		/// The field is taken from the left operand only when it is a property; otherwise it
		/// becomes null and values inside are rendered by the base visitor. The previous field is
		/// restored afterwards, so an enclosing operator's context is not lost.
		/// </summary>
		public override object Visit(BinaryOperator operand) {
			PivotGridField prev = Field;
			Field = GetField(operand.LeftOperand as OperandProperty);
			object res = base.Visit(operand);
			Field = prev;
			return res;
		}
		public override object Visit(BetweenOperator operand) {
			PivotGridField prev = Field;
			// Between operators take their field from the tested expression, not from the bounds.
			Field = GetField(operand.TestExpression as OperandProperty);
			object res = base.Visit(operand);
			Field = prev;
			return res;
		}
		public override object Visit(InOperator operand) {
			PivotGridField prev = Field;
			Field = GetField(operand.LeftOperand as OperandProperty);
			object res = base.Visit(operand);
			Field = prev;
			return res;
		}
		/// <summary>
		/// Inside an operator on a resolved field, a value such as 5 is shown as that field's
		/// display text for 5, not as the raw value.
		/// </summary>
		public override object Visit(OperandValue operand) {
			if(Field != null)
				return new CriteriaToStringVisitResult(GetDisplayText(Field, operand));
			return base.Visit(operand);
		}
		string GetDisplayText(PivotGridField field, OperandValue operand) {
			try {
				string text = field.GetDisplayText(operand.Value);
				// Display text of a DateTime-grouped field is wrapped in double quotes, so text
				// abc becomes "abc".
				if(field.GroupInterval == PivotGroupInterval.DateTime)
					text = "\"" + text + "\"";
				return text;
			}
			catch {
				// If the field cannot format the value, the text falls back to how the base
				// processor renders a null value.
				return CriteriaToStringParameterlessProcessor.ValueToString(null);
			}
		}
		public override object Visit(OperandProperty operand) {
			PivotGridField field = GetField(operand);
			if(field != null)
				return new CriteriaToStringVisitResult("[" + field.ToString() + "]");
			return base.Visit(operand);
		}
		protected CriteriaToStringVisitResult Process(CriteriaOperator operand, PivotGridData data) {
			// Field is cleared and Data is set before processing, because GetField reads Data and
			// a field left over from an earlier call must not leak into this one.
			this.field = null;
			this.data = data;
			return Process(operand);
		}
		protected PivotGridField GetField(OperandProperty fieldProperty) {
			if(object.ReferenceEquals(fieldProperty, null)) return null;
			// Looks the name up on the pivot data by field name or by data controller column name;
			// a null property yields no field.
			return (PivotGridField)Data.GetFieldByNameOrDataControllerColumnName(fieldProperty.PropertyName);
		}
		public static string ToString(CriteriaOperator operand, PivotGridData data) {
			// A null criteria returns an empty string without touching the shared instance.
			if(object.ReferenceEquals(operand, null)) {
				return string.Empty;
			}
			return Instance.Process(operand, data).Result;
		}
	}
}
