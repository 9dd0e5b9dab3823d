/*
 * Defines the dashboard viewer's image set. Three named sprite images are exposed as
 * designer-persisted ImageProperties, and PopulateImageInfoList registers each name with its pixel
 * size and, for two of them, localized text. The image resources are looked up in the assembly of
 * ASPxDashboardViewer under the path prefix that GetResourceImagePath returns.
 */
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.DashboardCommon.Localization;
using DevExpress.Web.ASPxClasses;
using DevExpress.Web.ASPxClasses.Internal;
using System.Web.UI.WebControls;

namespace DevExpress.XtraDashboard.Web {
    public class DashboardViewerImages : ImagesBase {
        /// <summary>
        /// These names are the keys that GetImage uses and the names registered in
        /// PopulateImageInfoList, so a property and its list entry must use the same constant.
        /// </summary>
        internal const string DrillUpName = "dbvDrillUp";
        internal const string ClearMasterFilterName = "dbvCMFilter";
        internal const string OtherElementsFilterName = "dbvCMOthers";
        internal const string LoadingName = "dbvLoading";

        public DashboardViewerImages(ISkinOwner owner) : base(owner){ }

        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content), NotifyParentProperty(true),
        System.ComponentModel.Category("Images"), System.Web.UI.PersistenceMode(System.Web.UI.PersistenceMode.InnerProperty), AutoFormatEnable]
        public ImageProperties DrillUp { get { return GetImage(DrillUpName); } }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content), NotifyParentProperty(true),
        System.ComponentModel.Category("Images"), System.Web.UI.PersistenceMode(System.Web.UI.PersistenceMode.InnerProperty), AutoFormatEnable]
        public ImageProperties ClearMasterFilter { get { return GetImage(ClearMasterFilterName); } }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content), NotifyParentProperty(true),
        System.ComponentModel.Category("Images"), System.Web.UI.PersistenceMode(System.Web.UI.PersistenceMode.InnerProperty), AutoFormatEnable]
        public ImageProperties OtherElements { get { return GetImage(OtherElementsFilterName); } }
        protected override void PopulateImageInfoList(List<ImageInfo> list) {
            // DrillUp is 11 by 14 pixels and the other two are 16 by 16. The text is passed as a
            // lambda, so the localized string is fetched only when it is needed.
            list.Add(new ImageInfo(DrillUpName, ImageFlags.SpriteImage, 11, 14, () => DashboardLocalizer.GetString(DashboardStringId.DrillUp)));
            list.Add(new ImageInfo(ClearMasterFilterName, ImageFlags.SpriteImage, 16, 16, () => DashboardLocalizer.GetString(DashboardStringId.ClearMasterFilter)));
            // OtherElements is registered without any text.
            list.Add(new ImageInfo(OtherElementsFilterName, ImageFlags.SpriteImage, 16, 16));
        }
        protected override System.Type GetResourceType() {
            return typeof(ASPxDashboardViewer);
        }
        /// <summary>
        /// The returned prefix is the path under which the image resources are found.
        /// </summary>
        protected override string GetResourceImagePath() {
            return "DevExpress.XtraDashboard.Web.Images.";
        }
    }
}
