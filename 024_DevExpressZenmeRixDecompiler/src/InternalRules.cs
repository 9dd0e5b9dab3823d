// Missing own part: the rules the decompiler runs on a member once its declarations are in place (InternalRules), and the rule that runs them.
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization;

namespace DevExpress.ZenmeRix.Decompiler {
    static class InternalRules {
        /// <summary>
        /// The rules that fold statements into the declarations before them: a condition kept in a local into its if,
        /// element assignments into the array's initializer, member assignments into the object's initializer.
        /// </summary>
        public static IEnumerable<INormalizationRule> GetRules(SourceTreeNormalizer normalizer) {
            List<INormalizationRule> result = new List<INormalizationRule> {
                new InlineIfConditonsNormalizationRule(),
                new CompressArrayInitializationRule(),
                new CompressObjectInitializationRule(),
            };
            foreach (INormalizationRule rule in result)
                rule.Normalizer = normalizer;
            return result;
        }
    }

    /// <summary>Runs its rules, in order, over the member (each as its own enumeration mode asks, here a single pass).</summary>
    public class InlineDetailsDeclarationNormalizationRule : NormalizationRule {
        readonly List<INormalizationRule> _Rules = new List<INormalizationRule>();
        public InlineDetailsDeclarationNormalizationRule(IEnumerable<INormalizationRule> rules) {
            if (rules != null)
                _Rules.AddRange(rules);
        }
        public override IElement Execute(IElement element) {
            foreach (INormalizationRule rule in _Rules) {
                if (rule.Normalizer == null)
                    rule.Normalizer = Normalizer;
                if (rule.Supports(element))
                    element = rule.Execute(element) ?? element;
            }
            return element;
        }
    }
}
