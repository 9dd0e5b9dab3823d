/*
 * Derives from VGridOptionsMenu without adding or overriding any member.
 */
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows
{
    public class PGridOptionsMenu : VGridOptionsMenu
    {
        public PGridOptionsMenu()
        {
        }
    }
}
