/*
 * Keys for the dashboard viewer's localizable messages about the browser and XML files.
 */
namespace DevExpress.XtraDashboard.Web {
    public enum DashboardViewerStringId {
        IncompatibleBrowser,
        InvalidXmlFilePath,
        InvalidXmlFile
    }
}
