/*
 * Builds report layouts from wizard choices. ReportInfoFactory turns a wizard model into a title,
 * columns and sizes scaled by dpi, and WizardComponentFactory creates controls named by
 * XRNameCreationService. ReportBuilder lays out a title, captions and bound fields on a report.
 * LabelReportBuilder sets paper, margins and one label cell from label data and a paper list. Each
 * builder adds its bands to the report it was given and sets that report's data member or paper
 * settings in Execute.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using DevExpress.Data.XtraReports.DataProviders;
using DevExpress.Data.XtraReports.Labels;
using DevExpress.Data.XtraReports.Wizard;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.UI;
using DevExpress.XtraReports.Wizards;

namespace DevExpress.XtraReports.Service.Native.Wizards {
    /// <summary>
    /// What a standard wizard report shows: a title and the chosen columns, sized in report units.
    /// </summary>
    public class ReportInfo {
        public string Title { get; set; }
        public ColumnInfo[] Columns { get; set; }
        public string DataMember { get; set; }
        public float PageWidth { get; set; }
        public float RowHeight { get; set; }
    }

    public class ReportInfoFactory {
        /// <summary>
        /// The title falls back from the model's title to the data member's name, then to the data
        /// source name; missing columns become an empty array.
        /// </summary>
        public ReportInfo Create(ReportModel model, float dpi) {
            Size paper = DevExpress.XtraPrinting.Native.PageSizeInfo.GetPageSize(PaperKind.Letter);
            return new ReportInfo {
                Title = string.IsNullOrEmpty(model.ReportTitle) ? (model.DataMemberName != null ? model.DataMemberName.Name : model.DataSourceName) : model.ReportTitle,
                Columns = model.Columns ?? new ColumnInfo[0],
                DataMember = model.DataMemberName != null ? model.DataMemberName.Name : null,
                PageWidth = (paper.Width - 200) * dpi / 100f,
                RowHeight = 25 * dpi / 100f
            };
        }
    }

    /// <summary>
    /// Names new components as a designer would: type name without "XR", lower case first, and a
    /// number not used yet.
    /// </summary>
    public class XRNameCreationService {
        readonly IDesignerHost designerHost;
        /// <summary>
        /// One counter per base name, kept for this instance only, so names are unique only among
        /// those it created.
        /// </summary>
        readonly Dictionary<string, int> counters = new Dictionary<string, int>();

        public XRNameCreationService(IDesignerHost designerHost) {
            this.designerHost = designerHost;
        }
        public string CreateName(Type componentType) {
            // XRLabel becomes xrLabel1, then xrLabel2; a type without the prefix, such as
            // DetailBand, becomes xrDetailBand1.
            string baseName = componentType.Name.StartsWith("XR") ? componentType.Name.Substring(2) : componentType.Name;
            baseName = "xr" + baseName;
            int counter;
            // A missing key leaves counter at 0, so the first name of each kind ends in 1.
            counters.TryGetValue(baseName, out counter);
            counters[baseName] = ++counter;
            return baseName + counter;
        }
    }

    public class WizardComponentFactory : IDisposable {
        readonly XRNameCreationService nameCreationService;
        public WizardComponentFactory(XRNameCreationService nameCreationService) {
            this.nameCreationService = nameCreationService;
        }
        public T Create<T>() where T : XRControl, new() {
            var component = new T();
            component.Name = nameCreationService.CreateName(typeof(T));
            return component;
        }
        public void Dispose() {
        }
    }

    /// <summary>
    /// Lays out a standard report: the title in the report header, column captions in the page
    /// header, and one bound label a column in the detail band.
    /// </summary>
    public class ReportBuilder {
        readonly XtraReport report;
        readonly WizardComponentFactory componentFactory;
        readonly ReportInfo reportInfo;

        public ReportBuilder(XtraReport report, WizardComponentFactory componentFactory, ReportInfo reportInfo) {
            this.report = report;
            this.componentFactory = componentFactory;
            this.reportInfo = reportInfo;
        }

        public void Execute() {
            report.DataMember = reportInfo.DataMember;
            var reportHeader = componentFactory.Create<ReportHeaderBand>();
            // The report header is two rows tall, and its title spans the full page width.
            reportHeader.HeightF = reportInfo.RowHeight * 2;
            var title = componentFactory.Create<XRLabel>();
            title.Text = reportInfo.Title;
            title.Font = new Font("Times New Roman", 20f, FontStyle.Bold);
            title.BoundsF = new RectangleF(0, 0, reportInfo.PageWidth, reportInfo.RowHeight * 2);
            title.Parent = reportHeader;
            reportHeader.Parent = report;

            var pageHeader = componentFactory.Create<PageHeaderBand>();
            pageHeader.HeightF = reportInfo.RowHeight;
            var detail = componentFactory.Create<DetailBand>();
            detail.HeightF = reportInfo.RowHeight;
            // Taking at least 1 avoids dividing by zero; with no columns the loop is skipped and
            // the page header and detail bands are added empty.
            int count = Math.Max(1, reportInfo.Columns.Length);
            // Columns share the width evenly: 650 over 4 columns gives 162.5 each, with column i
            // starting at 162.5 times i in both bands.
            float width = reportInfo.PageWidth / count;
            for(int i = 0; i < reportInfo.Columns.Length; i++) {
                ColumnInfo column = reportInfo.Columns[i];
                var caption = componentFactory.Create<XRLabel>();
                caption.Text = column.DisplayName ?? column.Name;
                caption.Borders = BorderSide.Bottom;
                caption.BoundsF = new RectangleF(i * width, 0, width, reportInfo.RowHeight);
                caption.Parent = pageHeader;
                var field = componentFactory.Create<XRLabel>();
                field.BoundsF = new RectangleF(i * width, 0, width, reportInfo.RowHeight);
                // The field is bound to the column under the data member, so data member Items and
                // column Price give Items.Price; with no data member, the column name alone is
                // used.
                string member = reportInfo.DataMember != null ? reportInfo.DataMember + "." + column.Name : column.Name;
                // The binding takes the report's data source as it is when Execute runs.
                field.DataBindings.Add(new XRBinding("Text", report.DataSource, member));
                field.Parent = detail;
            }
            // The header and detail bands join the report after their labels are in place.
            pageHeader.Parent = report;
            detail.Parent = report;
        }
    }

    public class PaperKindItem {
        public PaperKindItem(string name, Size size, int id, PaperKind kind) {
            Name = name;
            Size = size;
            ID = id;
            Kind = kind;
        }
        public string Name { get; private set; }
        public Size Size { get; private set; }
        public int ID { get; private set; }
        public PaperKind Kind { get; private set; }
    }

    /// <summary>
    /// The paper kinds a label report may use, with the chosen one by id.
    /// </summary>
    public class PaperKindList : List<PaperKindItem> {
        public PaperKindList(float dpi) {
            Dpi = dpi;
        }
        public float Dpi { get; private set; }
        public int CurrentID { get; set; }
        public PaperKindItem Current {
            // Returns the item with CurrentID, or the first item when none matches; it is null
            // only for an empty list.
            get { return this.FirstOrDefault(i => i.ID == CurrentID) ?? this.FirstOrDefault(); }
        }
    }

    public class LabelProductRepositoryFactory {
        public ILabelProductRepository Create() {
            return new LabelProductRepository();
        }
    }

    /// <summary>
    /// Lays out a label report: the chosen paper with the label margins, and a detail band of one
    /// label's pitch holding a label of the label's size.
    /// </summary>
    public class LabelReportBuilder {
        readonly XtraReport report;
        readonly WizardComponentFactory componentFactory;
        readonly LabelInfo labelInfo;
        readonly PaperKindList paperKindList;

        public LabelReportBuilder(XtraReport report, WizardComponentFactory componentFactory, LabelInfo labelInfo, PaperKindList paperKindList) {
            this.report = report;
            this.componentFactory = componentFactory;
            this.labelInfo = labelInfo;
            this.paperKindList = paperKindList;
        }

        public void Execute() {
            PaperKindItem paper = paperKindList.Current;
            // With an empty paper list the report keeps its paper kind, but the margins and label
            // cell are still set.
            if(paper != null)
                report.PaperKind = paper.Kind;
            // Label margins are converted from the list's dpi units to hundredths and rounded: a
            // side margin of 50.8 at dpi 254 gives 20. The side margin is used left and right, and
            // the top margin top and bottom.
            float toHundredths = 100f / paperKindList.Dpi;
            int side = (int)Math.Round(labelInfo.SideMargin * toHundredths);
            int top = (int)Math.Round(labelInfo.TopMargin * toHundredths);
            report.Margins = new Margins(side, side, top, top);
            var detail = componentFactory.Create<DetailBand>();
            // The band is one vertical pitch tall, or the label height if that is larger, so the
            // label at the band's origin always fits.
            detail.HeightF = Math.Max(labelInfo.VPitch, labelInfo.LabelHeight);
            var label = componentFactory.Create<XRLabel>();
            label.BoundsF = new RectangleF(0, 0, labelInfo.LabelWidth, labelInfo.LabelHeight);
            label.Parent = detail;
            detail.Parent = report;
        }
    }
}
