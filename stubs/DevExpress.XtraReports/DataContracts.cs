// Stand-in for the report service's data contracts: ids, build, print and export arguments and states, designer edit actions, field-list and wizard contracts.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing.Drawing2D;
using System.Globalization;
using System.Linq;
using System.Reflection;
using System.Runtime.Serialization;
using DevExpress.Data.Browsing.Design;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.UI;

namespace DevExpress.Xpf.Printing.ServiceModel.DataContracts {
	/// <summary>An id carried as a string; equal when the strings are equal.</summary>
	[DataContract]
	public abstract class ObjectId {
		protected ObjectId() { }
		protected ObjectId(string value) { Value = value; }
		[DataMember]
		public string Value { get; set; }
		public override bool Equals(object obj) { return obj != null && obj.GetType() == GetType() && ((ObjectId)obj).Value == Value; }
		public override int GetHashCode() { return Value == null ? 0 : Value.GetHashCode(); }
		public override string ToString() { return Value; }
	}
	[DataContract]
	public class DocumentId : ObjectId {
		public DocumentId() { }
		public DocumentId(string value) : base(value) { }
		public static DocumentId GenerateNew() { return new DocumentId(Guid.NewGuid().ToString("N")); }
	}
	[DataContract]
	public class ExportId : ObjectId {
		public ExportId() { }
		public ExportId(string value) : base(value) { }
		public static ExportId GenerateNew() { return new ExportId(Guid.NewGuid().ToString("N")); }
	}
	/// <summary>Names the report to create: a report name or type name.</summary>
	[DataContract]
	public class InstanceIdentity {
		public InstanceIdentity() { }
		public InstanceIdentity(string value) { Value = value; }
		[DataMember]
		public string Value { get; set; }
		public override string ToString() { return Value; }
	}
	public enum PageCompatibility { Silverlight, WPF }
	public enum TaskStatus { InProgress, Complete, Fault }
	[DataContract]
	public class ServiceFault {
		[DataMember] public string Message { get; set; }
		[DataMember] public string FullMessage { get; set; }
	}
	[DataContract]
	public class BuildStatus {
		[DataMember] public TaskStatus Status { get; set; }
		[DataMember] public int ProgressPosition { get; set; }
		[DataMember] public int PageCount { get; set; }
		[DataMember] public ServiceFault Fault { get; set; }
	}
	[DataContract]
	public class DocumentData {
		[DataMember] public string DocumentName { get; set; }
		[DataMember] public int PageCount { get; set; }
		[DataMember] public string SerializedPageData { get; set; }
		[DataMember] public string SerializedWatermark { get; set; }
		[DataMember] public ExportFormat[] AvailableExportFormats { get; set; }
	}
	/// <summary>
	/// This stub has only three formats, while the DevExpress enum also has others such as Pdf, Xls
	/// and Rtf.
	/// </summary>
	public enum ExportFormat { Txt, Csv, Htm }
	public enum ExportOptionKind { None, TextSeparator, CsvSeparator }
	[DataContract]
	public class DocumentExportArgs {
		[DataMember] public ExportFormat Format { get; set; }
		[DataMember] public ExportOptionKind OptionKind { get; set; }
		[DataMember] public string OptionValue { get; set; }
	}
	[DataContract]
	public class ExportStatus {
		[DataMember] public TaskStatus Status { get; set; }
		[DataMember] public int ProgressPosition { get; set; }
		[DataMember] public ServiceFault Fault { get; set; }
	}
	[DataContract]
	public class PrintStatus {
		[DataMember] public TaskStatus Status { get; set; }
		[DataMember] public int ProgressPosition { get; set; }
		[DataMember] public ServiceFault Fault { get; set; }
	}
}

namespace DevExpress.XtraReports.ServiceModel.DataContracts {
	using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
	[DataContract]
	public class PrintId : ObjectId {
		public PrintId() { }
		public PrintId(string value) : base(value) { }
		public static PrintId GenerateNew() { return new PrintId(Guid.NewGuid().ToString("N")); }
	}
	[DataContract]
	public class ReportSessionId : ObjectId {
		public ReportSessionId() { }
		public ReportSessionId(string value) : base(value) { }
		public static ReportSessionId GenerateNew() { return new ReportSessionId(Guid.NewGuid().ToString("N")); }
	}
	[DataContract]
	public class DataSourceId : ObjectId {
		public DataSourceId() { }
		public DataSourceId(string value) : base(value) { }
		public static DataSourceId GenerateNew() { return new DataSourceId(Guid.NewGuid().ToString("N")); }
	}
	[DataContract]
	public class ReportParameter {
		[DataMember] public string Name { get; set; }
		[DataMember] public string Path { get; set; }
		[DataMember] public string Description { get; set; }
		[DataMember] public bool Visible { get; set; }
		[DataMember] public object Value { get; set; }
	}
	[DataContract]
	public class ReportParameterContainer {
		[DataMember] public ReportParameter[] Parameters { get; set; }
		[DataMember] public bool ShouldRequestParameters { get; set; }
	}
	[DataContract]
	public class ReportBuildArgs {
		[DataMember] public ReportParameter[] Parameters { get; set; }
		[DataMember] public string SerializedPageData { get; set; }
		[DataMember] public string SerializedWatermark { get; set; }
	}
	[DataContract]
	public class ReportDesignerPage {
		[DataMember] public ReportSessionId ReportSessionId { get; set; }
		[DataMember] public string Markup { get; set; }
	}
	[DataContract]
	public class XRBindingProxy {
		[DataMember] public DataSourceId DataSource { get; set; }
		[DataMember] public string DataMember { get; set; }
	}
	public static class XRBindingHelper {
		public static string SaveToString(DataSourceId dataSourceId, IXRBinding binding) {
			return (dataSourceId == null ? string.Empty : dataSourceId.Value) + "|" + binding.DataMember;
		}
	}
	[DataContract]
	public class FieldInfo {
		[DataMember] public TypeSpecifics Specifics { get; set; }
		[DataMember] public XRBindingProxy Binding { get; set; }
	}
	public enum ShapeKind { Arrow, Brace, Bracket, Cross, Ellipse, Line, Polygon, Rectangle, Star }
	[DataContract]
	public class ShapeSpecifics {
		[DataMember] public ShapeKind ShapeKind { get; set; }
		[DataMember] public int NumberOfSides { get; set; }
		[DataMember] public int StarPointCount { get; set; }
		[DataMember] public int FillColorARGB { get; set; }
		[DataMember] public int Angle { get; set; }
		[DataMember] public bool StretchShape { get; set; }
		[DataMember] public int LineWidth { get; set; }
		[DataMember] public int Fillet { get; set; }
	}
	[DataContract]
	public class LineSpecifics {
		[DataMember] public LineDirection LineDirection { get; set; }
		[DataMember] public DashStyle LineStyle { get; set; }
		[DataMember] public int LineWidth { get; set; }
		[DataMember] public int ColorARGB { get; set; }
	}
	public static class XRLineSpecificsHelper {
		public static string Combine(LineDirection direction, DashStyle style, int width, int argb) {
			return string.Join(";", direction, style, width.ToString(CultureInfo.InvariantCulture), argb.ToString(CultureInfo.InvariantCulture));
		}
	}
	public static class XRShapeSpecificsHelper {
		public static string Combine(string shapeName, int fillArgb, int angle, bool stretch, int lineWidth, int fillet, int starPointCount, int numberOfSides) {
			return string.Join(";", shapeName, fillArgb, angle, stretch, lineWidth, fillet, starPointCount, numberOfSides);
		}
	}

	/// <summary>Derived actions are known to the serializer through the known-type provider.</summary>
	[DataContract, KnownType("GetKnownTypes")]
	public abstract class EditActionBase {
		[DataMember] public string ControlName { get; set; }
		static IEnumerable<Type> GetKnownTypes() {
			return DevExpress.Xpf.Printing.ServiceKnownTypeProvider.GetKnownTypes(null).Where(t => typeof(EditActionBase).IsAssignableFrom(t));
		}
	}
	[DataContract] public class ExecuteCommandAction : EditActionBase { [DataMember] public string[] ControlNames { get; set; } }
	[DataContract] public class AlignBottomCommandAction : ExecuteCommandAction { }
	[DataContract] public class AlignHorizontalCenterCommandAction : ExecuteCommandAction { }
	[DataContract] public class AlignInHeightCommandAction : ExecuteCommandAction { }
	[DataContract] public class AlignInSizeCommandAction : ExecuteCommandAction { }
	[DataContract] public class AlignInWidthCommandAction : ExecuteCommandAction { }
	[DataContract] public class AlignLeftCommandAction : ExecuteCommandAction { }
	[DataContract] public class AlignRightCommandAction : ExecuteCommandAction { }
	[DataContract] public class AlignTopCommandAction : ExecuteCommandAction { }
	[DataContract] public class AlignVerticalCenterCommandAction : ExecuteCommandAction { }
	[DataContract] public class BringToFrontCommandAction : ExecuteCommandAction { }
	[DataContract] public class SendToBackCommandAction : ExecuteCommandAction { }
	[DataContract] public class DecreaseHorizontalSpacingCommandAction : ExecuteCommandAction { }
	[DataContract] public class DecreaseVerticalSpacingCommandAction : ExecuteCommandAction { }
	[DataContract] public class IncreaseHorizontalSpacingCommandAction : ExecuteCommandAction { }
	[DataContract] public class IncreaseVerticalSpacingCommandAction : ExecuteCommandAction { }
	[DataContract] public class EqualSpacingHorizontallyCommandAction : ExecuteCommandAction { }
	[DataContract] public class EqualSpacingVerticallyCommandAction : ExecuteCommandAction { }
	[DataContract] public class RemoveHorizontalSpacingCommandAction : ExecuteCommandAction { }
	[DataContract] public class RemoveVerticalSpacingCommandAction : ExecuteCommandAction { }
	[DataContract] public class LayoutCenterHorizontallyCommandAction : ExecuteCommandAction { }
	[DataContract] public class LayoutCenterVerticallyCommandAction : ExecuteCommandAction { }
	[DataContract]
	public class AssignPropertyAction : EditActionBase {
		[DataMember] public string PropertyName { get; set; }
		[DataMember] public object Value { get; set; }
	}
	[DataContract] public class AssignColorPropertyAction : AssignPropertyAction { }
	[DataContract] public class AssignWatermarkAction : EditActionBase { [DataMember] public string Watermark { get; set; } }
	[DataContract] public class AssignXRBindingAction : EditActionBase { [DataMember] public XRBindingProxy Binding { get; set; } }
	[DataContract]
	public class CallMethodAction : EditActionBase {
		[DataMember] public string MethodName { get; set; }
		[DataMember] public object[] Arguments { get; set; }
	}
	[DataContract]
	public class ChangeFontAction : EditActionBase {
		[DataMember] public string FontFamilyName { get; set; }
		[DataMember] public float? FontSize { get; set; }
		[DataMember] public int? FontStyle { get; set; }
	}
	[DataContract] public class ChangeImageAction : EditActionBase { [DataMember] public byte[] Image { get; set; } }
	[DataContract] public class ChangePageSettingsAction : EditActionBase { [DataMember] public string SerializedPageData { get; set; } }
	[DataContract]
	public class ChangeParentAction : EditActionBase {
		[DataMember] public string ParentName { get; set; }
		[DataMember] public float Left { get; set; }
		[DataMember] public float Top { get; set; }
	}
	[DataContract]
	public class ChangeReportMarginsAction : EditActionBase {
		[DataMember] public int LeftChange { get; set; }
		[DataMember] public int RightChange { get; set; }
	}
	[DataContract] public class ChangeTextAlignmentAction : EditActionBase { [DataMember] public TextAlignment TextAlignment { get; set; } }
	[DataContract] public class ChangeShapeAction : EditActionBase { [DataMember] public ShapeSpecifics ShapeSpecifics { get; set; } }
	[DataContract] public class ChangeLineAction : EditActionBase { [DataMember] public LineSpecifics LineSpecifics { get; set; } }
	[DataContract] public class ChangeBordersAction : EditActionBase { [DataMember] public BorderSide BorderSide { get; set; } }
	[DataContract] public class ChangeBordersWidthAction : EditActionBase { [DataMember] public float BorderWidth { get; set; } }
	[DataContract] public class ChangeBordersDashStyleAction : EditActionBase { [DataMember] public BorderDashStyle BorderDashStyle { get; set; } }
	[DataContract] public class ChangeDataSourceAction : EditActionBase { [DataMember] public string DataSourceName { get; set; } }
	[DataContract] public class DeleteControlAction : EditActionBase { }
	[DataContract]
	public class MoveControlAction : EditActionBase {
		[DataMember] public float OffsetX { get; set; }
		[DataMember] public float OffsetY { get; set; }
	}
	[DataContract]
	public class ResizeControlAction : EditActionBase {
		[DataMember] public float OffsetX { get; set; }
		[DataMember] public float OffsetY { get; set; }
		[DataMember] public float WidthChange { get; set; }
		[DataMember] public float HeightChange { get; set; }
	}
	[DataContract]
	public class DropFieldAction : EditActionBase {
		[DataMember] public string ParentName { get; set; }
		[DataMember] public float Left { get; set; }
		[DataMember] public float Top { get; set; }
		[DataMember] public FieldInfo FieldInfo { get; set; }
		[DataMember] public FieldInfo[] CellFieldInfos { get; set; }
	}
}

namespace DevExpress.Printing.Core {
	public enum FieldListNodeSpecifics { String, NumericString, Number, Date, DateTime, Time, Page, PageofTotal, PageXofY, Checkbox, CheckBox, Expression, Image, VLine, Shape }
}

namespace DevExpress.Printing.ServiceModel.DataContracts {
	using DevExpress.Printing.Core;
	using DevExpress.XtraReports.ServiceModel.DataContracts;
	[DataContract]
	public class DropControlAction : EditActionBase {
		[DataMember] public string ParentName { get; set; }
		[DataMember] public float Left { get; set; }
		[DataMember] public float Top { get; set; }
		[DataMember] public FieldListNodeSpecifics Specifics { get; set; }
	}
}

namespace DevExpress.Data.XtraReports.ServiceModel.DataContracts {
	using DevExpress.XtraReports.ServiceModel.DataContracts;
	[DataContract]
	public class PropertyDescriptorProxy {
		[DataMember] public string Name { get; set; }
		[DataMember] public string DisplayName { get; set; }
		[DataMember] public string TypeName { get; set; }
		[DataMember] public bool IsList { get; set; }
		public static PropertyDescriptorProxy CreateFrom(PropertyDescriptor property) {
			return new PropertyDescriptorProxy {
				Name = property.Name,
				DisplayName = property.DisplayName,
				TypeName = property.PropertyType.FullName,
				IsList = property.PropertyType != typeof(string) && typeof(System.Collections.IEnumerable).IsAssignableFrom(property.PropertyType)
			};
		}
	}
	[DataContract]
	public class DataSourceInformation {
		[DataMember] public DataSourceId Id { get; set; }
		[DataMember] public TypeSpecifics Specifics { get; set; }
	}
}

namespace DevExpress.Xpf.Printing.XamlExport {
	using System.Text;
	using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
	public enum XamlCompatibility { Silverlight, WPF }
	/// <summary>Writes a page, or a report's design surface, as a XAML canvas of positioned text blocks and shapes.</summary>
	public static class XamlPageExporter {
		static string F(float v) { return v.ToString("0.##", CultureInfo.InvariantCulture); }
		static string E(string s) { return System.Security.SecurityElement.Escape(s ?? string.Empty); }
		static string Root(PageCompatibility compatibility) {
			return compatibility == PageCompatibility.WPF ? "http://schemas.microsoft.com/winfx/2006/xaml/presentation" : "http://schemas.microsoft.com/client/2007";
		}
		public static string Export(Page page, PageCompatibility compatibility) {
			float k = 96f / page.Dpi;
			var sb = new StringBuilder();
			sb.AppendFormat("<Canvas xmlns=\"{0}\" Width=\"{1}\" Height=\"{2}\" Tag=\"{3}\">", Root(compatibility), F(page.PageSize.Width * k), F(page.PageSize.Height * k), page.Index);
			if(page.WatermarkText != null)
				sb.AppendFormat("<TextBlock Opacity=\"0.5\" Text=\"{0}\"/>", E(page.WatermarkText));
			foreach(Brick b in page.Bricks) {
				string position = string.Format("Canvas.Left=\"{0}\" Canvas.Top=\"{1}\" Width=\"{2}\" Height=\"{3}\"", F(b.Rect.X * k), F(b.Rect.Y * k), F(b.Rect.Width * k), F(b.Rect.Height * k));
				if(b.Text != null)
					sb.AppendFormat("<TextBlock x:Name=\"{0}\" {1} Text=\"{2}\" FontFamily=\"{3}\" FontSize=\"{4}\" Foreground=\"#{5:X8}\" xmlns:x=\"http://schemas.microsoft.com/winfx/2006/xaml\"/>",
						E(b.Name), position, E(b.Text), E(b.FontName), F(b.FontSize * 96f / 72f), b.ForeColor.ToArgb());
				else if(b.Image != null)
					sb.AppendFormat("<Image {0} Tag=\"{1}\"/>", position, Convert.ToBase64String(b.Image));
				else
					sb.AppendFormat("<Rectangle {0} Tag=\"{1}\" Stroke=\"#{2:X8}\"/>", position, b.Kind, b.ForeColor.ToArgb());
			}
			sb.Append("</Canvas>");
			return sb.ToString();
		}
		/// <summary>The design surface: bands stacked, each control with its bounds and the custom properties the caller adds.</summary>
		public static string ExportDesignSurface(XtraReport report, XamlCompatibility compatibility, Action<XRControl, IDictionary<string, object>> fillProperties) {
			float k = 96f / report.Dpi;
			var sb = new StringBuilder();
			sb.AppendFormat("<Canvas xmlns=\"{0}\" Width=\"{1}\" Tag=\"{2}\">", Root(compatibility == XamlCompatibility.WPF ? PageCompatibility.WPF : PageCompatibility.Silverlight), F(report.PageSizeF.Width * k), E(report.Name));
			float top = 0;
			foreach(Band band in report.Bands) {
				sb.AppendFormat("<Canvas Tag=\"{0}\" Canvas.Top=\"{1}\" Height=\"{2}\">", E(band.Name), F(top * k), F(band.HeightF * k));
				foreach(XRControl control in band.AllControls())
					WriteDesignControl(sb, control, k, fillProperties);
				sb.Append("</Canvas>");
				top += band.HeightF;
			}
			sb.Append("</Canvas>");
			return sb.ToString();
		}
		static void WriteDesignControl(StringBuilder sb, XRControl control, float k, Action<XRControl, IDictionary<string, object>> fillProperties) {
			var properties = new SortedDictionary<string, object>();
			PrintingSystemBase ps = control.RootReport.PrintingSystem;
			var binding = ps.GetService<DevExpress.Xpf.Printing.Native.IClientBindingExportHelper>();
			if(binding != null && binding.CanBindOnClient(control))
				properties["Binding"] = binding.SaveToStringDefaultClientBinding(control);
			var shape = ps.GetService<DevExpress.Xpf.Printing.Native.IClientXRShapeExportService>();
			if(shape != null && shape.IsShape(control))
				properties["Shape"] = shape.GetShapeProperties(control);
			var line = ps.GetService<DevExpress.Xpf.Printing.Native.IClientXRLineExportService>();
			if(line != null && line.IsLine(control))
				properties["Line"] = line.GetLineProperties(control);
			fillProperties(control, properties);
			sb.AppendFormat("<Border Tag=\"{0}\" Canvas.Left=\"{1}\" Canvas.Top=\"{2}\" Width=\"{3}\" Height=\"{4}\" BorderThickness=\"{5}\" Foreground=\"#{6:X8}\" Background=\"#{7:X8}\" FontFamily=\"{8}\" FontSize=\"{9}\" TextAlignment=\"{10}\" Text=\"{11}\"",
				E(control.GetType().Name + ":" + control.Name), F(control.LeftF * k), F(control.TopF * k), F(control.WidthF * k), F(control.HeightF * k),
				control.Borders == BorderSide.None ? "0" : F(control.BorderWidth), control.ForeColor.ToArgb(), control.BackColor.ToArgb(),
				E(control.GetEffectiveFont().FontFamily.Name), F(control.GetEffectiveFont().Size * 96f / 72f), control.TextAlignment, E(control.Text));
			foreach(var pair in properties)
				sb.AppendFormat(" {0}=\"{1}\"", E(pair.Key), E(Convert.ToString(pair.Value, CultureInfo.InvariantCulture)));
			sb.Append("/>");
		}
	}
}

namespace DevExpress.Xpf.Printing {
	using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
	using DevExpress.XtraReports.ServiceModel.DataContracts;
	/// <summary>The types a data contract serializer of the service must know.</summary>
	public static class ServiceKnownTypeProvider {
		static readonly List<Type> knownTypes = new List<Type>();
		static ServiceKnownTypeProvider() {
			Assembly assembly = typeof(ServiceKnownTypeProvider).Assembly;
			Register(assembly.GetTypes().Where(t => t.IsPublic && !t.IsAbstract && !t.IsGenericTypeDefinition && t.IsDefined(typeof(DataContractAttribute), false)));
			Register(new[] { typeof(TextAlignment), typeof(BorderSide), typeof(BorderDashStyle), typeof(ExportFormat), typeof(PageCompatibility), typeof(TypeSpecifics), typeof(DevExpress.Printing.Core.FieldListNodeSpecifics) });
		}
		public static void Register(IEnumerable<Type> types) {
			lock(knownTypes)
				foreach(Type type in types)
					if(!knownTypes.Contains(type))
						knownTypes.Add(type);
		}
		public static void Register<T>() { Register(new[] { typeof(T) }); }
		public static bool IsRegistered(Type type) { lock(knownTypes) return knownTypes.Contains(type); }
		public static IEnumerable<Type> GetKnownTypes(ICustomAttributeProvider provider) { lock(knownTypes) return knownTypes.ToArray(); }
	}
}
