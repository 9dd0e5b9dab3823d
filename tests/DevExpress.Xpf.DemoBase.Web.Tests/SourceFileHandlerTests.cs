/*
 * Sends requests to GetSourceFile.ashx through a RequestRunner over the web project's src folder,
 * found by a relative path from the test assembly. A request with file, demo and dir is expected
 * to return status 200 and the bytes of Services/GetSourceFileHandler.cs. A file name stepping out
 * with ../ returns an empty body.
 */
using System.IO;
using AspNetHost;
using Xunit;

namespace DevExpress.Xpf.DemoBase.Web.Tests {
    public class SourceFileHandlerTests {
        /// <summary>
        /// Five ../ steps lead from the test assembly's folder to the web project's src.
        /// </summary>
        static readonly string site = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(typeof(SourceFileHandlerTests).Assembly.Location), "../../../../../036_DevExpressXpfDemoBaseWeb/src"));
        static readonly RequestRunner runner = RequestRunner.Create(site);
        [Fact]
        public void ARequestWithFileDemoAndDirGivesTheFilesBytes() {
            Response response = runner.Process("GetSourceFile.ashx", "file=GetSourceFileHandler.cs&demo=Serv&dir=src");
            Assert.Equal(200, response.Status);
            Assert.Equal(File.ReadAllBytes(Path.Combine(site, "Services", "GetSourceFileHandler.cs")), response.Body);
        }
        [Fact]
        public void ANameThatLeavesTheDemoFolderGivesNothing() {
            // Only the body is checked; the status of the refused request is not.
            Assert.Empty(runner.Process("GetSourceFile.ashx", "file=../Web.config&demo=Serv&dir=src").Body);
        }
    }
}
