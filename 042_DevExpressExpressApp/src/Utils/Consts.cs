/*
 * Holds the file version string as a compile-time constant, so its value is copied into the code
 * that uses it.
 */
namespace DevExpress.ExpressApp.Utils {
    class Consts {
        public const string FileVersion = "12.2.6.0";
    }
}
