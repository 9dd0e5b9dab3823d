/*
 * A component that can belong to a Collection, exposing its name and owning collection through
 * ICollectionItem and an ItemChanged event stored in the component's Events list. The owner is
 * recorded through SetCollection, and disposing the item detaches it and asks that owner to remove
 * it.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing.Design;
using System.ComponentModel.Design;
using System.Windows.Forms;
using DevExpress.Skins;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Serializing;
namespace DevExpress.ZenmeRix.Controls.XtraNavBar {
    [ToolboxItem(false), DesignTimeVisible(false)]
    public class ComponentCollectionItem : Component, ICollectionItem {
        static readonly object itemChangedEvent = new object();
        private string name;
        private Collection collection;
        public ComponentCollectionItem() {
            this.collection = null;
            this.name = "";
        }
        protected override void Dispose(bool disposing) {
            if(disposing) {
                // The field is cleared before Remove runs, so the item no longer reports that
                // collection while being removed.
                Collection oldCollection = this.collection;
                this.collection = null;
                if(oldCollection != null) oldCollection.Remove(this);
            }
            base.Dispose(disposing);
        }
        [Browsable(false), XtraSerializableProperty]
        public string Name {
            get {
                // When sited, the site's name wins and the stored name is ignored; setting Name
                // does not rename the site.
                if (Site != null) return Site.Name;
                return this.name;
            }
            set {
                // Null is ignored and the previous name is kept, while an empty string is stored.
                if(value == null) return;
                this.name = value;
            }
        }
        string ICollectionItem.ItemName { get { return Name; } }
        Collection ICollectionItem.Collection { get { return this.collection; } }
        void ICollectionItem.SetCollection(Collection newCollection) {
            // Only records the owner; it does not remove the item from a previous collection.
            this.collection = newCollection; 
        }
        protected virtual void RaiseItemChanged() {
            EventHandler handler = Events[itemChangedEvent] as EventHandler;
            // With no subscribers the lookup yields null and nothing is raised.
            if(handler != null) handler(this, EventArgs.Empty);
        }
        [DXDescription("DevExpress.ZenmeRix.Controls.XtraNavBar.ComponentCollectionItem,ItemChanged")]
        public event EventHandler ItemChanged {
            add { Events.AddHandler(itemChangedEvent, value); }
            remove { Events.RemoveHandler(itemChangedEvent, value); }
        }
    }
}
