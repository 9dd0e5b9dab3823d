/*
 * Creates vectors tied to this space and creates their data through a delegate. SetDataFunction
 * has to be called before CreateData, which invokes whatever delegate is currently stored.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication
{
    public class DuplicateCodeVectorSpace
    {
        private DuplicateCodeVectorDataFunction _DataFunction;

        #region Ctor

        public DuplicateCodeVectorSpace()
        {
        }

        #endregion


        public IDuplicateCodeVectorData CreateData()
        {
            return _DataFunction();
        }

        public DuplicateCodeVector CreateVector()
        {
            return new DuplicateCodeVector(this);
        }

        public void SetDataFunction(DuplicateCodeVectorDataFunction dataFunction)
        {
            _DataFunction = dataFunction;
        }
    }
}
