/*
 * Holds one activation of an anonymous method: the source lambda, the lambda produced for a
 * particular list of parameter types, and that list. It also carries a return type that the
 * constructor leaves unset and a caller may assign later. IsEqualParameters tests whether a
 * requested parameter-type list matches the stored one, so a cache can reuse an earlier activation
 * for the same types.
 */
using System;

using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;

namespace DevExpress.SolriNex.StructuralParser
{
    public class LambdaExpressionInfo
    {
        private IAnonymousMethodExpression _SourceExpression;
        private IAnonymousMethodExpression _ActivatedExpression;
        private ITypeReferenceExpressionCollection _ActivationParameters;
        /// <summary>
        /// Not set by the constructor; stays null until ReturnType is assigned.
        /// </summary>
        private IElement _ReturnType;

        public LambdaExpressionInfo(IAnonymousMethodExpression sourceExpression, IAnonymousMethodExpression activatedExpression,
                                    ITypeReferenceExpressionCollection activationParameters)
        {
            _SourceExpression = sourceExpression;
            _ActivatedExpression = activatedExpression;
            _ActivationParameters = activationParameters;
        }

        /// <summary>
        /// Null and empty lists count as equal. Otherwise the counts must match and each position
        /// must pass TypeComparer.TypesAreEqual through the resolver. For example, a stored null
        /// list with a requested empty list gives true, while a stored [int] list with a requested
        /// null list gives false because the count is 1. lambdaExpression is only checked for null
        /// and is never compared.
        /// </summary>
        public bool IsEqualParameters(ISourceTreeResolver resolver, IAnonymousMethodExpression lambdaExpression,
                                      ITypeReferenceExpressionCollection parameterTypes)
        {
            if (lambdaExpression == null)
            {
                return false;
            }

            ITypeReferenceExpressionCollection currentParameters = _ActivationParameters;
            if (currentParameters == null)
            {
                if (parameterTypes == null || parameterTypes.Count == 0)
                {
                    return true;
                }
                return false;
            }

            int count = currentParameters.Count;
            if (parameterTypes == null)
            {
                return count == 0;
            }
            if (count != parameterTypes.Count)
            {
                return false;
            }
            for (int i = 0; i < count; i++)
            {
                ITypeReferenceExpression leftTypeRef = currentParameters[i];
                if (!TypeComparer.TypesAreEqual(resolver, leftTypeRef, parameterTypes[i]))
                {
                    return false;
                }
            }
            return true;
        }

        public IAnonymousMethodExpression ActivatedExpression
        {
            get { return _ActivatedExpression; }
        }

        public IElement ReturnType
        {
            get { return _ReturnType; }
            set { _ReturnType = value; }
        }
    }
}
