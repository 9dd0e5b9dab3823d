// Stand-in for the dashboard model's accessors: reading the dashboard file, layout, saved state, view models, interactivity (master filter, drill-down) and data engines.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Xml.Linq;
using DevExpress.DashboardCommon.ViewModel;

namespace DevExpress.DashboardCommon.Native {
	// What a session keeps of its dashboard while the instance is dropped: each item's filter, drill-down path and element.
	public class DashboardState {
		internal readonly Dictionary<string, DashboardItemState> Items = new Dictionary<string, DashboardItemState>();
	}
	internal class DashboardItemState {
		public IList MasterFilterValues;
		public List<object> DrillDownValues;
		public int SelectedElementIndex;
	}
	public static class DashboardAccessor {
		// The file: <Dashboard> with <DataSources>, <Items> (Grid, Chart, Pie, Card, Gauge, RangeFilter, Pivot) and <Layout> of <Item Name Left Top Right Bottom>.
		public static void LoadFromXml(Dashboard dashboard, string fileName, DashboardState state) {
			XElement root = XDocument.Load(fileName).Root;
			if(root == null || root.Name.LocalName != "Dashboard") throw new FormatException("The file holds no dashboard.");
			dashboard.FileName = fileName;
			dashboard.Title = (string)root.Attribute("Title");
			foreach(XElement connection in Children(root, "Connections", "Connection"))
				dashboard.Connections[(string)connection.Attribute("Name")] = (string)connection.Attribute("FileName");
			foreach(XElement source in Children(root, "DataSources", "DataSource"))
				dashboard.DataSources.Add(new DataSource { Name = (string)source.Attribute("Name"), ConnectionName = (string)source.Attribute("Connection") });
			XElement items = root.Element("Items");
			if(items != null)
				foreach(XElement element in items.Elements()) {
					DashboardItem item = CreateItem(element, dashboard);
					item.Dashboard = dashboard;
					dashboard.Items.Add(item);
				}
			foreach(XElement element in Children(root, "Layout", "Item")) {
				DashboardItem item = dashboard.Items[(string)element.Attribute("Name")];
				if(item == null) throw new FormatException("The layout names an unknown item " + (string)element.Attribute("Name"));
				dashboard.LayoutItems.Add(new DashboardLayoutItem { DashboardItem = item, Left = Number(element, "Left"), Top = Number(element, "Top"), Right = Number(element, "Right"), Bottom = Number(element, "Bottom") });
			}
			if(state != null)
				foreach(KeyValuePair<string, DashboardItemState> pair in state.Items) {
					DataDashboardItemBase item = dashboard.Items[pair.Key] as DataDashboardItemBase;
					if(item == null) continue;
					item.MasterFilterValues = pair.Value.MasterFilterValues;
					item.DrillDownValues = new List<object>(pair.Value.DrillDownValues);
					IElementContainer container = item as IElementContainer;
					if(container != null) container.SelectedElementIndex = pair.Value.SelectedElementIndex;
				}
		}
		static IEnumerable<XElement> Children(XElement root, string list, string name) {
			XElement parent = root.Element(list);
			return parent == null ? Enumerable.Empty<XElement>() : parent.Elements(name);
		}
		static double Number(XElement element, string name, double defaultValue = 0) {
			string text = (string)element.Attribute(name);
			return text == null ? defaultValue : double.Parse(text, CultureInfo.InvariantCulture);
		}
		static T Enum<T>(XElement element, string name, T defaultValue) where T : struct {
			string text = (string)element.Attribute(name);
			return text == null ? defaultValue : (T)System.Enum.Parse(typeof(T), text, true);
		}
		static bool Flag(XElement element, string name, bool defaultValue) {
			string text = (string)element.Attribute(name);
			return text == null ? defaultValue : bool.Parse(text);
		}
		static Dimension ReadDimension(XElement element) {
			string member = (string)element.Attribute("DataMember");
			return new Dimension { DataMember = member, Caption = (string)element.Attribute("Caption") ?? member, GroupInterval = Enum(element, "GroupInterval", DateTimeGroupInterval.None) };
		}
		static DashboardItem CreateItem(XElement element, Dashboard dashboard) {
			DataDashboardItemBase item;
			switch(element.Name.LocalName) {
				case "Grid": item = new GridDashboardItem { ShowColumnHeaders = Flag(element, "ShowColumnHeaders", true) }; break;
				case "Chart": item = new ChartDashboardItem { Rotated = Flag(element, "Rotated", false), LegendVisible = Flag(element, "Legend", true) }; break;
				case "Pie": item = new PieDashboardItem { PieType = Enum(element, "PieType", PieType.Pie), LabelContentType = Enum(element, "Labels", PieValueType.ArgumentAndValue),
					TooltipContentType = Enum(element, "Tooltips", PieValueType.ArgumentValueAndPercent) }; break;
				case "Card": item = new CardDashboardItem(); break;
				case "Gauge": item = new GaugeDashboardItem { ViewType = Enum(element, "ViewType", GaugeViewType.FullCircular) }; break;
				case "RangeFilter": item = new RangeFilterDashboardItem(); break;
				case "Pivot": item = new PivotDashboardItem(); break;
				default: throw new FormatException("Unknown dashboard item " + element.Name.LocalName);
			}
			item.Name = (string)element.Attribute("Name");
			item.Caption = (string)element.Attribute("Caption") ?? item.Name;
			item.ShowCaption = Flag(element, "ShowCaption", true);
			string sourceName = (string)element.Attribute("DataSource");
			item.DataSource = dashboard.DataSources.Find(s => s.Name == sourceName);
			item.MasterFilterMode = Enum(element, "MasterFilter", item is RangeFilterDashboardItem ? MasterFilterMode.Single : MasterFilterMode.None);
			item.IsDrillDownEnabled = Flag(element, "DrillDown", false);
			item.IgnoreMasterFilters = Flag(element, "IgnoreMasterFilters", false);
			item.InteractivityTarget = Enum(element, "Target", item is PieDashboardItem || item is KpiDashboardItem ? InteractivityTarget.Series : InteractivityTarget.Argument);
			ElementsDashboardItem elements = item as ElementsDashboardItem;
			if(elements != null) {
				elements.ElementSelectionEnabled = Flag(element, "OneElement", false);
				elements.ArrangementMode = Enum(element, "Arrangement", ContentArrangementMode.Auto);
				elements.LineCount = (int)Number(element, "LineCount", 3);
			}
			foreach(XElement child in element.Elements()) {
				switch(child.Name.LocalName) {
					case "Dimension": case "Argument": case "Row": item.Dimensions.Add(ReadDimension(child)); break;
					case "SeriesDimension": case "Column": item.SeriesDimensions.Add(ReadDimension(child)); break;
					case "Measure":
						string member = (string)child.Attribute("DataMember");
						item.Measures.Add(new Measure { DataMember = member, Name = (string)child.Attribute("Name") ?? member, Caption = (string)child.Attribute("Caption") ?? member,
							SummaryType = Enum(child, "Summary", SummaryType.Sum), FormatType = Enum(child, "Format", NumericFormatType.Number),
							Precision = (int)Number(child, "Precision", 0),
							Unit = Enum(child, "Unit", DataItemNumericUnit.Ones), ShowBar = Flag(child, "Bar", false) });
						break;
					case "Delta": ((GridDashboardItem)item).Deltas.Add(ReadElement(child)); break;
					case "Element": ((KpiDashboardItem)item).Elements.Add(ReadElement(child)); break;
					case "Pane":
						((ChartDashboardItem)item).Panes.Add(child.Elements("Series").Select(s => new ChartSeriesDefinition { Measure = (string)s.Attribute("Measure"), SeriesType = (string)s.Attribute("Type") }).ToList());
						break;
				}
			}
			return item;
		}
		static KpiElement ReadElement(XElement element) {
			string actual = (string)element.Attribute("Actual");
			return new KpiElement { Actual = actual, Target = (string)element.Attribute("Target"), Caption = (string)element.Attribute("Caption") ?? actual };
		}
		public static IList<DashboardLayoutItem> GetLayoutItems(Dashboard dashboard) {
			return dashboard.LayoutItems;
		}
		public static DashboardState GetState(Dashboard dashboard) {
			DashboardState state = new DashboardState();
			foreach(DashboardItem item in dashboard.Items) {
				DataDashboardItemBase data = item as DataDashboardItemBase;
				if(data == null) continue;
				IElementContainer container = item as IElementContainer;
				state.Items[item.Name] = new DashboardItemState { MasterFilterValues = data.MasterFilterValues, DrillDownValues = new List<object>(data.DrillDownValues),
					SelectedElementIndex = container == null ? 0 : container.SelectedElementIndex };
			}
			return state;
		}
	}
	public static class DashboardItemAccessor {
		public static DashboardItemViewModel CreateViewModel(DashboardItem item) {
			return ViewModelFactory.Create(item);
		}
	}
	// Interactivity: each action returns the names of the items whose data it changes.
	public static class DataDashboardItemBaseAccessor {
		static int GetLevel(DataDashboardItemBase item, object context) {
			return context is IConvertible && !(context is string) ? Convert.ToInt32(context) : item.DrillLevel;
		}
		public static IEnumerable<string> SetMasterFilter(DataDashboardItemBase item, object[] values, object context) {
			if(!item.IsMasterFilter) return new string[0];
			item.MasterFilterValues = new List<object>(values);
			return ViewModelFactory.GetAffectedItemNames(item);
		}
		public static IEnumerable<string> ClearMasterFilter(DataDashboardItemBase item) {
			if(!item.IsMasterFilter) return new string[0];
			item.MasterFilterValues = null;
			return ViewModelFactory.GetAffectedItemNames(item);
		}
		// The value picked at the level the context names becomes the next step of the path.
		public static IEnumerable<string> PerformDrillDown(DataDashboardItemBase item, object value, object context) {
			if(!item.CanDrillDown) return new string[0];
			int level = Math.Min(GetLevel(item, context), item.DrillLevel);
			item.DrillDownValues.RemoveRange(level, item.DrillDownValues.Count - level);
			item.DrillDownValues.Add(value);
			item.MasterFilterValues = null;
			return new[] { item.Name }.Concat(ViewModelFactory.GetAffectedItemNames(item));
		}
		public static IEnumerable<string> PerformDrillUp(DataDashboardItemBase item) {
			if(item.DrillLevel == 0) return new string[0];
			item.DrillDownValues.RemoveAt(item.DrillDownValues.Count - 1);
			item.MasterFilterValues = null;
			return new[] { item.Name }.Concat(ViewModelFactory.GetAffectedItemNames(item));
		}
		public static IList GetSelectedValues(DataDashboardItemBase item) {
			return item.MasterFilterValues;
		}
	}
	public static class DataDashboardItemAccessor {
		public static DataEngine GetDataEngine(DataDashboardItem item) {
			return new DataEngine(item, new DataEngineCore());
		}
	}
	public static class PivotDashboardItemAccessor {
		public static PivotDataEngine CreateDataEngine(PivotDashboardItem item, DataEngineCore core) {
			return new PivotDataEngine(item, core);
		}
	}
}
