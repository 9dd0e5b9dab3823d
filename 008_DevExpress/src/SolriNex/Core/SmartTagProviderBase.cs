using System;
using System.Drawing;
using System.Windows.Forms;
using System.ComponentModel;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.VSCore;
#if !DESIGN
using DevExpress.ZenmeRix.Interop;
using DevExpress.SolriNex.Interop;
#endif
using DevExpress.SolriNex.Core.Native;
using DevExpress.ZenmeRix.Controls.Utils.Design;

namespace DevExpress.SolriNex.Core{
    public abstract class SmartTagProviderBase : ProviderBase{
		[DevExpress.ZenmeRix.Controls.Utils.ImageList("Images")]
		[DefaultValue(-1)]
		[Editor(typeof(ImageIndexesEditor), typeof(System.Drawing.Design.UITypeEditor))]
        public int ImageIndex{
        	get{return _ImageIndex;}
        	set{_ImageIndex = value;}
        }
        [Browsable(false)]
        [TypeConverterAttribute(typeof(ImageCollectionImagesConverter))]
        [DefaultValue((string)null)]
        public object Images{
            get{return DevExpress.SolriNex.StructuralParser.SharedImages.Images16x16;}
        }
        public SmartTagProviderBase(){}
        int _ImageIndex = -1;
        ISmartTagItem[] _SmartTagItems;

        bool _ShowInContextMenu;
        bool _ShowInPopupMenu;
        int _MenuOrder;

        ISmartTagItem[] LoadSmartTagItems(){
            return LoadSmartTagItems(false);
        }
        ISmartTagItem[] LoadSmartTagItems(bool breakOnFirstAvailable){
            _SmartTagItems = OnGetSmartTagItems(breakOnFirstAvailable);
            return _SmartTagItems;
        }
        void SetProvider(ISmartTagItem[] items){
            if (items == null || items.Length == 0)
                return;
            foreach (ISmartTagItem item in items)
                item.Provider = this;
        }
        protected ISmartTagItem[] OnGetSmartTagItems(bool breakOnFirstAvailable){
            if (_GetSmartTagItems == null)
                return new ISmartTagItem[]{};
            GetSmartTagItemsEventArgs ea = new GetSmartTagItemsEventArgs(breakOnFirstAvailable);
            _GetSmartTagItems(this, ea);
            SetProvider(ea.Items);
            return ea.Items;
        }
        public void ShowSmartTag(){
            SolriNex.SmartTags.ShowSmartTag(this);
        }
        public void HideSmartTag(){
            SolriNex.SmartTags.HideSmartTag();
        }
        public void ShowPopupMenu(Point location){
            SolriNex.SmartTags.ShowPopupMenu(location, this);
        }
        public void ShowPopupMenu(Point location, bool showNotification){
            SolriNex.SmartTags.ShowPopupMenu(location, this, showNotification);
        }
        public void HidePopupMenu(){
            SolriNex.SmartTags.HidePopupMenu();
        }
        public ISmartTagItem GetItem(string name){
            ISmartTagItem[] items = GetItems(false);
            if (items == null)
                return null;
            foreach (ISmartTagItem item in items)
                if (string.Compare(item.Name, name) == 0)
                    return item;
            return null;
        }
        public ISmartTagItem[] GetItems() {
            return GetItems(false);
        }
        public ISmartTagItem[] GetItems(bool breakOnFirstAvailable){
            return LoadSmartTagItems(breakOnFirstAvailable);
        }
        public SmartTagPopupMenuColors GetItemColors(){
            GetSmartTagItemColorsEventArgs ea = new GetSmartTagItemColorsEventArgs();
            if (_GetSmartTagItemColors != null)
                _GetSmartTagItemColors(this, ea);
            return ea.PopupMenuColors;
        }
        public bool IsAvailable() {
            if (!Enabled)
                return false;
            return (_CheckSmartTagAvailability == null) ? true : _CheckSmartTagAvailability(this, new EventArgs());
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool IsAvailableAsync(AsyncAvailabilityEventArgs args){
            if (!Enabled)
                return false;
            return (_CheckSmartTagAvailabilityAsync == null) ? true : _CheckSmartTagAvailabilityAsync(this, args);
        }
        public void ClearMenuItems(){
            _SmartTagItems = null;
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public void OnContextMenuShow(){
            if (_ContextMenuShow != null)
                _ContextMenuShow(this, EventArgs.Empty);
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public void OnContextMenuInvalidate(){
            if (_ContextMenuInvalidate != null)
                _ContextMenuInvalidate(this, EventArgs.Empty);
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public void OnItemExecute(ISmartTagItem item){
            if (item is NavigationProviderBase)
                SolriNex.Navigation.LastExecutedProvider = (NavigationProviderBase)item;
            else if (item is ContentProvider)
                SolriNex.Content.LastExecutedProvider = (ContentProvider)item;
            if (_ItemExecute != null)
                _ItemExecute(item, EventArgs.Empty);
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool OnCanShowInContextMenu(){
            return (_CanShowInContextMenu == null) ? true : _CanShowInContextMenu(this, EventArgs.Empty);
        }
        public int MenuOrder{
            get{return _MenuOrder;}
            set{
                if (_MenuOrder == value)
                    return;
                _MenuOrder = value;
            }
        }
        public bool ShowInContextMenu{
            get{return _ShowInContextMenu;}
            set{_ShowInContextMenu = value;}
        }
        public bool ShowInPopupMenu{
            get{return _ShowInPopupMenu;}
            set{_ShowInPopupMenu = value;}
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool SupportsAsyncMode {
            get{return _CheckSmartTagAvailabilityAsync != null;}
        }

        #region Image Members
        [
        Category("UI"),
        Description("Sets the bitmap image for this this provider. Action images are optional, but can be useful for displaying in the context menu.")
        ]
        public virtual Bitmap Image{
            get{
                if (_Image == null)
                    return null;
                return _Image.Bitmap;
            }
            set{
                if (value == null){
                    _Image = null;
                    return;
                }
                if (_Image == null){
                    if (value != null)_Image = new TransparentBitmap(value);
                }
                else
                    _Image.Bitmap = value;
            }
        }
        [
        Category("UI"),
        Description("Sets the image background color for this provider. It is used to determine which color is to be treated as transparent in the bitmap assigned to the Image property.")
        ]
        public virtual Color ImageBackColor{
            get{
                if (_Image == null)
                    return Color.Empty;
                return _Image.TransparentColor;
            }
            set{
                if (value == Color.Empty && Image == null){
                    _Image = null;
                    return;
                }
                if (_Image == null)
                    _Image = new TransparentBitmap(value);
                else
                    _Image.TransparentColor = value;
            }
        }
        public void ResetImageBackColor(){
            if (_Image == null)
                return;
            _Image.TransparentColor = Color.Empty;
        }
        public void ResetImage(){
            _Image = null;
        }
        [
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual TransparentBitmap TransparentBitmap{
            get{return _Image;}
        }
        #endregion
        #region Events
        TransparentBitmap _Image;

        [
        EditorBrowsable(EditorBrowsableState.Never)
        ]
        public event CheckSmartTagAvailabilityAsyncEventHandler CheckSmartTagAvailabilityAsync{
            add{
                _CheckSmartTagAvailabilityAsync += value;
            }
            remove{
                _CheckSmartTagAvailabilityAsync -= value;
            }
        }
        [
        EditorBrowsable(EditorBrowsableState.Never)
        ]
        public event CanShowInContextMenuEventHandler CanShowInContextMenu{
            add{
                _CanShowInContextMenu += value;
            }
            remove{
                _CanShowInContextMenu -= value;
            }
        }
        public event CheckSmartTagAvailabilityEventHandler CheckSmartTagAvailability{
            add{
               _CheckSmartTagAvailability += value;
            }
            remove{
               _CheckSmartTagAvailability -= value;
            }
        }
        public event GetSmartTagItemsEventHandler GetSmartTagItems{
            add{
                _GetSmartTagItems += value;
            }
            remove{
                _GetSmartTagItems -= value;
            }
        }
        public event GetSmartTagItemColorsEventHandler GetSmartTagItemColors{
            add{
                _GetSmartTagItemColors += value;
            }
            remove{
                _GetSmartTagItemColors -= value;
            }
        }
        public event System.EventHandler ContextMenuShow{
            add{
                _ContextMenuShow += value;
            }
            remove{
                _ContextMenuShow -= value;
            }
        }
        public event System.EventHandler ContextMenuInvalidate{
            add{
                _ContextMenuInvalidate += value;
            }
            remove{
                _ContextMenuInvalidate -= value;
            }
        }
        public event System.EventHandler ItemExecute{
            add{
                _ItemExecute += value;
            }
            remove{
                _ItemExecute -= value;
            }
        }
    
        GetSmartTagItemsEventHandler   _GetSmartTagItems;
        GetSmartTagItemColorsEventHandler   _GetSmartTagItemColors;
        CheckSmartTagAvailabilityEventHandler  _CheckSmartTagAvailability;
		CheckSmartTagAvailabilityAsyncEventHandler  _CheckSmartTagAvailabilityAsync;
        CanShowInContextMenuEventHandler _CanShowInContextMenu;
        System.EventHandler  _ContextMenuShow;
        System.EventHandler  _ContextMenuInvalidate;
        System.EventHandler  _ItemExecute;
        #endregion
    }
}
