/*
 * Describes one toolbar item bound to an action: its caption, grouping, placement flag, image and
 * target, edited in a property grid as an expandable object. The icon comes from the shared 16x16
 * image collection by ImageIndex, falling back to a custom Bitmap. Once SetButton attaches a menu
 * button, ButtonIsPressed keeps that button's pressed state in step with the stored flag.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Menus;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Design;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core
{
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class ToolbarAction
    {
        /// <summary>
        /// -1 means no toolbar position has been chosen, matching the DefaultValue declared on
        /// Index.
        /// </summary>
        private int _Index = -1;

        private string _Caption;
        private bool _BeginGroup;
        private bool _Enable;
        private Bitmap _Image;
        private IMenuButton _Button;
        private bool _ButtonIsPressed;
        private int _ImageIndex = -1;

        private ToolbalTarget _Target;

        /// <summary>
        /// Only stores the reference and does not push the current pressed state, so a state set
        /// earlier reaches the button only when ButtonIsPressed is assigned again.
        /// </summary>
        internal void SetButton(IMenuButton button)
        {
            _Button = button;
        }
  
        #region Standard 

        [DefaultValue("Nothing"), Description("Caption of toolbar item")]
        public string Caption
        {
            get { return _Caption; }
            set { _Caption = value; }
        }

        [DefaultValue(-1), Description("Index of position into ZenmeRix Visualize toolbar")]
        public int Index
        {
            get { return _Index; }
            set { _Index = value; }
        }

        [DefaultValue(false), Description("Marked this item is beginning of group")]
        public bool BeginGroup
        {
            get { return _BeginGroup; }
            set { _BeginGroup = value; }
        }

        /// <summary>
        /// Backed by the _Enable field, so search for that field name when tracing where this flag
        /// is read.
        /// </summary>
        [DefaultValue(false), Description("Place item into ZenmeRix Visualize toolbar for this action")]
        public bool PlaceIntoToolbar
        {
            get { return _Enable; }
            set { _Enable = value; }
        }

        [Description("Image of item in toolbar")]
        public Bitmap Image
        {
            get { return _Image; }
            set { _Image = value; }
        }

        #endregion

        #region Visualize

        /// <summary>
        /// Hidden from the grid; it exists so the ImageList("Images") attribute on ImageIndex lets
        /// the index editor offer the shared 16x16 collection.
        /// </summary>
        [Browsable(false), TypeConverter(typeof(DevExpress.ZenmeRix.Controls.Utils.Design.ImageCollectionImagesConverter))]
        public object Images
        {
            get { return SharedImages.Images16x16; }
        }

        [DefaultValue(-1), ImageList("Images"),
        Editor(typeof(DevExpress.ZenmeRix.Controls.Utils.Design.ImageIndexesEditor), typeof(UITypeEditor))]
        public int ImageIndex
        {
            get { return _ImageIndex; }
            set { _ImageIndex = value; }
        }

        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public TransparentBitmap TransparentBitmap
        {
            // The shared image at ImageIndex wins over Image; only when the helper returns null is
            // Image used, wrapped in a new TransparentBitmap on every such call, and null comes
            // back when neither exists.
            get
            {
                TransparentBitmap result = TransparentBitmapHelper.GetAnyBitmap16x16(ImageIndex);
                if (result != null)
                    return result;

                // if no one index is valid check custom bitmap
                if (_Image == null)
                    return null;

                return new TransparentBitmap(_Image);
            }
        }

        public bool ButtonIsPressed
        {
            get { return _ButtonIsPressed; }
            // Before SetButton the value is only recorded; afterwards each assignment also sets
            // the button's IsDown.
            set
            {
                _ButtonIsPressed = value;
                if (_Button != null)
                    _Button.IsDown = _ButtonIsPressed;
            }
        }

        #endregion

        [DefaultValue(ToolbalTarget.Editor)]
        public ToolbalTarget Target
        {
            get { return _Target; }
            set { _Target = value; }
        }
    }
}
