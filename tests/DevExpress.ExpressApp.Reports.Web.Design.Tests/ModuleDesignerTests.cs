/*
 * Creates the reports web module through the designer host over a temporary web project and
 * expects the two report skins to appear in its Glass theme folder.
 */
using System;
using System.IO;
using System.Linq;
using DevExpress.ExpressApp.Reports.Web;
using ExpressAppDesignerHost;
using Xunit;

namespace DevExpress.ExpressApp.Reports.Web.Design.Tests {
    public class ModuleDesignerTests {
        [Fact]
        public void AddingTheModulePutsItsSkinsIntoTheWebProjectsTheme() {
            string webProject = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
            string theme = Path.Combine(webProject, "App_Themes", "Glass");
            Directory.CreateDirectory(theme);
            try {
                new DesignerHost(new Type[0], webProject).CreateComponent(typeof(ReportsWebModule));
                // Ordinal sorting makes the comparison independent of the order the file system
                // lists files in.
                Assert.Equal(new[] { "ReportToolbar.skin", "ReportViewer.skin" }, Directory.GetFiles(theme).Select(Path.GetFileName).OrderBy(n => n, StringComparer.Ordinal).ToArray());
            }
            finally {
                Directory.Delete(webProject, true);
            }
        }
    }
}
