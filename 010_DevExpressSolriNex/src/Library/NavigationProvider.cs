/*
 * Turns a navigation request into either a raised event or the base provider's default action.
 * Execute raises the obsolete Navigate event only when a handler is attached. In that case it
 * builds a NavigationEventArgs from the selected sub-menu item and records this provider as
 * SolriNex.Navigation.LastExecutedProvider before invoking the handlers. Any exception from the
 * handlers is logged rather than rethrown. With no handler attached, Execute falls back to the
 * base class, which gets its arguments from GetApplyEventArgs.
 */
using System;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Core;
using System.IO;
using System.ComponentModel;

namespace DevExpress.SolriNex.Library
{
    using SolriNex = DevExpress.SolriNex.Core.SolriNex;

    /// <summary>
    /// Event data handed to Navigate handlers, wrapping the selected sub-menu item and offering
    /// helpers that forward to SolriNex.Navigation.
    /// </summary>
    public class NavigationEventArgs : ApplyContentEventArgs
    {
        /// <summary>
        /// Internal, so only this assembly creates instances, as Execute and GetApplyEventArgs do
        /// here.
        /// </summary>
        internal NavigationEventArgs(DevExpress.Refactor.Core.SubMenuItem selectedSubMenuItem) : base(selectedSubMenuItem) { }

        private void ShowGeneratedCode(IElement element)
        {
            LanguageElement generatedPreviewElement = element.ToLanguageElement();
            // Falls back to LanguageElementConverter when the element cannot supply its own
            // language element.
            if (generatedPreviewElement == null)
                generatedPreviewElement = LanguageElementConverter.ConvertElement(element);
            string content = SolriNex.Language.GenerateElement(generatedPreviewElement);
            string tempPath = Path.GetTempPath();
            // The extension comes from the first entry of the semicolon-separated list, so a list
            // "A;B" yields element.FullName + "A".
            string[] supportedExtensions = SolriNex.Language.SupportedFileExtensions.Split(';');
            string referenceFileName = element.FullName + supportedExtensions[0];
            string tempFilename = Path.Combine(tempPath, referenceFileName);
            // The using block closes and flushes the file before Activate opens it; the file name
            // depends only on the element's full name and the first extension.
            using (StreamWriter writer = new StreamWriter(tempFilename))
                writer.Write(content);
            SolriNex.File.Activate(tempFilename);
        }

        public void Navigate(IElement element)
        {
            SolriNex.Navigation.Navigate(element);
        }

        /// <summary>
        /// Hidden overload that also passes selectName through to SolriNex.Navigation.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public void Navigate(IElement element, bool selectName)
        {
            SolriNex.Navigation.Navigate(element, selectName);
        }
    }

    [ToolboxItem(true)]
    public class NavigationProvider : NavigationProviderBase, IComparable
    {
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        public NavigationProvider()
            : base()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Adds itself to the designer container so that the container disposes it along with the
        /// other components.
        /// </summary>
        public NavigationProvider(System.ComponentModel.IContainer container)
        {
            container.Add(this);
            InitializeComponent();
        }

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                // Only the component container created by InitializeComponent is disposed here;
                // everything else is left to the base class.
                if (components != null) components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Events

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Category("Navigation")]
        [Description("Occurs when this NavigationProviderBase is invoked. Handle this event to move the caret, activate a document, change the selection, change the view, or otherwise adjust perspective on the code.")]
        [Obsolete("Use Apply event instead.")]
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public event NavigationEventHandler Navigate;

        protected override string ExtensionCategory
        {
            get
            {
                return "Navigation";
            }
        }

        public override void Execute()
        {
            // A null delegate means no handler is subscribed, and in that case the base Execute
            // path runs instead.
            if (Navigate != null)
            {
                try
                {
                    NavigationEventArgs args = new NavigationEventArgs(GetSelectedSubMenuItem());
                    // Set before the handlers run, so it stays assigned even if a handler throws.
                    SolriNex.Navigation.LastExecutedProvider = this;
                    Navigate(this, args);
                }
                catch (Exception ex)
                {
                    // The message names the provider by DisplayName; the exception is logged and
                    // not rethrown, so a failing handler cannot break the caller.
                    string message = string.Format("Exception occured when executing {0} navigation provider", DisplayName);
                    Diagnostics.General.Log.SendException(message, ex);
                }
            }
            else
                base.Execute();
        }

        protected override ApplyContentEventArgs GetApplyEventArgs()
        {
            // Supplies the base class with the same argument type that the Navigate event uses.
            return new NavigationEventArgs(GetSelectedSubMenuItem());
        }
        #endregion
    }
}
