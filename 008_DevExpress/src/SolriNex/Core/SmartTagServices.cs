/*
 * Services smart tags inside the host IDE by forwarding show, hide and popup-menu requests to a
 * single static ISmartTagEngine, loading it on demand the first time Engine is read while still
 * null. Providers are read from the "SmartTags" plug-in extension category, narrowed to
 * AvailableProviders through each provider's IsAvailable, and menu items are reached by
 * backslash-separated paths. It holds two SmartTagContext objects, a general one and a code-fix
 * one. Both are cleared whenever a document closes, through an event subscription that lives from
 * InitializeService to FinalizeService.
 */
using System;
using System.Windows.Forms;
using System.Collections;
using System.Drawing;
using System.ComponentModel;
using EnvDTE;
using Microsoft.VisualStudio.TextManager.Interop;
using DevExpress.ZenmeRix.Interop;
using DevExpress.ZenmeRix.Controls.XtraBars;
using DevExpress.ZenmeRix.Controls.XtraTabbedMdi;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core {
    public class SmartTagServices : Service, ISmartTagEngine{
        public const string ExtensionName = "SmartTags";

        /// <summary>
        /// Both contexts are built here rather than in InitializeService, so Context and
        /// CodeFixContext are never null, even before the service is initialized.
        /// </summary>
        internal SmartTagServices():base(){
            _Context = new SmartTagContext();
            _CodeFixContext = new SmartTagContext();
        }
        protected internal override void InitializeService(InitializeCause cause){
            SubscribeEvents();
        }

        protected internal override void FinalizeService(FinalizeCause cause){
            UnsubscribeEvents();
        }

        /// <summary>
        /// Shared by every instance because the field is static; each forwarding method below
        /// checks it for null and does nothing, or returns Point.Empty or null, when no engine
        /// could be loaded.
        /// </summary>
        public static ISmartTagEngine Engine{
            get{
                if (_Engine == null){
                    // Demanding the service is expected to assign the engine through the setter;
                    // if it does not, the getter still returns null, so callers must keep their
                    // null checks.
                    DevExpress.SolriNex.Common.DemandResult result = SolriNex.LoaderEngine.DemandService(ExtensionName);
                    if (((result & DevExpress.SolriNex.Common.DemandResult.Failed) == DevExpress.SolriNex.Common.DemandResult.Failed))
                        DevExpress.SolriNex.Diagnostics.Core.Log.SendError("Attempt to demand SmartTagEngine has failed.");
                }
                return _Engine;
            }
            set{
                // Only a second non-null engine is rejected; assigning null is always allowed and
                // clears the engine so another can be set.
                if (_Engine != null && value != null)
                    throw new InvalidOperationException("SmartTagServices.Engine is already set.");
                _Engine = value;
            }
        }
        protected internal override string Name{
            get{return ExtensionName;}
        }

        void SubscribeEvents(){
            EventNexus.DocumentClosing += new DocumentEventHandler(EventNexus_DocumentClosing);
        }
        void UnsubscribeEvents(){
            EventNexus.DocumentClosing -= new DocumentEventHandler(EventNexus_DocumentClosing);
        }
        /// <summary>
        /// A closing document makes any cached caret or selection context stale, so both contexts
        /// are emptied together.
        /// </summary>
        private void EventNexus_DocumentClosing(DocumentEventArgs ea){
            _Context.Clear();
            _CodeFixContext.Clear();
        }

        /// <summary>
        /// Turns a single provider into an array so the array overloads do the work; a null
        /// provider becomes an empty array, never an array holding null.
        /// </summary>
        SmartTagProviderBase[] GetProvidersArray(SmartTagProviderBase provider){
            if (provider == null)
                return new SmartTagProviderBase[]{};
            return new SmartTagProviderBase[]{provider};
        }

        public void ShowSmartTag(){
            ShowSmartTag(AvailableProviders);
        }
        public void ShowSmartTag(SmartTagProviderBase provider){
            ShowSmartTag(GetProvidersArray(provider));
        }
        public void ShowSmartTag(SmartTagProviderBase[] providers) {
			if (Engine != null)
                Engine.ShowSmartTag(providers);
        }

        public void HideSmartTag() {
			if (Engine != null)
				Engine.HideSmartTag();
        }

        public Point GetPopupMenuPoint() {
            if (Engine == null)
                return Point.Empty;
            return Engine.GetPopupMenuPoint();
        }
        public Point GetBigHintLocation() {
            if (Engine == null)
                return Point.Empty;
            return Engine.GetBigHintLocation();
        }

        public void ShowPopupMenu(Point location, SmartTagProviderBase provider){
            ShowPopupMenu(location, provider, false);
        }
        public void ShowPopupMenu(Point location, SmartTagProviderBase provider, bool showNotification){
            ShowPopupMenu(location, GetProvidersArray(provider), showNotification);
        }
        public void ShowPopupMenu(Point location, SmartTagProviderBase[] providers){
            ShowPopupMenu(location, providers, false);
        }
        public void ShowPopupMenu(Point location, SmartTagProviderBase[] providers, bool showNotification){
            ShowPopupMenu(location, providers, true, showNotification);
        }
        [EditorBrowsable(EditorBrowsableState.Never)] // Internal use only.
        public void ShowPopupMenu(Point location, SmartTagProviderBase[] providers, bool handleKeys, bool showNotification){
			if (Engine != null)
                Engine.ShowPopupMenu(location, providers, handleKeys, showNotification);
        }

        public void HidePopupMenu(){
			if (Engine != null)
				Engine.HidePopupMenu();
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public void ClosePopupMenu() {
            if (Engine != null)
                Engine.ClosePopupMenu();
        }

        /// <summary>
        /// Matching uses string equality on ProviderName and returns the first match in extension
        /// order, or null.
        /// </summary>
        public SmartTagProviderBase Get(string name){
            foreach (SmartTagProviderBase Provider in Providers)
                if (Provider.ProviderName == name)
                    return Provider;
            return null;
        }
        /// <summary>
        /// Resolves a path such as "Prov\Item\Sub": "Prov" selects the provider, "Item" is found
        /// with provider.GetItem, and "Sub" with GetSubMenuItem on that item. A path naming only a
        /// provider returns null, because the loop never runs and no item is chosen.
        /// </summary>
        public ISmartTagItem GetSmartTagItem(string path){
            if (path == null || path.Length == 0)
                return null;
            string[] nodes = path.Split('\\');
            if (nodes == null || nodes.Length == 0)
                return null;
            SmartTagProviderBase provider = Get(nodes[0]);
            if (provider == null)
                return null;
            ISmartTagItem menuItem = null;
            ISmartTagItem subMenuItem = null;
            for (int i = 1; i < nodes.Length; i++){
                string path1 = nodes[i];
                if (subMenuItem == null)
                    subMenuItem = provider.GetItem(path1);
                else
                    subMenuItem = subMenuItem.GetSubMenuItem(path1);
                if (subMenuItem == null)
                    return null;
                menuItem = subMenuItem;
            }
            return menuItem;
        }
        public void UpdateContext(){
            _Context.Update();
        }
        public void UpdateCodeFixContext(SourcePoint caretPosition){
            UpdateCodeFixContext(caretPosition, SourceRange.Empty);
        }
        public void UpdateCodeFixContext(SourcePoint caretPosition, SourceRange selectionRange){
            UpdateCodeFixContext(null, caretPosition, selectionRange);
        }
        public void UpdateCodeFixContext(TextView textView, SourcePoint caretPosition, SourceRange selectionRange){
            _CodeFixContext.Update(textView, caretPosition, selectionRange);
        }
        public SmartTagContext Context{
            get{return _Context;}
        }
        public SmartTagContext CodeFixContext{
            get{return _CodeFixContext;}
        }

        public void RegisterManagerProvider(string type, ISmartTagManagerProvider provider) {
            _Managers.Register(type, provider);
        }
        public ISmartTagManager CreateManager(string type) {
            return _Managers.CreateManager(type);
        }
        public DevExpress.ZenmeRix.Controls.XtraBars.PopupMenu GetContentProvidersPopupMenu() {
            if (Engine == null)
                return null;
            return Engine.GetContentProvidersPopupMenu();
        }
        /// <summary>
        /// Builds a new array on each read, keeping only providers that are Enabled and pass their
        /// CheckSmartTagAvailability handler.
        /// </summary>
        public SmartTagProviderBase[] AvailableProviders{
            get{
                ArrayList providers = new ArrayList();
                foreach (SmartTagProviderBase Provider in Providers)
                    if (Provider.IsAvailable())
                        providers.Add(Provider);
                return (SmartTagProviderBase[])providers.ToArray(typeof(SmartTagProviderBase));
            }
        }
        public bool IsSmartTagVisible{
            get{
                return Engine != null && Engine.IsSmartTagVisible;
            }
        }
        public SmartTagProviderBase[] Providers{
            get{
                // Array.CopyTo casts each element into the typed array, so every extension in this
                // category must be a SmartTagProviderBase. Callers get a copy, and changing it
                // does not touch the registered list.
                PlugInExtension[] providers = SolriNex.PlugInExtensions[ExtensionName];
                SmartTagProviderBase[] copy = new SmartTagProviderBase[providers.Length];
                providers.CopyTo(copy, 0);
                return copy;
            }
        }

        public bool IsPopupMenuVisible{
            get{
                return Engine != null && Engine.IsPopupMenuVisible;
            }
        }

        static ISmartTagEngine _Engine;
        SmartTagContext _Context;
        SmartTagContext _CodeFixContext;
        SmartTagManagerRegistry _Managers = new SmartTagManagerRegistry();
    }
}
