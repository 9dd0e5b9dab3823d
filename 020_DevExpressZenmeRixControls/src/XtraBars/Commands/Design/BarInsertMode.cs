/*
 * Two-value mode that chooses between Add and Insert for bar design operations.
 */
namespace DevExpress.ZenmeRix.Controls.XtraBars.Commands.Design {
    public enum BarInsertMode {
        Add,
        Insert
    }

}
