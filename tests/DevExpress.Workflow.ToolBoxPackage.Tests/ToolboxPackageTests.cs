/*
 * Checks the workflow toolbox package two ways. Filling a recording toolbox through a Shell puts
 * UserActivity and its generic form under the Workflow tab in the MapperActivity format. Writing
 * the package's pkgdef gives its package key, class, toolbox format and installed-product entry.
 */
using System;
using System.Linq;
using DevExpress.Workflow.Activities;
using DevExpress.Workflow.ToolBoxPackage;
using ToolboxHost;
using Xunit;

namespace DevExpress.Workflow.ToolBoxPackage.Tests {
    public class ToolboxPackageTests {
        [Fact]
        public void ToolboxInitializedAddsTheActivitiesByNameUnderTheirTab() {
            RecordingToolbox toolbox = new Shell().FillToolbox();
            // The generic form is captioned UserActivity<T>, while its TypeName is the open
            // generic type's assembly-qualified name.
            Assert.Equal(new[] { "UserActivity", "UserActivity<T>" }, toolbox.Items.Select(i => i.Caption).ToArray());
            Assert.Equal(new[] { typeof(UserActivity).AssemblyQualifiedName, typeof(UserActivity<>).AssemblyQualifiedName }, toolbox.Items.Select(i => i.TypeName).ToArray());
            Assert.All(toolbox.Items, i => Assert.Equal("Workflow", i.Tab));
            Assert.All(toolbox.Items, i => Assert.Equal("MapperActivity", i.Format));
            // Tabs is expected to hold Workflow twice, matching the two items.
            Assert.Equal(new[] { "Workflow", "Workflow" }, toolbox.Tabs.ToArray());
        }
        [Fact]
        public void RegistrationWritesThePackageTheToolboxFormatAndTheProduct() {
            string pkgdef = PkgdefContext.Write(typeof(XafWorkflowToolBoxPackage));
            Assert.Contains("[$RootKey$\\Packages\\{4eeda0da-82fe-4e2f-9c44-acac815f6122}]", pkgdef);
            Assert.Contains("\"Class\"=\"DevExpress.Workflow.ToolBoxPackage.XafWorkflowToolBoxPackage\"", pkgdef);
            Assert.Contains("\"Formats\"=\"CF_WORKFLOW_4\"", pkgdef);
            Assert.Contains("[$RootKey$\\InstalledProducts\\XafWorkflowToolBoxPackage]", pkgdef);
            // In a pkgdef the leading # makes the value a resource reference rather than literal
            // text.
            Assert.Contains("\"ProductDetails\"=\"#112\"", pkgdef);
        }
    }
}
