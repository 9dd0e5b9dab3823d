// Stand-in for WPF's theme attribute, which the Visual Studio SDK assemblies carry.
namespace System.Windows {
    public enum ResourceDictionaryLocation {
        None,
        SourceAssembly,
        ExternalAssembly
    }
    [AttributeUsage(AttributeTargets.Assembly)]
    public sealed class ThemeInfoAttribute : Attribute {
        public ThemeInfoAttribute(ResourceDictionaryLocation themeDictionaryLocation, ResourceDictionaryLocation genericDictionaryLocation) {
        }
    }
}
