/*
 * Caches activated lambdas keyed by the pair of a source lambda and the delegate it was activated
 * against. Each of the three interface members takes a lock on the instance itself for the length
 * of a single lookup or insert.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Common;

namespace DevExpress.SolriNex.StructuralParser {
	internal class LambaInfoCache : Dictionary<Tuple<IAnonymousMethodExpression, IDelegateElement>, IAnonymousMethodExpression>, ILambdaActivationCache {
		#region ILambdaActivationCache Members
		/// <summary>
		/// Builds a key from the pair and checks for it under the instance lock.
		/// </summary>
		public bool Contains(IAnonymousMethodExpression expression, IDelegateElement delegateElement) {
			lock (this) {
				Tuple<IAnonymousMethodExpression, IDelegateElement> key = Tuple.New(expression, delegateElement);
				return ContainsKey(key);
			}
		}

		/// <summary>
		/// Uses the dictionary indexer, so a pair that was never added throws KeyNotFoundException.
		/// Callers check Contains first.
		/// </summary>
		public IAnonymousMethodExpression GetActivatedLambda(IAnonymousMethodExpression expression, IDelegateElement delegateElement) {
			lock (this) {
				Tuple<IAnonymousMethodExpression, IDelegateElement> key = Tuple.New(expression, delegateElement);
				return this[key];
			}
		}

		/// <summary>
		/// Uses Dictionary.Add, so adding the same pair a second time throws ArgumentException
		/// instead of replacing the entry.
		/// </summary>
		public void AddActivatedLambda(IAnonymousMethodExpression expression, IDelegateElement delegateElement, IAnonymousMethodExpression lambda) {
			lock (this) {
				Tuple<IAnonymousMethodExpression, IDelegateElement> key = Tuple.New(expression, delegateElement);
				Add(key, lambda);
			}
		}
		#endregion
	}
}
