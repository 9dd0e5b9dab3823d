/*
 * Reports unused methods, properties and events. Each reference search is confined to the
 * declaration's own file, and UnusedElementSearchHelper decides which declarations may be checked
 * at all.
 */
using System;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core
{
    public class UnusedPrivateMethodIssueSearcher : UnusedElementIssueSearcher
    {
        /// <summary>
        /// The base walk passes the solution as the scope; it is ignored here in favour of the
        /// declaration's first file.
        /// </summary>
        protected override IElement GetSearchScope(IElement scope, IElement declaration)
        {
            return declaration.FirstFile;
        }

        protected override Type[] GetDeclarationTypes()
        {
            return new Type[] { typeof(IMethodElement), typeof(IPropertyElement), typeof(IEventElement) };
        }

        protected override bool CanCheckUnusedDeclaration(IElement declaration)
        {
            return UnusedElementSearchHelper.CanCheckUnusedDeclaration(declaration);
        }

        protected override string IssueName
        {
            get { return "Unused member"; }
        }
    }
}
