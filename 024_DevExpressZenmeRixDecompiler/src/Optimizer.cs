/*
 * Base for optimizers that turn a collection of language elements into an optimized collection,
 * given a shared declaration cache.
 */
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
	abstract class Optimizer {
		protected DeclarationCache _Cache;
		protected DeclarationCache Cache { get { return _Cache; } }
		public Optimizer(DeclarationCache cache) {
			_Cache = cache;
		}
		public abstract LanguageElementCollection Optimize(LanguageElementCollection elements);
	}
}
