/*
 * Names of DataSource properties. HasProperty compares them by exact string equality, and they
 * serve as keys for GetTypedValue and GetValue; Text, ShortcutText and IsEnabled are the ones the
 * wrapper reads.
 */
namespace DevExpress.SolriNex.VSCore11.QuickLaunchIntegration
{
    internal static class PropertyNames
    {
        public static string DiscoveryOrder = "DiscoveryOrder";
        public static string Flags = "Flags";
        public static string Icon = "Icon";
        public static string Image = "Image";
        public static string IconId = "IconId";
        public static string KeyBinding = "KeyBinding";
        public static string ShortcutText = "ShortcutText";
        public static string ModelId = "ModelId";
        public static string Parent = "Parent";
        public static string Text = "Text";
        public static string Type = "Type";
        public static string Items = "Items";
        public static string IsEnabled = "IsEnabled";
    }
}
