/*
 * Public enum choosing a thin or a thick selection bar.
 */
namespace DevExpress.SolriNex.PlugInCore.Adornments
{
	public enum SelectionBarStyle { Thin, Thick };
}
