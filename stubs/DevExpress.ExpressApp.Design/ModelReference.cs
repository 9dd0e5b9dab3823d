// Stand-in for the model editor's reference type of the ExpressApp design-time assembly (named only, in 032's alias).
namespace DevExpress.ExpressApp.Design.ModelEditor {
    public class ModelReference {
    }
}
