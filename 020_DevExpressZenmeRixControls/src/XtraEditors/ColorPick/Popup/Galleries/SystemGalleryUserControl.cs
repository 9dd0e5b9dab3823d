namespace DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Popup.Galleries {
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms;
    using DevExpress.ZenmeRix.Controls.Utils;
    using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon;
#if !SL
    using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.Gallery;
#endif
    using DevExpress.ZenmeRix.Controls.XtraBars.ColorPick.Popup;
    using DevExpress.ZenmeRix.Controls.XtraEditors;
    using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
    using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
    using DevExpress.ZenmeRix.Controls.XtraEditors.Popup;

    [ToolboxItem(false)]
    public class SystemGalleryUserControl
        : XtraUserControl, IColorChoisable, IParentGalleryContainer {

        public SystemGalleryUserControl(IPopupColorEdit owner) {
            InitializeComponent();
            this.Owner = owner;
            Initialize();
        }

        protected virtual void Initialize() {
            GalleryControl.SetParent(this);
            PopulateGallery();
        }

        protected virtual void PopulateGallery() {
            GalleryItemGroup systemGroup = new GalleryItemGroup();
            PopulateSystemGroupItems(systemGroup);
            GalleryControl.Gallery.Groups.Add(systemGroup);
        }
        SystemColorsSource colorsSource;

        protected virtual ColorsSourceBase ColorsSource {
            get {
                if (colorsSource == null) {
                    colorsSource = new SystemColorsSource();
                }
                return colorsSource;
            }
        }
        protected internal class SystemColorsSource : ColorsSourceBase {
            public override Color[] CreateColors() {
                List<Color> colors = new List<Color>();
                foreach (Color color in ColorListBoxViewInfo.SystemColors) {
                    colors.Add(color);
                }
                return colors.ToArray();
            }

        }
        protected virtual void PopulateSystemGroupItems(GalleryItemGroup group) {
            foreach (Color color in ColorsSource.Colors) {
                GalleryItem item = CreateSystemGalleryItem(color);
                group.Items.Add(item);
            }
        }
        protected GalleryItem CreateSystemGalleryItem(Color color) {
            return GalleryHelper.CreateGalleryItemCore(color, ItemSize, TabType.System);
        }
        public bool SelectColor(Color color) {
            GalleryItemGroup group = GalleryControl.Gallery.Groups[0];
            GalleryHelper.UncheckAllItems(group);
            GalleryItem item = GalleryHelper.FindItem(group, color);
            if (item != null)
                item.Checked = true;
            return item != null;
        }

        #region IPopupContent
        public void OnPageActivate() {
        }
        #endregion

        #region IGalleryContent
        public void BeginBestSizeCalculation() {
        }
        public int CalcBestWidth() {
            return 0;
        }
        public int CalcBestHeight(int bestWidth) {
            return 0;
        }
        public void OnBeforeShowPopup() {
        }
        public void OnPopupDropDown() {
        }
        #endregion

        #region event
        public event EventHandler<ColorChangedEventArgs> ColorChanged;

        protected virtual void OnColorChanged(ColorChangedEventArgs e) {
            if (ColorChanged != null)
                ColorChanged(this, e);
        }
        #endregion

        #region IPopupContent Members


        /// <summary>
        /// Processes the key down.
        /// </summary>
        /// <param name="e">The <see cref="System.Windows.Forms.KeyEventArgs"/> instance containing the event data.</param>
        public void ProcessKeyDown(KeyEventArgs e) {
        }

        /// <summary>
        /// Processes the mouse wheel.
        /// </summary>
        /// <param name="e">The <see cref="System.Windows.Forms.MouseEventArgs"/> instance containing the event data.</param>
        public void ProcessMouseWheel(MouseEventArgs e) {
            GalleryControl.OnMouseWheelCore(e);
        }

        #endregion

        private void Gallery_ItemClick(object sender, GalleryItemClickEventArgs e) {
            Color selectedColor = (Color)e.Item.Tag;
            OnColorChanged(new ColorChangedEventArgs(selectedColor));
        }
        public RepositoryItemColorPickEdit Properties {
            get {
                return Owner.Properties as RepositoryItemColorPickEdit;
            }
        }
        public ColorPickGalleryControlBase GalleryControl { get { return galleryControl1; } }

        public Size ItemSize {
            get {
                return GalleryControl.Gallery.ImageSize;
            }
        }

        protected IPopupColorEdit Owner { get; private set; }

        private IContainer components = null;
        private SystemGalleryControl galleryControl1;
        private GalleryControlClient galleryControlClient1;

        protected override void Dispose(bool disposing) {
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent() {
            this.galleryControl1 = new SystemGalleryControl();
            this.galleryControlClient1 = new GalleryControlClient();
            ((ISupportInitialize)(this.galleryControl1)).BeginInit();
            this.galleryControl1.SuspendLayout();
            this.SuspendLayout();
            // 
            // galleryControl1
            // 
            this.galleryControl1.BorderStyle = BorderStyles.NoBorder;
            this.galleryControl1.Controls.Add(this.galleryControlClient1);
            this.galleryControl1.DesignGalleryGroupIndex = 0;
            this.galleryControl1.DesignGalleryItemIndex = 0;
            this.galleryControl1.Dock = DockStyle.Fill;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Disabled.Options.UseFont = true;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Disabled.Options.UseTextOptions = true;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Disabled.TextOptions.HAlignment = HorzAlignment.Near;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Disabled.TextOptions.VAlignment = VertAlignment.Center;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseFont = true;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseTextOptions = true;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Hovered.TextOptions.HAlignment = HorzAlignment.Near;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Hovered.TextOptions.VAlignment = VertAlignment.Center;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseFont = true;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseTextOptions = true;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Normal.TextOptions.HAlignment = HorzAlignment.Near;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Normal.TextOptions.VAlignment = VertAlignment.Center;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseFont = true;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseTextOptions = true;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Pressed.TextOptions.HAlignment = HorzAlignment.Near;
            this.galleryControl1.Gallery.Appearance.ItemCaptionAppearance.Pressed.TextOptions.VAlignment = VertAlignment.Center;
            this.galleryControl1.Gallery.DistanceItemImageToText = 5;
            this.galleryControl1.Gallery.DrawImageBackground = false;
            this.galleryControl1.Gallery.ImageSize = new Size(15, 12);
            this.galleryControl1.Gallery.ItemCheckMode = ItemCheckMode.SingleRadio;
            this.galleryControl1.Gallery.ItemImageLocation = Locations.Left;
            this.galleryControl1.Gallery.ShowGroupCaption = false;
            this.galleryControl1.Gallery.ShowItemText = true;
            this.galleryControl1.Gallery.StretchItems = true;
            this.galleryControl1.Gallery.ItemClick += new GalleryItemClickEventHandler(this.Gallery_ItemClick);
            this.galleryControl1.Location = new Point(0, 0);
            this.galleryControl1.Name = "galleryControl1";
            this.galleryControl1.Size = new Size(292, 243);
            this.galleryControl1.TabIndex = 0;
            this.galleryControl1.Text = "galleryControl1";
            // 
            // galleryControlClient1
            // 
            this.galleryControlClient1.GalleryControl = this.galleryControl1;
            this.galleryControlClient1.Location = new Point(1, 1);
            this.galleryControlClient1.Size = new Size(273, 241);
            // 
            // SystemGalleryUserControl
            // 
            this.AutoScaleDimensions = new SizeF(6F, 13F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.Controls.Add(this.galleryControl1);
            this.Name = "SystemGalleryUserControl";
            this.Size = new Size(292, 243);
            ((ISupportInitialize)(this.galleryControl1)).EndInit();
            this.galleryControl1.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
