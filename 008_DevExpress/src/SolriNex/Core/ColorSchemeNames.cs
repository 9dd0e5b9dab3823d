/*
 * Holds the names of the built-in color schemes and a base name for new schemes, with predicates
 * that test a name against each built-in one.
 */
namespace DevExpress.SolriNex.Core {
    public sealed class ColorSchemeNames {
        public const string Default         = "Default";
        public const string Dark            = "Dark";
        public const string Light           = "Light";
        public const string NewThemeBaseName = "New Scheme";

        /// <summary>
        /// Null or empty names give false; otherwise the comparison is exact and case-sensitive, so
        /// "dark" fails.
        /// </summary>
        public static bool IsDefaultScheme(string name) {
            if (string.IsNullOrEmpty(name))
                return false;
            return name == Default;
        }
        public static bool IsDarkScheme(string name) {
            if (string.IsNullOrEmpty(name))
                return false;
            return name == Dark;
        }
        public static bool IsLightScheme(string name) {
            if (string.IsNullOrEmpty(name))
                return false;
            return name == Light;
        }
    }
}
