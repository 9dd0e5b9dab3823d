/*
 * Holds the package GUID as a string constant for the package's Guid attribute.
 */
namespace DevExpress.Workflow.ToolBoxPackage {
    static class GuidList {
        /// <summary>
        /// Must stay const, because attribute arguments need compile-time constants.
        /// </summary>
        public const string guidXafWorkflowToolboxPkgString = "4EEDA0DA-82FE-4E2F-9C44-ACAC815F6122";
    }
}
