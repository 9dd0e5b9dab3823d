/*
 * Defines an abstract base for refactoring providers: subclasses supply Execute, Cancel,
 * GetAvailability and preview drawing, while the base holds settings for exclusive-availability
 * behavior, async support and confirm-changes mode. Activate and Deactivate pass the provider to
 * SolriNex.Refactoring unless it is marked nested. Availability is queried fresh through
 * GetAvailability. A separately stored last result is written by the IsAvailable setter or
 * SetLastAvailability and read back through LastAvailability.
 */
namespace DevExpress.SolriNex.Core
{
    using DevExpress.SolriNex.Core.Replacement;
    using System;
    using System.ComponentModel;
    using System.Drawing;

    public abstract class RefactoringProviderBase : ProviderBase, IFeatureInfo
    {
        private ExclusiveAvailabilityBehavior _ExclusiveAvailabilityBehavior = ExclusiveAvailabilityBehavior.ApplyProvider;
        /// <summary>
        /// Backs both IsNestedProvider and IsNestedRefactoring, so setting either one changes the
        /// other.
        /// </summary>
        private bool _IsNestedProvider;
        /// <summary>
        /// Starts at the enum's default value and changes only through the IsAvailable setter or
        /// SetLastAvailability.
        /// </summary>
        private RefactoringAvailability _LastAvailability;
        private ConfirmChangesMode _ReplacementsMode = ConfirmChangesMode.Default;
        private bool _SupportsAsyncMode;

        public void Activate()
        {
            // A nested provider returns here, so SolriNex.Refactoring is never asked to activate
            // it; Deactivate does the same check.
            if (this.IsNestedProvider)
                return;

            SolriNex.Refactoring.ActivateRefactoring(this);
        }

        public abstract void Cancel();
        [Obsolete("Use Cancel instead."), EditorBrowsable(EditorBrowsableState.Never)]
        public void CancelRefactoring()
        {
            // Forwards to the abstract Cancel, so subclasses implement only Cancel;
            // ExecuteRefactoring likewise forwards to Execute.
            Cancel();
        }

        public void Deactivate()
        {
            if (this.IsNestedProvider)
                return;

            SolriNex.Refactoring.DeactivateRefactoring(this);
        }

        public abstract void Execute();
        [Obsolete("Use Apply instead."), EditorBrowsable(EditorBrowsableState.Never)]
        public void ExecuteRefactoring() { Execute(); }

        public abstract RefactoringAvailability GetAvailability();

        /// <summary>
        /// Virtual so a subclass can decide per call; by default it returns the
        /// ExclusiveAvailabilityBehavior property, which starts as ApplyProvider.
        /// </summary>
        public virtual ExclusiveAvailabilityBehavior GetExclusiveAvailabilityBehavior() 
        {
            return this.ExclusiveAvailabilityBehavior;
        }

        [Browsable(false), Obsolete("Use RefactoringProviderBase.GetAvailability instead."), EditorBrowsable(EditorBrowsableState.Never)]
        public RefactoringAvailability Availability
        {
            // Calls GetAvailability on every read; nothing is cached.
            get { return GetAvailability(); }
        }

        [DefaultValue(ExclusiveAvailabilityBehavior.ApplyProvider), Description("Determines what will happen when the Refactor Action is invoked without parameters  and this is the only provider available. Default behavior is to immediately apply the provider. However for certain providers having unexpected or potentially surprising side-effects, it may make more sense to show the Refactor menu, which provides an opportunity to review  impact (through the preview hint) before committing.")]
        public ExclusiveAvailabilityBehavior ExclusiveAvailabilityBehavior
        {
            get { return _ExclusiveAvailabilityBehavior; }
            set { _ExclusiveAvailabilityBehavior = value; }
        }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Obsolete("Use IsNestedProvider instead.")]
        public bool IsNestedRefactoring
        {
            get { return _IsNestedProvider; }
            set { _IsNestedProvider = value; }
        }

        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public bool IsNestedProvider
        {
            get { return _IsNestedProvider; }
            set { _IsNestedProvider = value; }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public bool IsAvailable
        {
            // Any result other than NotAvailable counts as available, and the value comes from a
            // fresh GetAvailability call, not from _LastAvailability.
            get { return !(GetAvailability() == RefactoringAvailability.NotAvailable); }
            set
            {
                // Writing true stores Available and writing false stores NotAvailable, only in
                // _LastAvailability; a later read still calls GetAvailability, so it need not echo
                // the assigned value.
                if (value)
                    _LastAvailability = RefactoringAvailability.Available;
                else
                    _LastAvailability = RefactoringAvailability.NotAvailable;
            }
        }

        public RefactoringAvailability LastAvailability
        {
            get { return _LastAvailability; }
        }

        [Description("Set SupportsAsyncMode to true if your CheckAvailability event handler takes a long time to process and can be called in a non-UI thread.")]
        public bool SupportsAsyncMode
        {
            get { return _SupportsAsyncMode; }
            set { _SupportsAsyncMode = value; }
        }

        [DefaultValue(ConfirmChangesMode.Default), Description("Defines the mode of the Confirm Changes service if it is used to process changes from this provider. Set this property to Prompt if user should approve the changes through UI.")]
        public ConfirmChangesMode Mode
        {
            // Stored in _ReplacementsMode, which starts at Default to match the DefaultValue
            // attribute.
            get { return _ReplacementsMode; }
            set { _ReplacementsMode = value; }
        }

        [Obsolete("Use ShowContentPreview instead."), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public abstract void ShowRefactoringPreview(Rectangle menuRect);
        [Obsolete("Use ShowContentPreview instead."), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public abstract void ShowRefactoringPreview(Rectangle menuRect, out Rectangle[] previewRectangles, out HintSurface hintLegend);

        [Obsolete("Use HideContentPreview instead."), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public abstract void HideRefactoringPreview(Rectangle menuRect);

        /// <summary>
        /// Unlike the IsAvailable setter, lets a subclass record any RefactoringAvailability value,
        /// not only Available or NotAvailable.
        /// </summary>
        protected void SetLastAvailability(RefactoringAvailability availability)
        {
            _LastAvailability = availability;
        }
    }
}
