using System.Windows.Forms;
using System.Drawing;
using DevExpress.ZenmeRix.Interop;
using System.ComponentModel;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.VSCore;
using DevExpress.ZenmeRix.Controls.Utils.Design;
#if DESIGN
using DevExpress.ZenmeRix.Controls.XtraEditors;
#else
using DevExpress.SolriNex.Interop;
#endif

namespace DevExpress.SolriNex.Core{
	[
	NoXmlSerialization,
	DesignTimeVisible(true),
	ToolboxBitmap(typeof(DevExpress.ZenmeRix.Controls.Utils.Design.ToolboxIconsRootNamespaceClass), "SmartTagProvider.bmp"),
	ToolboxTabName(AssemblyInfo.DXTabCode),
	Designer("System.Windows.Forms.Design.ComponentDocumentDesigner, System.Design", typeof(System.ComponentModel.Design.IDesigner))
	]
    public class SmartTagProvider : SmartTagProviderBase{
        internal protected override string ExtensionCategory{
            get{return "SmartTags";}
        }

        public SmartTagProvider():base(){
            InitializeComponent();
        }
        public SmartTagProvider(System.ComponentModel.IContainer container):base(){
            container.Add(this);
            InitializeComponent();
        }
        private void InitializeComponent() {
            components = new System.ComponentModel.Container();
        }
        protected override void Dispose(bool disposing) {
            if (disposing && components != null) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
        public override bool IsLanguageSupported(string languageID){
            LanguageSupportedEventArgs ea = GetLanguageSupportedArgs(languageID);
            ea.Handled = true;
            if (_LanguageSupported != null)
                _LanguageSupported(ea);
            return ea.Handled;
        }
        [
        Category("Refactoring"),
        Description("Handle this optional event if you want to restrict your smart tag to one or more programming languages. If you do not handle this event, your smart tag will be available in all programming languages.")
        ]
        public event LanguageSupportedEventHandler LanguageSupported{
            add{
                _LanguageSupported += value;
            }
            remove{
                _LanguageSupported -= value;
            }
        }
        LanguageSupportedEventHandler _LanguageSupported;
        private System.ComponentModel.Container components = null;
    }
}
