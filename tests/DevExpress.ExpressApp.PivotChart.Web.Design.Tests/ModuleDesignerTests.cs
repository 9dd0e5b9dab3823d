/*
 * Creates the pivot chart web module through the designer host over a temporary web project whose
 * Glass theme folder exists beforehand, and expects that folder to end up holding one skin file.
 */
using System;
using System.IO;
using System.Linq;
using DevExpress.ExpressApp.PivotChart.Web;
using ExpressAppDesignerHost;
using Xunit;

namespace DevExpress.ExpressApp.PivotChart.Web.Design.Tests {
    public class ModuleDesignerTests {
        [Fact]
        public void AddingTheModulePutsItsSkinsIntoTheWebProjectsTheme() {
            string webProject = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
            string theme = Path.Combine(webProject, "App_Themes", "Glass");
            Directory.CreateDirectory(theme);
            try {
                new DesignerHost(new Type[0], webProject).CreateComponent(typeof(PivotChartWebModule));
                Assert.Equal(new[] { "ASPxPivotGrid.skin" }, Directory.GetFiles(theme).Select(Path.GetFileName).OrderBy(n => n, StringComparer.Ordinal).ToArray());
            }
            finally {
                // The recursive delete removes the theme folder and the copied skin even when the
                // assertion failed.
                Directory.Delete(webProject, true);
            }
        }
    }
}
