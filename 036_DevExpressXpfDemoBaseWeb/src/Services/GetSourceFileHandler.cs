/*
 * Serves a demo's source file as a download. ProcessRequest hands the dir, demo and file query
 * values to FindSourceFile, which checks them and locates the named directory by walking up from
 * the application root with FindDirectory. It then takes the first subfolder whose name starts
 * with the demo value and searches it recursively for the file. A static lock runs requests one at
 * a time.
 */
using System.IO;
using System.Web;

namespace DevExpress.Xpf.DemoBase.Web.Services {
    public class GetSourceFileHandler : IHttpHandler {
        static object lockObj = new object();
        public bool IsReusable {
            get { return false; }
        }
        public void ProcessRequest(HttpContext context) {
            // The lock object is static, so requests are serialized across every handler instance,
            // not only within one.
            lock (lockObj) {
                HttpRequest request = context.Request;
                string fileName = request.QueryString["file"];
                string demoName = request.QueryString["demo"];
                string dirName = request.QueryString["dir"];
                string path = FindSourceFile(context, dirName, demoName, fileName);
                HttpResponse response = context.Response;
                response.Clear();
                response.ContentType = "application/octet-stream";
                // Headers are set before knowing whether a file was found, so a failed lookup
                // still sends an empty attachment named after the requested file.
                response.AddHeader("content-disposition", "attachment; filename=" + fileName);
                if (path != null) {
                    response.WriteFile(path);
                }
                response.Flush();
                response.End();
            }
        }
        static string FindSourceFile(HttpContext context, string directoryName, string demoName, string fileName) {
            try {
                // Each name must be relative with no dot-only segments, and the file must have a
                // source extension; any rejection or exception in this method yields null instead
                // of an error.
                if (!IsRelativeName(directoryName) || !IsRelativeName(demoName) || !IsRelativeName(fileName) || !IsSourceFileName(fileName))
                    return null;
                string directoryPath = FindDirectory(context, directoryName);
                // Prefix match: demo "Grid" would match a folder "GridDemo". Only the first
                // directory returned is searched, and an empty demo matches every folder.
                string[] demoDirs = Directory.GetDirectories(directoryPath, demoName + "*", SearchOption.TopDirectoryOnly);
                if (demoDirs.Length == 0)
                    return null;
                string[] files = Directory.GetFiles(demoDirs[0], fileName, SearchOption.AllDirectories);
                if (files.Length == 0)
                    return null;
                return files[0];
            }
            catch {
                return null;
            }
        }
        static bool IsSourceFileName(string name) {
            if (string.IsNullOrEmpty(name))
                return false;
            string ext = Path.GetExtension(name).ToLowerInvariant();
            // The extension is lowercased first, so "Main.XAML" passes while "Main.txt" does not.
            return ext == ".cs" || ext == ".vb" || ext == ".xaml";
        }
        static bool IsRelativeName(string name) {
            if (string.IsNullOrEmpty(name))
                return true;
            if (Path.IsPathRooted(name))
                return false;
            // Splitting on both separators rejects segments such as ".." or ". .", while empty
            // segments from "a//b" are allowed.
            foreach (string part in name.Split(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar)) {
                if (part.Length > 0 && part.Trim('.', ' ').Length == 0)
                    return false;
            }
            return true;
        }
        static string FindFile(HttpContext context, string fileName, string directoryName) {
            if (!IsRelativeName(directoryName) || !IsRelativeName(fileName))
                throw new FileNotFoundException(fileName + " not found");
            string current = context.Server.MapPath("~");
            if (current == null) {
                return null;
            }
            string path = Path.GetFullPath(current);
            for (int i = 0; i < 9; i++) {
                string foundFilePath = path + "\\" + directoryName + "\\" + fileName;
                try {
                    if (File.Exists(foundFilePath))
                        return foundFilePath;
                }
                catch {
                }
                path += "\\..";
            }
            throw new FileNotFoundException(fileName + " not found");
        }
        static string FindDirectory(HttpContext context, string directoryName) {
            string current = context.Server.MapPath("~");
            if (current == null) {
                return null;
            }
            string path = Path.GetFullPath(current);
            // Checks the application root and then up to eight parent levels, appending ".." each
            // time rather than normalizing the path.
            for (int i = 0; i < 9; i++) {
                string foundPath = Path.Combine(path, directoryName);
                try {
                    if (Directory.Exists(foundPath))
                        return foundPath;
                }
                catch {
                }
                path = Path.Combine(path, "..");
            }
            throw new DirectoryNotFoundException(directoryName + " not found");
        }
    }
}
