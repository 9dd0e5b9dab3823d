/*
 * Loads the utilities assembly by name and expects its AssemblyFileVersion attribute to equal the
 * exact version string.
 */
using System.Reflection;
using Xunit;

namespace DevExpress.ExpressApp.Utils.Tests {
    public class ConstsTests {
        [Fact]
        public void TheAssemblyCarriesTheFileVersion() {
            Assembly utils = Assembly.Load("DevExpress.ExpressApp.Utils");
            Assert.Equal("12.2.6.0", utils.GetCustomAttribute<AssemblyFileVersionAttribute>().Version);
        }
    }
}
