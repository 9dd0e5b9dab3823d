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

    /// <summary>
    /// Moves a local's declaration into the header of the loop or using statement that alone uses it
    /// (int i; for (i = 0; ...) gives for (int i = 0; ...), T x; foreach (x in c) gives foreach (T x in c),
    /// E e; using (e = ...) gives using (E e = ...)), then runs its rules, in order, over the member.
    /// </summary>
    public class InlineDetailsDeclarationNormalizationRule : NormalizationRule {
        readonly List<INormalizationRule> _Rules = new List<INormalizationRule>();
        public InlineDetailsDeclarationNormalizationRule(IEnumerable<INormalizationRule> rules) {
            if (rules != null)
                _Rules.AddRange(rules);
        }
        public override IElement Execute(IElement element) {
            LanguageElement member = element as LanguageElement;
            if (member != null)
                InlineDeclarations(member);
            foreach (INormalizationRule rule in _Rules) {
                if (rule.Normalizer == null)
                    rule.Normalizer = Normalizer;
                if (rule.Supports(element))
                    element = rule.Execute(element) ?? element;
            }
            return element;
        }

        static void InlineDeclarations(LanguageElement parent) {
            for (int i = 0; i < parent.NodeCount; i++) {
                LanguageElement node = parent.Nodes[i] as LanguageElement;
                if (node == null)
                    continue;
                InlineDeclarations(node);
                if (!(node is ForEach || node is For || node is UsingStatement))
                    continue;
                // the header names the local: the loop variable of a foreach (its first detail), the one a for's
                // initializer or a using's resource assigns
                int headerIndex = 0;
                if (node is For) {
                    headerIndex = -1;
                    for (int j = 0; j < node.DetailNodeCount && headerIndex < 0; j++)
                        if (((LanguageElement)node.DetailNodes[j]).Text == "init")
                            headerIndex = j;
                }
                LanguageElement header = headerIndex >= 0 && headerIndex < node.DetailNodeCount ? node.DetailNodes[headerIndex] as LanguageElement : null;
                ElementReferenceExpression local = header as ElementReferenceExpression;
                AssignmentExpression assignment = header as AssignmentExpression;
                if (local == null && assignment != null)
                    local = assignment.LeftSide as ElementReferenceExpression;
                if (local == null || local.Qualifier != null || node is ForEach && header != local || !(node is ForEach) && assignment == null)
                    continue;
                if (node is For && ((For)node).Initializers.Count != 1)
                    continue;
                Variable declaration = FindDeclaration(parent, i, local.Name);
                if (declaration == null || IsUsedOutside(parent, declaration, node, local.Name))
                    continue;
                BaseVariable inlined;
                if (assignment == null)
                    inlined = (BaseVariable)declaration.Clone();
                else {
                    inlined = new InitializedVariable(declaration.MemberType, declaration.Name, assignment.RightSide);
                    if (declaration.MemberTypeReference != null)
                        inlined.SetMemberTypeReference(declaration.MemberTypeReference.Clone() as TypeReferenceExpression);
                }
                inlined.Text = header.Text;
                node.DetailNodes[headerIndex] = inlined;
                parent.RemoveNode(declaration);
                i--;
            }
        }
        /// <summary>The plain declaration of the local among the statements before the one at index.</summary>
        static Variable FindDeclaration(LanguageElement parent, int index, string name) {
            for (int i = index - 1; i >= 0; i--) {
                Variable variable = parent.Nodes[i] as Variable;
                if (variable != null && variable.ElementType == LanguageElementType.Variable && variable.Name == name)
                    return variable;
            }
            return null;
        }
        /// <summary>Whether a statement of the block other than the declaration and the statement that takes it names the local.</summary>
        static bool IsUsedOutside(LanguageElement parent, Variable declaration, LanguageElement statement, string name) {
            foreach (LanguageElement node in parent.Nodes)
                if (node != declaration && node != statement && Names(node, name))
                    return true;
            return false;
        }
        static bool Names(LanguageElement element, string name) {
            if (element is ElementReferenceExpression && element.Name == name || element is BaseVariable && element.Name == name)
                return true;
            foreach (LanguageElement detail in element.DetailNodes)
                if (Names(detail, name))
                    return true;
            foreach (LanguageElement node in element.Nodes)
                if (Names(node, name))
                    return true;
            return false;
        }
    }
}
