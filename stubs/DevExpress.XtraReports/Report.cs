// Stand-in for the report engine's report: page settings, parameters, data, layout XML and document creation.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Xml;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.Drawing;
using DevExpress.XtraPrinting.Native;
using DevExpress.XtraReports.Native;
using DevExpress.XtraReports.Parameters;

namespace DevExpress.XtraReports.Parameters {
	public class Parameter {
		public Parameter() { Type = typeof(string); Visible = true; }
		public string Name { get; set; }
		public string Description { get; set; }
		public Type Type { get; set; }
		public object Value { get; set; }
		public bool Visible { get; set; }
	}
	public class ParameterCollection : System.Collections.ObjectModel.Collection<Parameter> {
		public Parameter this[string name] { get { return this.FirstOrDefault(p => p.Name == name); } }
	}
}

namespace DevExpress.XtraReports.UI {
	public class ReportPrintOptions {
		public ReportPrintOptions() { DetailCountOnEmptyDataSource = 1; }
		public int DetailCountAtDesignTime { get; set; }
		public int DetailCountOnEmptyDataSource { get; set; }
	}

	/// <summary>A list from a registered data provider, loaded when the report reads it.</summary>
	public class DataProviderListSource : IListSource {
		public DataProviderListSource(string dataSourceName, string dataMember) {
			DataSourceName = dataSourceName;
			DataMember = dataMember;
		}
		public string DataSourceName { get; private set; }
		public string DataMember { get; private set; }
		public bool ContainsListCollection { get { return false; } }
		public IList GetList() {
			object data = DevExpress.XtraReports.Data.DataProviderRepository.Current.Get(DataSourceName).GetData(DataMember);
			return ReportDataReader.GetRows(data, DataMember).ToList();
		}
	}

	public class XtraReport : Band {
		readonly ParameterCollection parameters = new ParameterCollection();
		readonly Dictionary<string, string> extensions = new Dictionary<string, string>();
		readonly ReportPrintOptions reportPrintOptions = new ReportPrintOptions();
		PrintingSystemBase printingSystem;
		ReportUnit reportUnit;

		public XtraReport() {
			PaperKind = PaperKind.Letter;
			Margins = new Margins(100, 100, 100, 100);
		}
		public ReportUnit ReportUnit {
			get { return reportUnit; }
			set { reportUnit = value; }
		}
		public float Dpi { get { return UnitToDpi(reportUnit); } }
		public Margins Margins { get; set; }
		public PaperKind PaperKind { get; set; }
		public bool Landscape { get; set; }
		public object DataSource { get; set; }
		public string DataMember { get; set; }
		public string DisplayName { get; set; }
		[Browsable(false)]
		public ParameterCollection Parameters { get { return parameters; } }
		[Browsable(false)]
		public IDictionary<string, string> Extensions { get { return extensions; } }
		[Browsable(false)]
		public ReportPrintOptions ReportPrintOptions { get { return reportPrintOptions; } }
		[Browsable(false)]
		public IEnumerable<Band> Bands { get { return Controls.OfType<Band>(); } }
		[Browsable(false)]
		public Watermark Watermark { get { return PrintingSystem.Watermark; } }
		[Browsable(false)]
		public PrintingSystemBase PrintingSystem {
			get {
				if(printingSystem == null) {
					printingSystem = new PrintingSystemBase();
					printingSystem.AddService(typeof(INamedDataSourceContainer), new NamedDataSourceContainer());
				}
				return printingSystem;
			}
		}
		public bool IsInitializing { get; private set; }
		public void BeginInit() { IsInitializing = true; }
		public void EndInit() { IsInitializing = false; }
		public static float UnitToDpi(ReportUnit unit) {
			switch(unit) {
				case ReportUnit.TenthsOfAMillimeter: return 254f;
				case ReportUnit.Pixels: return 96f;
				default: return 100f;
			}
		}
		public T GetBand<T>() where T : Band { return Bands.OfType<T>().FirstOrDefault(); }
		/// <summary>Page size in report units, after orientation.</summary>
		public SizeF PageSizeF {
			get {
				Size size = PageSizeInfo.GetPageSize(PaperKind);
				float k = Dpi / 100f;
				return Landscape ? new SizeF(size.Height * k, size.Width * k) : new SizeF(size.Width * k, size.Height * k);
			}
		}
		protected override void Dispose(bool disposing) {
			if(printingSystem != null)
				printingSystem.Dispose();
		}

		#region Document
		/// <summary>Lays out the bands on pages: report header once, page header and footer on each page, the detail band once per data row.</summary>
		public void CreateDocument() {
			PrintingSystemBase ps = PrintingSystem;
			ps.ClearContent();
			ps.Document.IsCreating = true;
			var builder = new PageLayoutBuilder(this);
			var context = new RenderContext { PrintingSystem = ps, Report = this };
			builder.Place(GetBand<ReportHeaderBand>(), context);
			List<object> rows = DataSource == null ? null : ReportDataReader.GetRows(DataSource, DataMember).ToList();
			DetailBand detail = GetBand<DetailBand>();
			if(rows != null && rows.Count > 0) {
				for(int i = 0; i < rows.Count; i++) {
					context.Row = rows[i];
					context.RowIndex = i;
					builder.Place(detail, context);
				}
			} else {
				int count = rows == null ? 1 : reportPrintOptions.DetailCountOnEmptyDataSource;
				for(int i = 0; i < count; i++)
					builder.Place(detail, context);
			}
			context.Row = null;
			builder.Place(GetBand<ReportFooterBand>(), context);
			builder.Finish(context);
			ps.Document.IsCreating = false;
		}
		class PageLayoutBuilder {
			readonly XtraReport report;
			Page page;
			float y;
			public PageLayoutBuilder(XtraReport report) { this.report = report; }
			float ContentBottom {
				get {
					float k = report.Dpi / 100f;
					PageFooterBand footer = report.GetBand<PageFooterBand>();
					return report.PageSizeF.Height - report.Margins.Bottom * k - (footer != null ? footer.HeightF : 0);
				}
			}
			void NewPage(RenderContext context) {
				if(page != null)
					ClosePage(context);
				float k = report.Dpi / 100f;
				page = new Page { PageSize = report.PageSizeF, Dpi = report.Dpi, WatermarkText = string.IsNullOrEmpty(report.Watermark.Text) ? null : report.Watermark.Text };
				y = report.Margins.Top * k;
				PageHeaderBand header = report.GetBand<PageHeaderBand>();
				if(header != null)
					PlaceOnPage(header, context);
			}
			void ClosePage(RenderContext context) {
				PageFooterBand footer = report.GetBand<PageFooterBand>();
				if(footer != null) {
					y = ContentBottom;
					PlaceOnPage(footer, context);
				}
				context.PrintingSystem.AddPage(page);
			}
			void PlaceOnPage(Band band, RenderContext context) {
				float k = report.Dpi / 100f;
				band.Render(page, new PointF(report.Margins.Left * k, y), context);
				y += band.HeightF;
			}
			public void Place(Band band, RenderContext context) {
				if(page == null)
					NewPage(context);
				if(band == null)
					return;
				if(y + band.HeightF > ContentBottom && page.Bricks.Count > 0)
					NewPage(context);
				PlaceOnPage(band, context);
			}
			public void Finish(RenderContext context) {
				if(page == null)
					NewPage(context);
				ClosePage(context);
				page = null;
			}
		}
		#endregion

		#region Layout
		public void SaveLayoutToXml(Stream stream) {
			var settings = new XmlWriterSettings { Indent = true, Encoding = new System.Text.UTF8Encoding(false), CloseOutput = false };
			using(XmlWriter writer = XmlWriter.Create(stream, settings)) {
				writer.WriteStartElement("XtraReport");
				writer.WriteAttributeString("Name", Name ?? "");
				writer.WriteAttributeString("ReportUnit", ReportUnit.ToString());
				writer.WriteAttributeString("PaperKind", PaperKind.ToString());
				writer.WriteAttributeString("Landscape", Landscape.ToString());
				writer.WriteAttributeString("Margins", string.Join(",", Margins.Left, Margins.Right, Margins.Top, Margins.Bottom));
				if(DataMember != null)
					writer.WriteAttributeString("DataMember", DataMember);
				foreach(var pair in extensions) {
					writer.WriteStartElement("Extension");
					writer.WriteAttributeString("Key", pair.Key);
					writer.WriteAttributeString("Value", pair.Value);
					writer.WriteEndElement();
				}
				if(!string.IsNullOrEmpty(Watermark.Text)) {
					writer.WriteStartElement("Watermark");
					writer.WriteAttributeString("Text", Watermark.Text);
					writer.WriteEndElement();
				}
				WriteData(writer, "DataSource", DataSource);
				foreach(Parameter p in parameters) {
					writer.WriteStartElement("Parameter");
					writer.WriteAttributeString("Name", p.Name);
					writer.WriteAttributeString("Type", p.Type.FullName);
					writer.WriteAttributeString("Description", p.Description ?? "");
					writer.WriteAttributeString("Visible", p.Visible.ToString());
					if(p.Value != null) {
						if(p.Value is IConvertible)
							writer.WriteAttributeString("Value", Convert.ToString(p.Value, CultureInfo.InvariantCulture));
						else
							WriteData(writer, "Value", p.Value);
					}
					writer.WriteEndElement();
				}
				foreach(XRControl c in Controls)
					LayoutXml.WriteControl(writer, c, this);
				writer.WriteEndElement();
			}
		}
		void WriteData(XmlWriter writer, string name, object data) {
			if(data == null)
				return;
			IDataSerializer serializer = GetDataSerializer();
			if(serializer != null && serializer.CanSerialize(data, this)) {
				writer.WriteStartElement(name);
				writer.WriteAttributeString("Type", data.GetType().FullName);
				writer.WriteAttributeString("Data", serializer.Serialize(data, this));
				writer.WriteEndElement();
			}
		}
		internal object ReadData(XmlElement e) {
			IDataSerializer serializer = GetDataSerializer();
			string value = e.GetAttribute("Data"), typeName = e.GetAttribute("Type");
			return serializer != null && serializer.CanDeserialize(value, typeName, this) ? serializer.Deserialize(value, typeName, this) : null;
		}
		IDataSerializer GetDataSerializer() {
			string name;
			return extensions.TryGetValue("DataSerializationExtension", out name) ? SerializationService.GetSerializer(name) : null;
		}
		public void LoadLayoutFromXml(Stream stream) { LoadLayout(stream); }
		public void LoadLayout(Stream stream) {
			var doc = new XmlDocument();
			doc.Load(stream);
			XmlElement root = doc.DocumentElement;
			foreach(XRControl c in Controls.ToArray())
				c.Dispose();
			parameters.Clear();
			Name = root.GetAttribute("Name");
			ReportUnit = (ReportUnit)Enum.Parse(typeof(ReportUnit), root.GetAttribute("ReportUnit"));
			PaperKind = (PaperKind)Enum.Parse(typeof(PaperKind), root.GetAttribute("PaperKind"));
			Landscape = bool.Parse(root.GetAttribute("Landscape"));
			int[] m = root.GetAttribute("Margins").Split(',').Select(int.Parse).ToArray();
			Margins = new Margins(m[0], m[1], m[2], m[3]);
			DataMember = root.HasAttribute("DataMember") ? root.GetAttribute("DataMember") : null;
			foreach(XmlElement e in root.ChildNodes.OfType<XmlElement>()) {
				switch(e.Name) {
					case "Extension": extensions[e.GetAttribute("Key")] = e.GetAttribute("Value"); break;
					case "Watermark": Watermark.Text = e.GetAttribute("Text"); break;
					case "DataSource": DataSource = ReadData(e); break;
					case "Parameter":
						var p = new Parameter {
							Name = e.GetAttribute("Name"), Description = e.GetAttribute("Description"),
							Type = Type.GetType(e.GetAttribute("Type")) ?? typeof(string), Visible = bool.Parse(e.GetAttribute("Visible"))
						};
						if(e.HasAttribute("Value"))
							p.Value = Convert.ChangeType(e.GetAttribute("Value"), p.Type, CultureInfo.InvariantCulture);
						XmlElement value = e["Value"];
						if(value != null)
							p.Value = ReadData(value);
						parameters.Add(p);
						break;
					case "Control": LayoutXml.ReadControl(e, this, this); break;
				}
			}
		}
		#endregion
	}

	/// <summary>Writes and reads the controls of a layout with their bounds, style and bindings.</summary>
	static class LayoutXml {
		static string F(float v) { return v.ToString("R", CultureInfo.InvariantCulture); }
		public static void WriteControl(XmlWriter writer, XRControl c, XtraReport report) {
			writer.WriteStartElement("Control");
			writer.WriteAttributeString("Type", c.GetType().Name);
			writer.WriteAttributeString("Name", c.Name ?? "");
			writer.WriteAttributeString("Bounds", string.Join(",", F(c.LeftF), F(c.TopF), F(c.WidthF), F(c.HeightF)));
			if(c.Text != null)
				writer.WriteAttributeString("Text", c.Text);
			if(c.Font != null)
				writer.WriteAttributeString("Font", c.Font.FontFamily.Name + "," + F(c.Font.Size) + "," + (int)c.Font.Style);
			writer.WriteAttributeString("ForeColor", c.ForeColor.ToArgb().ToString(CultureInfo.InvariantCulture));
			writer.WriteAttributeString("BackColor", c.BackColor.ToArgb().ToString(CultureInfo.InvariantCulture));
			writer.WriteAttributeString("Borders", c.Borders.ToString());
			writer.WriteAttributeString("BorderWidth", F(c.BorderWidth));
			writer.WriteAttributeString("BorderDashStyle", c.BorderDashStyle.ToString());
			writer.WriteAttributeString("TextAlignment", c.TextAlignment.ToString());
			var line = c as XRLine;
			if(line != null)
				writer.WriteAttributeString("Line", line.LineDirection + "," + line.LineStyle + "," + line.LineWidth);
			var shape = c as XRShape;
			if(shape != null)
				writer.WriteAttributeString("Shape", shape.Shape.GetType().Name + "," + shape.FillColor.ToArgb() + "," + shape.Angle + "," + shape.Stretch + "," + shape.LineWidth);
			var picture = c as XRPictureBox;
			if(picture != null && picture.ImageUrl != null)
				writer.WriteAttributeString("ImageUrl", picture.ImageUrl);
			foreach(XRBinding b in c.DataBindings) {
				writer.WriteStartElement("Binding");
				writer.WriteAttributeString("PropertyName", b.PropertyName);
				writer.WriteAttributeString("DataMember", b.DataMember ?? "");
				writer.WriteAttributeString("FormatString", b.FormatString ?? "");
				var parameter = b.DataSource as Parameter;
				if(parameter != null)
					writer.WriteAttributeString("Parameter", parameter.Name);
				writer.WriteEndElement();
			}
			foreach(XRControl child in c.Controls)
				WriteControl(writer, child, report);
			writer.WriteEndElement();
		}
		public static void ReadControl(XmlElement e, XRControl parent, XtraReport report) {
			Type type = typeof(XtraReport).Assembly.GetType("DevExpress.XtraReports.UI." + e.GetAttribute("Type"), true);
			var c = (XRControl)Activator.CreateInstance(type);
			c.Name = e.GetAttribute("Name");
			float[] b = e.GetAttribute("Bounds").Split(',').Select(x => float.Parse(x, CultureInfo.InvariantCulture)).ToArray();
			c.BoundsF = new RectangleF(b[0], b[1], b[2], b[3]);
			c.Text = e.HasAttribute("Text") ? e.GetAttribute("Text") : null;
			if(e.HasAttribute("Font")) {
				string[] f = e.GetAttribute("Font").Split(',');
				c.Font = new Font(f[0], float.Parse(f[1], CultureInfo.InvariantCulture), (FontStyle)int.Parse(f[2]));
			}
			c.ForeColor = Color.FromArgb(int.Parse(e.GetAttribute("ForeColor")));
			c.BackColor = Color.FromArgb(int.Parse(e.GetAttribute("BackColor")));
			c.Borders = (BorderSide)Enum.Parse(typeof(BorderSide), e.GetAttribute("Borders"));
			c.BorderWidth = float.Parse(e.GetAttribute("BorderWidth"), CultureInfo.InvariantCulture);
			c.BorderDashStyle = (BorderDashStyle)Enum.Parse(typeof(BorderDashStyle), e.GetAttribute("BorderDashStyle"));
			c.TextAlignment = (TextAlignment)Enum.Parse(typeof(TextAlignment), e.GetAttribute("TextAlignment"));
			if(c is XRLine) {
				string[] l = e.GetAttribute("Line").Split(',');
				var line = (XRLine)c;
				line.LineDirection = (LineDirection)Enum.Parse(typeof(LineDirection), l[0]);
				line.LineStyle = (System.Drawing.Drawing2D.DashStyle)Enum.Parse(typeof(System.Drawing.Drawing2D.DashStyle), l[1]);
				line.LineWidth = int.Parse(l[2]);
			}
			if(c is XRShape) {
				string[] s = e.GetAttribute("Shape").Split(',');
				var shape = (XRShape)c;
				shape.Shape = (DevExpress.XtraPrinting.Shape.ShapeBase)Activator.CreateInstance(typeof(DevExpress.XtraPrinting.Shape.ShapeBase).Assembly.GetType("DevExpress.XtraPrinting.Shape." + s[0], true));
				shape.FillColor = Color.FromArgb(int.Parse(s[1]));
				shape.Angle = int.Parse(s[2]);
				shape.Stretch = bool.Parse(s[3]);
				shape.LineWidth = int.Parse(s[4]);
			}
			if(c is XRPictureBox && e.HasAttribute("ImageUrl"))
				((XRPictureBox)c).ImageUrl = e.GetAttribute("ImageUrl");
			c.Parent = parent;
			foreach(XmlElement child in e.ChildNodes.OfType<XmlElement>()) {
				if(child.Name == "Binding") {
					object dataSource = child.HasAttribute("Parameter") ? (object)report.Parameters[child.GetAttribute("Parameter")] : report.DataSource;
					c.DataBindings.Add(new XRBinding(child.GetAttribute("PropertyName"), dataSource, child.GetAttribute("DataMember"), child.GetAttribute("FormatString")));
				} else if(child.Name == "Control")
					ReadControl(child, c, report);
			}
		}
	}

	/// <summary>Reads the rows of a data source: data sets, tables, list sources and enumerables.</summary>
	public static class ReportDataReader {
		public static IEnumerable<object> GetRows(object dataSource, string dataMember) {
			var dataSet = dataSource as DataSet;
			if(dataSet != null) {
				string table = string.IsNullOrEmpty(dataMember) ? null : dataMember.Split('.')[0];
				dataSource = table != null && dataSet.Tables.Contains(table) ? dataSet.Tables[table] : (dataSet.Tables.Count > 0 ? dataSet.Tables[0] : null);
			}
			var dataTable = dataSource as DataTable;
			if(dataTable != null)
				return dataTable.DefaultView.Cast<object>();
			var listSource = dataSource as IListSource;
			if(listSource != null)
				return listSource.GetList().Cast<object>();
			if(dataSource is string)
				return new object[] { dataSource };
			var enumerable = dataSource as IEnumerable;
			if(enumerable != null)
				return enumerable.Cast<object>();
			return dataSource == null ? Enumerable.Empty<object>() : new object[] { dataSource };
		}
	}
}

namespace DevExpress.XtraReports.Native {
	using DevExpress.XtraReports.UI;
	public interface IDataSerializer {
		bool CanSerialize(object data, object rootComponent);
		string Serialize(object data, object rootComponent);
		bool CanDeserialize(string value, string typeName, object rootComponent);
		object Deserialize(string value, string typeName, object rootComponent);
	}
	/// <summary>Data serializers by context name, as a report's DataSerializationExtension names them.</summary>
	public static class SerializationService {
		static readonly Dictionary<string, IDataSerializer> serializers = new Dictionary<string, IDataSerializer>();
		public static void RegisterSerializer(string name, IDataSerializer serializer) { lock(serializers) serializers[name] = serializer; }
		public static IDataSerializer GetSerializer(string name) {
			lock(serializers) {
				IDataSerializer serializer;
				return serializers.TryGetValue(name, out serializer) ? serializer : null;
			}
		}
	}
	public interface INamedDataSourceContainer {
		void RegisterDataSourceName(string name, object component);
		object GetDataSource(string name);
		bool TryGetDataSourceName(object dataSource, out string name);
	}
	public class NamedDataSourceContainer : INamedDataSourceContainer {
		readonly Dictionary<string, object> byName = new Dictionary<string, object>();
		public void RegisterDataSourceName(string name, object component) { byName[name] = component; }
		public object GetDataSource(string name) {
			object value;
			return byName.TryGetValue(name, out value) ? value : null;
		}
		public bool TryGetDataSourceName(object dataSource, out string name) {
			name = byName.Where(p => p.Value == dataSource).Select(p => p.Key).FirstOrDefault();
			return name != null;
		}
	}
	/// <summary>Collects the parameters of a report with their paths.</summary>
	public class NestedParameterPathCollector {
		public IDictionary<string, Parameter> CollectParameters(XtraReport report) {
			var result = new Dictionary<string, Parameter>();
			foreach(Parameter p in report.Parameters)
				result[p.Name] = p;
			return result;
		}
	}
	/// <summary>Page build strategy for background builds on a web server: pages are announced as they are added.</summary>
	public class WebBackgroundPageBuildEngineStrategy {
		public void Build(XtraReport report, Action<Page> pageAdded) {
			EventHandler<PageAddedEventArgs> handler = (s, e) => pageAdded(e.Page);
			report.PrintingSystem.PageAdded += handler;
			try {
				report.CreateDocument();
			} finally {
				report.PrintingSystem.PageAdded -= handler;
			}
		}
	}
}

namespace DevExpress.XtraReports.Native.Parameters {
	public class ParametersDataSource {
		public ParametersDataSource(IEnumerable<Parameter> parameters) { Parameters = parameters.ToList(); }
		public IEnumerable<Parameter> Parameters { get; private set; }
	}
}

namespace DevExpress.XtraReports.Native.Data {
	using DevExpress.XtraReports.UI;
	using DevExpress.XtraReports.Native.Parameters;
	/// <summary>Finds the data sources a report uses: its own, those of bindings, and its parameters.</summary>
	public class DataSourceCollector {
		readonly XtraReport report;
		public DataSourceCollector(XtraReport report) { this.report = report; }
		public IEnumerable Collect() {
			var result = new List<object>();
			if(report.DataSource != null)
				result.Add(report.DataSource);
			foreach(XRControl c in report.AllControls())
				foreach(XRBinding b in c.DataBindings)
					if(b.DataSource != null && !(b.DataSource is Parameter) && !result.Contains(b.DataSource))
						result.Add(b.DataSource);
			result.Add(new ParametersDataSource(report.Parameters));
			return result;
		}
	}
}
