/*
 * Holds a file version string as a compile-time constant, copied into each place that references
 * it.
 */
namespace DevExpress.ExpressApp.Utils {
	internal class Consts {
		public const string FileVersion = "12.2.6.0";
	}
}
