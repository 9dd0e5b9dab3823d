/*
 * Supplies one version string constant under the DevExpress.ExpressApp.Utils namespace.
 */
using System.Windows.Forms;

using System.ComponentModel.Design;
using System.Drawing.Design;
using System.Drawing.Drawing2D;
using EnvDTE;
using System.Security.Cryptography;
using DevExpress.ExpressApp.Design.ModelEditor;



using DesignModelReference = DevExpress.ExpressApp.Design.ModelEditor.ModelReference;

namespace DevExpress.ExpressApp.Utils {
    /// <summary>
    /// With no access modifier this class is internal, so only code in its own assembly can read
    /// the constant.
    /// </summary>
    class Consts {
        public const string FileVersion = "12.2.6.0";
    }
}
