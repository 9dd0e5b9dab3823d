using System;
using System.Linq;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraReports.Service.Native {
    /// <summary>
    /// Resolves an assembly-qualified name, or a name of a type in an assembly already bound.
    /// </summary>
    public class SpecificNameTypeResolver : ITypeResolver {
        public Type Resolve(string typeName) {
            return Type.GetType(typeName, false);
        }
    }

    /// <summary>
    /// Searches every assembly loaded in the application domain for the full type name.
    /// </summary>
    public class DomainTypeResolver : ITypeResolver {
        public Type Resolve(string typeName) {
            return AppDomain.CurrentDomain.GetAssemblies()
                .Select(a => a.GetType(typeName, false))
                .FirstOrDefault(t => t != null);
        }
    }

    /// <summary>
    /// Image URLs of a built document: "~/" and relative paths point into the service's
    /// application folder, since there is no page to resolve them against.
    /// </summary>
    public class XRServiceUrlResolver : UrlResolver {
        public override string ResolveUrl(string url) {
            if(string.IsNullOrEmpty(url))
                return url;
            Uri uri;
            if(Uri.TryCreate(url, UriKind.Absolute, out uri))
                return uri.IsFile ? uri.LocalPath : url;
            string relative = url.StartsWith("~/") ? url.Substring(2) : url.TrimStart('/');
            return System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, relative.Replace('/', System.IO.Path.DirectorySeparatorChar));
        }
    }
}
