/*
 * Declares the delegate type for a handler that receives an AssemblyResolvedEventArgs.
 */
namespace DevExpress.ZenmeRix.Decompiler
{
    public delegate void AssemblyResolvedEventHandler(AssemblyResolvedEventArgs ea);
}
