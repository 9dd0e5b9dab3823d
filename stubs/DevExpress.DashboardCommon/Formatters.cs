// Stand-in for the dashboard formatters (numbers with units, dates by interval, element titles, chart arguments) and the dashboard localizer.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using DevExpress.DashboardCommon.ViewModel;

namespace DevExpress.DashboardCommon.Native {
	public abstract class FormatterBase {
		public abstract string Format(object value);
		internal static string FormatValue(CultureInfo culture, object value, ValueFormatViewModel format) {
			if(format != null && format.DateTimeFormat != null && value is DateTime) return DateTimeFormatter.CreateInstance(culture, format.DateTimeFormat).Format(value);
			if(format != null && format.NumericFormat != null) return NumericFormatter.CreateInstance(culture, format.NumericFormat).Format(value);
			return Convert.ToString(value, culture);
		}
	}
	public class NumericFormatter : FormatterBase {
		readonly CultureInfo culture;
		readonly NumericFormatViewModel format;
		NumericFormatter(CultureInfo culture, NumericFormatViewModel format) { this.culture = culture; this.format = format; }
		public static NumericFormatter CreateInstance(CultureInfo culture, NumericFormatViewModel format) { return new NumericFormatter(culture, format); }
		// Number and Currency scale by their unit (K, M, B; Unspecified picks one by size); Percent multiplies by 100.
		public override string Format(object value) {
			if(value == null || value == DBNull.Value) return string.Empty;
			if(format == null || !(value is IConvertible) || value is string || value is DateTime) return Convert.ToString(value, culture);
			decimal number = Convert.ToDecimal(value);
			string text;
			switch(format.FormatType) {
				case NumericFormatType.Number:
				case NumericFormatType.Currency:
					string suffix;
					number = Scale(number, format.Unit, out suffix);
					CultureInfo currencyCulture = culture;
					if(format.FormatType == NumericFormatType.Currency && !string.IsNullOrEmpty(format.CurrencyCulture))
						try { currencyCulture = CultureInfo.GetCultureInfo(format.CurrencyCulture); } catch(CultureNotFoundException) { }
					text = format.FormatType == NumericFormatType.Currency ? number.ToString("C" + format.Precision, currencyCulture) + suffix : number.ToString("N" + format.Precision, culture) + suffix;
					break;
				case NumericFormatType.Percent: text = number.ToString("P" + format.Precision, culture); break;
				case NumericFormatType.Scientific: text = number.ToString("E" + format.Precision, culture); break;
				default: text = Convert.ToString(value, culture); break;
			}
			return format.ForcePlusSing && number > 0 ? "+" + text : text;
		}
		static decimal Scale(decimal number, DataItemNumericUnit unit, out string suffix) {
			decimal size = Math.Abs(number);
			if(unit == DataItemNumericUnit.Unspecified)
				unit = size >= 1000000000 ? DataItemNumericUnit.Billions : size >= 1000000 ? DataItemNumericUnit.Millions : size >= 1000 ? DataItemNumericUnit.Thousands : DataItemNumericUnit.Ones;
			switch(unit) {
				case DataItemNumericUnit.Thousands: suffix = "K"; return number / 1000;
				case DataItemNumericUnit.Millions: suffix = "M"; return number / 1000000;
				case DataItemNumericUnit.Billions: suffix = "B"; return number / 1000000000;
				default: suffix = string.Empty; return number;
			}
		}
	}
	public class DateTimeFormatter : FormatterBase {
		readonly CultureInfo culture;
		readonly DateTimeFormatViewModel format;
		DateTimeFormatter(CultureInfo culture, DateTimeFormatViewModel format) { this.culture = culture; this.format = format; }
		public static DateTimeFormatter CreateInstance(CultureInfo culture, DateTimeFormatViewModel format) { return new DateTimeFormatter(culture, format); }
		/// <summary>
		/// The YearFormat, MonthFormat, QuarterFormat and DayOfWeekFormat options are never read in
		/// this stub, and intervals with no case here (Quarter, Month, Day, DayOfWeek, Hour) fall
		/// to the full date-time text. The dashboard library, by contrast, formats each interval by
		/// its own options.
		/// </summary>
		public override string Format(object value) {
			if(!(value is DateTime)) return Convert.ToString(value, culture);
			DateTime d = (DateTime)value;
			switch(format == null ? DateTimeGroupInterval.None : format.GroupInterval) {
				case DateTimeGroupInterval.Year: return d.ToString("yyyy", culture);
				case DateTimeGroupInterval.MonthYear: return d.ToString("MMMM yyyy", culture);
				case DateTimeGroupInterval.QuarterYear: return "Q" + ((d.Month + 2) / 3) + " " + d.ToString("yyyy", culture);
				case DateTimeGroupInterval.DayMonthYear: return d.ToString(format.DateFormat == DateTimeFormat.Long ? "D" : "d", culture);
				case DateTimeGroupInterval.HourMinute: return d.ToString("g", culture);
				case DateTimeGroupInterval.HourMinuteSecond: return d.ToString("G", culture);
				default: return d.ToString(culture);
			}
		}
	}
	// Titles of an element from its selection values: the last value is the main title, the others the subtitle.
	public class ElementTitleFormatter {
		readonly List<string> texts = new List<string>();
		public ElementTitleFormatter(CultureInfo culture, IList values, IList<ValueFormatViewModel> formats) {
			if(values == null) return;
			for(int i = 0; i < values.Count; i++)
				texts.Add(FormatterBase.FormatValue(culture, values[i], formats != null && i < formats.Count ? formats[i] : null));
		}
		public string MainTitle { get { return texts.Count == 0 ? string.Empty : texts[texts.Count - 1]; } }
		public string SubTitle { get { return string.Join(", ", texts.Take(Math.Max(0, texts.Count - 1))); } }
		public string Title { get { return string.Join(" - ", texts); } }
	}
	public class ChartArgumentFormatter {
		readonly CultureInfo culture;
		readonly ChartArgumentViewModel argument;
		public ChartArgumentFormatter(CultureInfo culture, ChartArgumentViewModel argument) { this.culture = culture; this.argument = argument; }
		public int ArgumentsCount { get { return argument.Components.Count; } }
		public string[] Format(object[] values) {
			string[] result = new string[values.Length];
			for(int i = 0; i < values.Length; i++)
				result[i] = FormatterBase.FormatValue(culture, values[i], i < argument.Components.Count ? argument.Components[i].Format : null);
			return result;
		}
	}
}
namespace DevExpress.DashboardCommon.Localization {
	using DevExpress.Utils.Localization;
	public enum DashboardStringId { DrillUp, ClearMasterFilter, Tooltip_DashboardItemDrillUp, DashboardViewerClearMasterFilterTooltip, ContentDescriptionElementAsHotSpots,
		ElementNamePieChart, ElementNameGauge, ElementNameCard }
	public class DashboardLocalizer : XtraLocalizer<DashboardStringId> {
		static DashboardLocalizer() {
			SetActiveLocalizerProvider(new ActiveLocalizerProvider<DashboardStringId>(() => new DashboardLocalizer()));
		}
		public static string GetString(DashboardStringId id) { return Active.GetLocalizedString(id); }
		public override XtraLocalizer<DashboardStringId> CreateResXLocalizer() { return new DashboardLocalizer(); }
		/// <summary>
		/// This stub's table holds only these eight ids, while the library's localizer has strings
		/// for its whole user interface.
		/// </summary>
		protected override void PopulateStringTable() {
			AddString(DashboardStringId.DrillUp, "Drill Up");
			AddString(DashboardStringId.ClearMasterFilter, "Clear Master Filter");
			AddString(DashboardStringId.Tooltip_DashboardItemDrillUp, "Drill Up");
			AddString(DashboardStringId.DashboardViewerClearMasterFilterTooltip, "Clear Master Filter");
			AddString(DashboardStringId.ContentDescriptionElementAsHotSpots, "Select {0}");
			AddString(DashboardStringId.ElementNamePieChart, "Pie");
			AddString(DashboardStringId.ElementNameGauge, "Gauge");
			AddString(DashboardStringId.ElementNameCard, "Card");
		}
	}
}
