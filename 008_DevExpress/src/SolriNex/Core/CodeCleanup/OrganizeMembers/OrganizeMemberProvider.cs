/*
 * Provides a component that can be placed in the designer and is registered under the extension
 * category "OrganizeMember". Subscribers to its two events supply criteria and sorting rules.
 * OnGetCriteries and OnGetSortingRules each build a fresh args object, run every subscribed
 * handler against it and return whatever the handlers added. When nobody has subscribed they
 * return null, not an empty sequence. It claims support for every language.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics.Contracts;

namespace DevExpress.SolriNex.Core.CodeCleanup.OrganizeMembers
{
    [ToolboxItem(true)]
    public class OrganizeMemberProvider : ProviderBase
    {
        public delegate void GetCriteriesHandler(object sender, GetCriteriesEventArgs args);
        public delegate void GetSortingRulesHandler(object sender, GetSortingRulesEventArgs args);

        private Container components;

        public OrganizeMemberProvider():this(null) {}

        public OrganizeMemberProvider(IContainer container) : base() 
        {
            ///
            /// Required for Windows.Forms Class Composition Designer support
            ///
            if (container != null)
            {
                // Adding itself to the designer container lets that container dispose it along
                // with the other components.
                container.Add(this);
            }
            InitializeComponent();
        }

        private void InitializeComponent()
        {
            components = new Container();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                // Only the private container is disposed here; handler subscriptions are left as
                // they are.
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private GetCriteriesHandler _GetCriteriesHandler;
        private GetSortingRulesHandler _GetSortingRulesHandler;

        protected internal override string ExtensionCategory { get { return "OrganizeMember"; } }


        /// <exclude/>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public IEnumerable<Criteria> OnGetCriteries()
        {
            // Returning null lets callers tell "no subscribers" apart from "subscribers added
            // nothing", which gives an empty sequence.
            if (_GetCriteriesHandler == null)
                return null;

            GetCriteriesEventArgs args = new GetCriteriesEventArgs();
            try
            {
                // The handler is a multicast delegate. If one handler throws, the handlers after
                // it do not run, but criteria added before the throw are still returned.
                _GetCriteriesHandler(this, args);
            }
            catch (Exception ex)
            {
                DevExpress.SolriNex.Diagnostics.Core.Log.SendExceptionSync(ex);
            }
            return args.Criteries;
        }


        /// <exclude/>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public IEnumerable<SortingRule> OnGetSortingRules()
        {
            if(_GetSortingRulesHandler == null)
                return null;

            GetSortingRulesEventArgs args = new GetSortingRulesEventArgs();
            try
            {
                _GetSortingRulesHandler(this, args);
            }
            catch (Exception ex)
            {
                DevExpress.SolriNex.Diagnostics.Core.Log.SendExceptionSync(ex);
            }
            return args.Rules;
        }

        public event GetCriteriesHandler GetCriteries
        {
            // The custom accessors store subscriptions in a private field, so the On methods can
            // test it for null and invoke it directly.
            add { _GetCriteriesHandler += value; }
            remove { _GetCriteriesHandler -= value; }
        }

        public event GetSortingRulesHandler GetSortingRules
        {
            add { _GetSortingRulesHandler += value; }
            remove { _GetSortingRulesHandler -= value; }
        }

        public override bool IsLanguageSupported(string languageID)
        {
            // Returns true for any languageID, including null.
            return true;
        }
 
    }
}
