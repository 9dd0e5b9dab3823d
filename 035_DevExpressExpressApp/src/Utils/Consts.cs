/*
 * Holds a compile-time string constant visible only within this assembly.
 */
namespace DevExpress.ExpressApp.Utils {
    internal class Consts {
        public const string FileVersion = "12.2.6.0";
    }
}
