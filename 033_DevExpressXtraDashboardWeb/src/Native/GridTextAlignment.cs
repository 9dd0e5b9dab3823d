/*
 * Horizontal alignment of text in grid cells: left, right or center.
 */
namespace DevExpress.XtraDashboard.Web.Native {
    public enum GridTextAlignment {
        Left,
        Right,
        Center
    }
}
