/*
 * Icon set choice: the Color or the Metropolis style.
 */
namespace DevExpress.SolriNex.StructuralParser
{
    public enum IconsSet
    {
        Color,
        Metropolis
    }
}
