/*
 * Holds six per-row behaviour flags for the vertical grid, all starting as true: focus, moving,
 * sizing, double-click expanding, showing in the customization form, and moving into it. Each
 * property setter stores its flag only when the new value differs, then reports the change through
 * the inherited BooleanChanged with the option's name and value. Assign copies the base options
 * first and then all six flags from another VGridOptionsRow, inside a BeginUpdate/EndUpdate
 * bracket.
 */
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows
{
    using DevExpress.ZenmeRix.Controls.Utils.Controls;
    using DevExpress.ZenmeRix.Controls.Utils.Serializing;
    using System.ComponentModel;

    public class VGridOptionsRow : BaseVGridOptions
    {
        /// <summary>
        /// These name constants match the string literals that the setters pass to BooleanChanged.
        /// </summary>
        protected internal const string ShowInCustomizationFormName = "ShowInCustomizationForm";
        protected internal const string AllowMoveName = "AllowMove";
        protected internal const string AllowSizeName = "AllowSize";
        protected internal const string AllowFocusName = "AllowFocus";
        protected internal const string AllowMoveToCustomizationFormName = "AllowMoveToCustomizationForm";
        protected internal const string DblClickExpandingName = "DblClickExpanding";
        /// <summary>
        /// Assign writes these backing fields directly, so copying does not pass through the
        /// setters or their change reports.
        /// </summary>
        private bool allowMove;
        private bool allowSize;
        private bool allowFocus;
        private bool showInCustomizationForm;
        private bool allowMoveToCustomizationForm;
        private bool dblClickExpanding;

        public VGridOptionsRow()
        {
            // All six flags start as true, matching each property's DefaultValue(true), so a
            // freshly built instance holds only default values.
            this.showInCustomizationForm = this.allowMove = this.allowSize = this.allowFocus = this.allowMoveToCustomizationForm = this.dblClickExpanding = true;
        }

        /// <summary>
        /// Base settings are always copied. The six row flags are copied only when options is a
        /// VGridOptionsRow or a type derived from it; any other BaseOptions type leaves the flags
        /// unchanged.
        /// </summary>
        public override void Assign(BaseOptions options)
        {
            // BeginUpdate is paired with EndUpdate in the finally block, so the bracket is closed
            // even if base.Assign or a property read throws.
            this.BeginUpdate();
            try
            {
                base.Assign(options);
                VGridOptionsRow rowOptions = options as VGridOptionsRow;
                if (rowOptions != null)
                {
                    // Values are read through the source's virtual getters, so an override on the
                    // source's type decides what is copied.
                    this.showInCustomizationForm = rowOptions.ShowInCustomizationForm;
                    this.allowMove = rowOptions.AllowMove;
                    this.allowSize = rowOptions.AllowSize;
                    this.allowFocus = rowOptions.AllowFocus;
                    this.allowMoveToCustomizationForm = rowOptions.AllowMoveToCustomizationForm;
                    this.dblClickExpanding = rowOptions.DblClickExpanding;
                }
            }
            finally
            {
                this.EndUpdate();
            }
        }

        /// <summary>
        /// The setter compares against the virtual getter, and only an actual change stores the
        /// value and calls BooleanChanged; for example, setting true while it is already true does
        /// nothing.
        /// </summary>
        [DevExpress.ZenmeRix.Controls.Utils.Serializing.XtraSerializableProperty, System.ComponentModel.DefaultValue(true), DXDescription("DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows.VGridOptionsRow,AllowFocus")]
        public virtual bool AllowFocus
        {
            get
            {
                return this.allowFocus;
            }
            set
            {
                if (this.AllowFocus != value)
                {
                    this.allowFocus = value;
                    // The reported value is read back through the getter after the store, so an
                    // overriding getter determines what is passed.
                    this.BooleanChanged("AllowFocus", this.AllowFocus);
                }
            }
        }

        /// <summary>
        /// Uses the same change-only setter, reported to BooleanChanged as AllowMove.
        /// </summary>
        [System.ComponentModel.DefaultValue(true), XtraSerializableProperty, DXDescription("DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows.VGridOptionsRow,AllowMove")]
        public virtual bool AllowMove
        {
            get
            {
                return this.allowMove;
            }
            set
            {
                if (this.AllowMove != value)
                {
                    this.allowMove = value;
                    this.BooleanChanged("AllowMove", this.AllowMove);
                }
            }
        }

        /// <summary>
        /// Uses the same change-only setter, reported under AllowMoveToCustomizationForm.
        /// </summary>
        [XtraSerializableProperty, DXDescription("DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows.VGridOptionsRow,AllowMoveToCustomizationForm"), System.ComponentModel.DefaultValue(true)]
        public virtual bool AllowMoveToCustomizationForm
        {
            get
            {
                return this.allowMoveToCustomizationForm;
            }
            set
            {
                if (this.AllowMoveToCustomizationForm != value)
                {
                    this.allowMoveToCustomizationForm = value;
                    this.BooleanChanged("AllowMoveToCustomizationForm", this.AllowMoveToCustomizationForm);
                }
            }
        }

        /// <summary>
        /// Uses the same change-only setter, reported under AllowSize.
        /// </summary>
        [System.ComponentModel.DefaultValue(true), DevExpress.ZenmeRix.Controls.Utils.Serializing.XtraSerializableProperty, DXDescription("DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows.VGridOptionsRow,AllowSize")]
        public virtual bool AllowSize
        {
            get
            {
                return this.allowSize;
            }
            set
            {
                if (this.AllowSize != value)
                {
                    this.allowSize = value;
                    this.BooleanChanged("AllowSize", this.AllowSize);
                }
            }
        }

        /// <summary>
        /// Uses the same change-only setter, reported under DblClickExpanding.
        /// </summary>
        [DXDescription("DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows.VGridOptionsRow,DblClickExpanding"), XtraSerializableProperty, System.ComponentModel.DefaultValue(true)]
        public virtual bool DblClickExpanding
        {
            get
            {
                return this.dblClickExpanding;
            }
            set
            {
                if (this.DblClickExpanding != value)
                {
                    this.dblClickExpanding = value;
                    this.BooleanChanged("DblClickExpanding", this.DblClickExpanding);
                }
            }
        }

        /// <summary>
        /// Uses the same change-only setter, reported under ShowInCustomizationForm.
        /// </summary>
        [DevExpress.ZenmeRix.Controls.Utils.Serializing.XtraSerializableProperty, System.ComponentModel.DefaultValue(true), DXDescription("DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows.VGridOptionsRow,ShowInCustomizationForm")]
        public virtual bool ShowInCustomizationForm
        {
            get
            {
                return this.showInCustomizationForm;
            }
            set
            {
                if (this.ShowInCustomizationForm != value)
                {
                    this.showInCustomizationForm = value;
                    this.BooleanChanged("ShowInCustomizationForm", this.ShowInCustomizationForm);
                }
            }
        }
    }
}
