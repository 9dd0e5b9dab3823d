using System;

namespace DevExpress.ZenmeRix.Shell {
    /// <summary>
    /// Static class which contains ID's used by various IDE interfaces.
    /// </summary>
    /// <remarks>Instances of this class cannot be created.</remarks>
    sealed class Constants {

        /// <summary>
        /// The private constructor stops instances from being created, so the class serves only as
        /// a holder of constants. The private constants and the public ones carry the same numbers
        /// twice (101, 102, 0x105 to 0x108), so any change must be made to both in step. The
        /// command ids sit in the groups given by CommandGroup and MenuCommandGroup, so an id is
        /// only unique within its group. The Guid fields parse their strings when the type is first
        /// initialized. A malformed string would make the first access to any member of Constants
        /// throw a TypeInitializationException. PackageId stays a const string rather than a Guid
        /// because a const string can appear in attribute arguments and a Guid cannot. The loaded
        /// and unloaded contexts are separate identifiers, so each must be set or cleared on its
        /// own.
        /// </summary>
        Constants() { }

        /// <summary>
        /// The unique ID that will be associated with the ZenmeRix Package.
        /// </summary>
        const string guidZenmeRixPkg = "BD359A86-BF88-4c4e-A7D2-6CDDA36C3B79";

        /// <summary>
        /// The unique ID that will be associated with the ZenmeRix commands.
        /// </summary>
        const string guidZenmeRixCmd = "8A876EF1-D6CA-45f1-9F2A-8E26153BDB37";

        /// <summary>
        /// The unique ID that will be associated with the ZenmeRix menu commands.
        /// </summary>
        const string guidZenmeRixMenuCmd = "415900F4-4739-4d93-A9C4-9BBA7C65ED3C";

        /// <summary>
        /// Specifies that ZenmeRix has been loaded
        /// </summary>
        const string UICONTEXT_ZenmeRixLoaded = "62D848BD-D2B1-4dca-A92B-8E15762B6F02";

        /// <summary>
        /// Specifies that ZenmeRix has been unloaded
        /// </summary>
        const string UICONTEXT_ZenmeRixUnloaded = "8BFCCBD5-4911-4ec2-A934-09628034F483";

        /// <summary>
        /// Refers to the image that will be used in the ZenmeRix Splash Screen.
        /// </summary>
        const int IDB_LOGO = 101;

        /// <summary>
        /// Refers to the icon that will be used in the About Microsoft Visual Studio window.
        /// </summary>
        const int IDI_LOGO = 102;

        /// <summary>
        /// Command id of the ZenmeRix in Run mode (aka F5) main command.
        /// </summary>
        const int cmdidLoad = 0x105;

        /// <summary>
        /// Command id of the ZenmeRix Tools toolbar button.
        /// </summary>
        const int cmdidToolsLoad = 0x106;

        /// <summary>
        /// Command id of the Color Schemes combo box on the ZenmeRix toolbar.
        /// </summary>
        const int cmdidSchemesComboBox = 0x107;

        /// <summary>
        /// Command id of the Color Schemes combo box GetListItems call.
        /// </summary>
        const int cmdidSchemesComboBoxGetItems = 0x108;

        /// <summary>
        /// IdBmpSplash refers to the image that will be used in the ZenmeRix Splash Screen.
        /// </summary>
        public const int IdBmpSplash = 101;

        /// <summary>
        /// IdIcoLogoForAboutBox refers to the icon that will be used in the About Microsoft Visual Studio window.
        /// </summary>
        public const int IdIcoLogoForAboutBox = 102;

        /// <summary>
        /// Load refers to the ZenmeRix Run mode button.
        /// </summary>
        public const int LoadCmdId = 0x105;

        /// <summary>
        /// Load refers to the ZenmeRix Tools toolbar button.
        /// </summary>
        public const int ToolsLoadCmdId = 0x106;

        /// <summary>
        /// SchemesComboBoxItemSelectedCmdId refers to the command fired when the ZenmeRix Color Scheme combo box selection has been made.
        /// </summary>
        public const int SchemesComboBoxItemSelectedCmdId = 0x107;

        /// <summary>
        /// SchemesComboBoxGetListCmdId refers to the command fired when the ZenmeRix Color Scheme combo box needs to refresh its' items.
        /// </summary>
        public const int SchemesComboBoxGetListCmdId = 0x108;

        public enum CommandId { LoadZenmeRix = LoadCmdId, AutoLoad = ToolsLoadCmdId, SchemaName = SchemesComboBoxItemSelectedCmdId, GetSchemeNames = SchemesComboBoxGetListCmdId }

        /// <summary>
        /// PackageId refers to the GUID of the ZenmeRix Package.
        /// </summary>
        public const string PackageId = guidZenmeRixPkg;

        /// <summary>
        /// CommandGroup refers to the GUID of the ZenmeRix command.
        /// </summary>
        public static readonly Guid CommandGroup = new Guid(guidZenmeRixCmd);

        /// <summary>
        /// MenuCommandGroup refers to the GUID of the ZenmeRix menu command.
        /// </summary>
        public static readonly Guid MenuCommandGroup = new Guid(guidZenmeRixMenuCmd);

        /// <summary>
        /// Specifies that ZenmeRix is loaded
        /// </summary>
        public static readonly Guid ZenmeRixLoadedContext = new Guid(UICONTEXT_ZenmeRixLoaded);

        /// <summary>
        /// Specifies that ZenmeRix is unloaded
        /// </summary>
        public static readonly Guid ZenmeRixUnloadedContext = new Guid(UICONTEXT_ZenmeRixUnloaded);

        /// <summary>
        /// ProjectId associates the ZenmeRix version number with the Splash dialog window.
        /// </summary>
        public const string ProjectId = "2.0";
        /// <summary>
        /// OfficialName refers to the official name that will be included with the splash and about box windows.
        /// </summary>
        public const string OfficialName = "ZenmeRix for Visual Studio";
        /// <summary>
        /// ProductDetails refers to the product name that will be displayed with the splash and about box windows.
        /// </summary>
        public const string ProductDetails = "ZenmeRix for Visual Studio";
    }
}
