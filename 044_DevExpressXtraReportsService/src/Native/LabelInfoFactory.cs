/*
 * Builds a LabelInfo from a report model's custom label information, copying its size, pitches and
 * margins one for one; nothing else on the model is read.
 */
using DevExpress.Data.XtraReports.Wizard;
using DevExpress.XtraReports.Wizards;

namespace DevExpress.XtraReports.Service.Native {
    class LabelInfoFactory {
        public LabelInfo Create(ReportModel model) {
            LabelInfo info = new LabelInfo();
            info.LabelWidth = model.CustomLabelInformation.Width;
            info.LabelHeight = model.CustomLabelInformation.Height;
            info.VPitch = model.CustomLabelInformation.VerticalPitch;
            info.HPitch = model.CustomLabelInformation.HorizontalPitch;
            info.TopMargin = model.CustomLabelInformation.TopMargin;
            info.SideMargin = model.CustomLabelInformation.SideMargin;

            return info;
        }
    }
}
