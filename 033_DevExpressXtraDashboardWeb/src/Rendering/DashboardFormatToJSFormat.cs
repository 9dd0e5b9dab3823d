/*
 * Converts dashboard value-format view models into objects describing client-side formatting.
 * Numeric formats become a JSClientNumericFormat, which exposes a variable set of named properties
 * through indexed accessors. Date-time formats become a format/dateType pair chosen by group
 * interval and the matching style setting. A null format, a format with neither part set, or a
 * General numeric format yields null. The shared DefaultJSClientNumericFormat instance is also
 * used for gauge scale labels.
 */
namespace DevExpress.XtraDashboard.Web.Rendering {
	using System;
	using System.Web;
	using DevExpress.DashboardCommon.ViewModel;
	using DevExpress.DashboardCommon;
	using System.Threading;
	using DevExpress.Web.ASPxClasses.Internal;

	public static class DashboardFormatToJSFormat {
		/// <summary>
		/// When both parts are present, the numeric format wins and the date-time format is
		/// ignored.
		/// </summary>
		public static object ToJS(ValueFormatViewModel dashboardFormat) {
			if(dashboardFormat != null) {
				if(dashboardFormat.NumericFormat != null)
					return ToJS(dashboardFormat.NumericFormat);
				if(dashboardFormat.DateTimeFormat != null)
					return ToJS(dashboardFormat.DateTimeFormat);
			}
			return null;
		}
		static object ToJS(NumericFormatViewModel numericFormat) {
			// General returns null rather than an object, so no explicit client format is produced
			// for it.
			if(numericFormat == null || numericFormat.FormatType == NumericFormatType.General)
				return null;
			JSClientNumericFormat result = new JSClientNumericFormat(GetJSNumericFormat(numericFormat.FormatType));
			result.CurrencyCulture = numericFormat.CurrencyCulture;
			result.Plus = numericFormat.ForcePlusSing;
			result.Precision = (int)numericFormat.Precision;
			result.SignificantDigits = numericFormat.SignificantDigits;
			// Unit is set only for Number and Currency. Other types leave Unit null, and
			// PropertiesCount then omits both unit and significantDigits.
			if(numericFormat.FormatType == NumericFormatType.Number || numericFormat.FormatType == NumericFormatType.Currency)
				result.Unit = GetJSNumericUnit(numericFormat.Unit);
			return result;
		}
		static object ToJS(DateTimeFormatViewModel dateFormat) {
			// There is no null check here. The public ToJS only calls this after testing
			// DateTimeFormat for null.
			switch(dateFormat.GroupInterval) {
				case DateTimeGroupInterval.MonthYear:
					return new JSClientDateTimeFormat() { format = "monthYear", dateType = "full" };
				case DateTimeGroupInterval.QuarterYear:
					return new JSClientDateTimeFormat() { format = "quarterYear", dateType = "full" };
				case DateTimeGroupInterval.DayMonthYear:
					return new JSClientDateTimeFormat() { format = "dayMonthYear", dateType = dateFormat.DateFormat == DateTimeFormat.Long ? "long" : "short" };
				case DateTimeGroupInterval.Hour:
					return new JSClientDateTimeFormat() { format = "hour", dateType = dateFormat.DateHourFormat == DateTimeFormat.Long ? "long" : "short" };
				case DateTimeGroupInterval.HourMinute:
					return new JSClientDateTimeFormat() { format = "hourMinute", dateType = dateFormat.DateHourMinuteFormat == DateTimeFormat.Long ? "long" : "short" };
				case DateTimeGroupInterval.HourMinuteSecond:
					return new JSClientDateTimeFormat() { format = "hourMinuteSecond", dateType = dateFormat.DateTimeFormat == DateTimeFormat.Long ? "long" : "short" };
				case DateTimeGroupInterval.Year:
					return new JSClientDateTimeFormat() { format = "year", dateType = dateFormat.YearFormat == YearFormat.Abbreviated ? "abbr" : "full" };
				case DateTimeGroupInterval.Quarter:
					if(dateFormat.QuarterFormat == QuarterFormat.Quarter) 
						return new JSClientDateTimeFormat() { format = "quarter", dateType = "num"};
					else
						return new JSClientDateTimeFormat() { format = "quarter", dateType = "full" };
				case DateTimeGroupInterval.Month:
					if(dateFormat.MonthFormat == MonthFormat.Number) 
						return new JSClientDateTimeFormat() { format = "month", dateType = "num" };
					else
						return new JSClientDateTimeFormat() { format = "month", dateType = dateFormat.MonthFormat == MonthFormat.Abbreviated ? "abbr" : "full" };
				case DateTimeGroupInterval.DayOfWeek:
					if(dateFormat.DayOfWeekFormat == DayOfWeekFormat.Number) 
						return new JSClientDateTimeFormat() { format = "dayOfWeek", dateType = "num" };
					else
						return new JSClientDateTimeFormat() { format = "dayOfWeek", dateType = dateFormat.DayOfWeekFormat == DayOfWeekFormat.Abbreviated ? "abbr" : "full"};
				// Intervals not handled above use the enum member's name as the format string,
				// with a "num" date type.
				default:
					return new JSClientDateTimeFormat() { format = dateFormat.GroupInterval.ToString(), dateType = "num" };
			}
		}
		/// <summary>
		/// Unspecified maps to "auto", which is the only unit value that also causes
		/// significantDigits to be emitted. Any unlisted unit returns an empty string, which drops
		/// the unit property.
		/// </summary>
		static string GetJSNumericUnit(DataItemNumericUnit numericUnit) {
			switch(numericUnit) {
				case DataItemNumericUnit.Unspecified:
					return "auto";
				case DataItemNumericUnit.Thousands:
					return "K";
				case DataItemNumericUnit.Millions:
					return "M";
				case DataItemNumericUnit.Billions:
					return "B";
				default:
					return string.Empty;
			}
		}
		/// <summary>
		/// Any unlisted format type, such as General, yields an empty format string.
		/// </summary>
		static string GetJSNumericFormat(NumericFormatType formatType) {
			switch(formatType) {
				case NumericFormatType.Number:
					return "fixedPoint";
				case NumericFormatType.Currency:
					return "currency";
				case NumericFormatType.Scientific:
					return "exponential";
				case NumericFormatType.Percent:
					return "percent";
				default:
					return string.Empty;
			}
		}
	}
	public class JSClientNumericFormat : IJSONCustomObject {
		/// <summary>
		/// This public static instance is initialised once, using the culture name of whichever
		/// thread first touches the type. Every caller shares it, so mutating it affects all later
		/// users.
		/// </summary>
		public static JSClientNumericFormat DefaultJSClientNumericFormat = new JSClientNumericFormat("fixedPoint") {
			CurrencyCulture = Thread.CurrentThread.CurrentCulture.Name,
			Unit = "auto",
			Plus = false,
			Precision = 0,
			SignificantDigits = 3
		};

		readonly string format;

		public JSClientNumericFormat(string format) {
			this.format = format;
			// Precision defaults to 2 for instances built through this constructor. The shared
			// default overrides it to 0.
			Precision = 2;
		}
		public string CurrencyCulture { get; set; }
		public string Format { get { return format; } }
		public int Precision { get; set; }
		public string Unit { get; set; }
		public bool Plus { get; set; }
		public int SignificantDigits { get; set; }
		/// <summary>
		/// The comparison ignores case via ToLower, so "Auto" and "AUTO" also count as automatic.
		/// </summary>
		bool IsUnitAuto { get { return !string.IsNullOrEmpty(Unit) && Unit.ToLower() == "auto";  } }
		/// <summary>
		/// The three properties always present are format, precision and currencyCulture. Unit,
		/// plus and significantDigits are counted only when present, and significantDigits appears
		/// only when the unit is auto.
		/// </summary>
		public int PropertiesCount { get { return 3 + (string.IsNullOrEmpty(Unit) ? 0 : 1) + (Plus ? 1 : 0) + (IsUnitAuto ? 1 : 0); } }
		/// <summary>
		/// Maps a dense index onto the fixed slot order 0 format, 1 precision, 2 unit, 3
		/// significantDigits, 4 plus, 5 currencyCulture, skipping absent slots in ascending order.
		/// For example, with Unit "K" and Plus true, the count is 5. Index 3 skips slot 3, because
		/// the unit is not auto, and becomes 4 (plus). Index 4 becomes 5 (currencyCulture).
		/// </summary>
		int GetPropertySlot(int index) {
			int slot = index;
			if(slot >= 2 && string.IsNullOrEmpty(Unit))
				slot++;
			if(slot >= 3 && !IsUnitAuto)
				slot++;
			if(slot >= 4 && !Plus)
				slot++;
			return slot;
		}
		public string GetPropertyName(int index) {
			switch(GetPropertySlot(index)) {
				case 0: return "format";
				case 1: return "precision";
				case 2: return "unit";
				case 3: return "significantDigits";
				case 4: return "plus";
				case 5: return "currencyCulture";
				default: return string.Empty;
			}
		}
		public object GetPropertyValue(int index) {
			switch(GetPropertySlot(index)) {
				case 0: return Format;
				case 1: return Precision;
				case 2: return Unit;
				case 3: return SignificantDigits;
				case 4: return Plus;
				case 5: return CurrencyCulture;
				default: return null;
			}
		}
	}
	/// <summary>
	/// Holds the pair filled by ToJS for date-time formats. Format names the interval, and dateType
	/// is one of "num", "abbr", "full", "long" or "short".
	/// </summary>
	public class JSClientDateTimeFormat  {
		public string format { get; set; }
		public string dateType { get; set; }
	}
}
