/*
 * An element reference that also records a parameter name, kept apart from the reference's own
 * name. The parameter name is read-only from outside and is set only by the two-argument
 * constructor or by cloning.
 */
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler
{
    internal class ParameterReferenceExpression : ElementReferenceExpression
    {
        private string _ParameterName;

        public ParameterReferenceExpression()
        { }

        public ParameterReferenceExpression(string name, string parameterName)
            : base(name){
            _ParameterName = parameterName;
        }

        /// <summary>
        /// Base data is copied first. The parameter name is copied only when the source is a
        /// ParameterReferenceExpression; otherwise it keeps its current value.
        /// </summary>
        protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options)
        {
            base.CloneDataFrom(source, options);
            ParameterReferenceExpression sourcePReference = source as ParameterReferenceExpression;
            if (sourcePReference != null)
            {
                this._ParameterName = sourcePReference.ParameterName;
            }
        }

        public override BaseElement Clone(ElementCloneOptions options)
        {
            // Uses the parameterless constructor, then CloneDataFrom fills in both the base data
            // and the parameter name from this instance.
            ParameterReferenceExpression newParameterReference = new ParameterReferenceExpression();
            newParameterReference.CloneDataFrom(this, options);
            return newParameterReference;
        }

        public string ParameterName
        {
            get { return _ParameterName; }
        }
    }
}
