/*
 * Builds chart arguments from one or more argument columns of a list source. The constructor
 * resolves each argument component's data member to a column. When any columns exist, it creates a
 * formatter for the current culture and decides whether arguments are qualitative. CreateArgument
 * then returns either the raw value or a formatted label for each row.
 */
namespace DevExpress.XtraDashboard.Web.Native {
	using System.Collections.Generic;
	using System.Threading;
	using DevExpress.Data;
	using DevExpress.DashboardCommon.Native;
	using DevExpress.DashboardCommon.ViewModel;
	using DevExpress.XtraDashboard.Web.Controls;

	public class ChartDataCreator {
		readonly ListSourceDataController listSource;
		readonly int argumentColumnsCount;
		readonly ChartArgumentFormatter formatter;
		readonly bool isQualitativeArgument;
		readonly List<DataColumnInfo> argumentColumns = new List<DataColumnInfo>();

		public bool HasArguments { get { return argumentColumnsCount > 0; } }
		public bool IsQualitativeArgument { get { return isQualitativeArgument; } }
		public string SingleArgumentDataMember { get { return argumentColumns.Count > 0 ? argumentColumns[0].Name : string.Empty; } }

		public ChartDataCreator(ListSourceDataController listSource, ChartArgumentViewModel argumentViewModel) {
			this.listSource = listSource;

			DataColumnInfoCollection columns = listSource.Columns;
			foreach (ChartArgumentComponentViewModel component in argumentViewModel.Components)
				argumentColumns.Add(columns[component.DataMember]);

			this.argumentColumnsCount = argumentColumns.Count;
			if (HasArguments) {
				formatter = new ChartArgumentFormatter(Thread.CurrentThread.CurrentCulture, argumentViewModel);
				// More than one argument component always makes arguments qualitative, and a
				// single one follows its column type.
				isQualitativeArgument = formatter.ArgumentsCount > 1 || ASPxJSChartBaseControl.IsQualitativeArgument(argumentColumns[0].GetDataType());
			}
		}

		public object CreateArgument(int rowIndex) {
			// Only a single non-qualitative column, such as one numeric column, keeps its raw
			// value.
			if (argumentColumnsCount == 1 && !isQualitativeArgument)
				return listSource.GetRowValue(rowIndex, argumentColumns[0]);
			object[] values = new object[argumentColumnsCount];
			for (int i = 0; i < argumentColumnsCount; i++)
				values[i] = listSource.GetRowValue(rowIndex, argumentColumns[i]);
			string[] strValues = formatter.Format(values);
			// Formatted parts are joined with newlines in reverse order, so components Year and
			// Month give "Month\nYear".
			string result = strValues[0];
			for(int i = 1;i<argumentColumnsCount;i++)
				result = strValues[i] + "\n" + result;
			return result;
		}
	}
}
