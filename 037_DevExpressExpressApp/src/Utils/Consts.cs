namespace DevExpress.ExpressApp.Utils {
    using System.Runtime;
    
    
    /// <summary>
    ///    <para>A class that stores version information used by the
    ///       <see cref="N:DevExpress.ExpressApp"/> and other modules.
    ///    </para>
    /// </summary>
    internal class Consts {

        /// <summary>
        ///    <para>Contains the <see cref="N:DevExpress.ExpressApp"/> libraries file
        ///       version.
        ///    </para>
        /// </summary>

        public const string FileVersion = "12.2.6.0";
    }
}
