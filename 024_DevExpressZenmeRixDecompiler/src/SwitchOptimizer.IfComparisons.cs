// Missing own part: the other half of SwitchOptimizer: what an if of a chain that may become a switch compares.
using System.Collections.Generic;
using DevExpress.ZenmeRix.MetaData;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
    partial class SwitchOptimizer {
        static readonly List<string> _SwitchTypes = new List<string> {
            "System.Boolean", "System.Char", "System.SByte", "System.Byte", "System.Int16", "System.UInt16", "System.Int32", "System.UInt32",
            "System.Int64", "System.UInt64", "System.String"
        };

        static Expression WithoutParentheses(Expression expression) {
            while (expression is ParenthesizedExpression)
                expression = ((ParenthesizedExpression)expression).Expression;
            return expression;
        }
        /// <summary>
        /// The comparison of a variable with a case value that the if tests: (x == c) gives Equal, (x != c) Inequality,
        /// !(x == c) NegateResult and !(x != c) Equal. Anything else gives null and None.
        /// </summary>
        RelationalOperation GetSwitchComparison(If ifStatement, out RelationalOperator relOp) {
            relOp = RelationalOperator.None;
            Expression condition = ifStatement == null ? null : WithoutParentheses(ifStatement.Condition as Expression);
            bool negated = condition is LogicalInversion;
            if (negated)
                condition = WithoutParentheses(((LogicalInversion)condition).Expression);
            RelationalOperation comparison = condition as RelationalOperation;
            if (comparison == null || !IsValidRelationalOperation(comparison))
                return null;
            if (comparison.RelationalOperator == RelationalOperator.Equal)
                relOp = negated ? RelationalOperator.NegateResult : RelationalOperator.Equal;
            else if (comparison.RelationalOperator == RelationalOperator.Inequality)
                relOp = negated ? RelationalOperator.Equal : RelationalOperator.Inequality;
            else
                return null;
            return comparison;
        }
        /// <summary>The variable the if compares (null when it compares no variable).</summary>
        private ElementReferenceExpression GetSwitchVariable(If ifStatement, out RelationalOperator relOp) {
            RelationalOperation comparison = GetSwitchComparison(ifStatement, out relOp);
            ElementReferenceExpression result = comparison == null ? null : WithoutParentheses(comparison.LeftSide) as ElementReferenceExpression;
            if (result == null)
                relOp = RelationalOperator.None;
            return result;
        }
        /// <summary>The case value the if compares the variable with.</summary>
        private Expression GetCaseExpression(If ifStatement, out RelationalOperator relOp) {
            RelationalOperation comparison = GetSwitchComparison(ifStatement, out relOp);
            return comparison == null ? null : comparison.RightSide;
        }
        /// <summary>Whether a switch may test a variable of its type: an integral type, char, bool, string or an enumeration.</summary>
        private bool IsValidType(ElementReferenceExpression switchExpression) {
            ITypeInfo type;
            Dictionary<Expression, ITypeInfo> types = OptimizeHelper.ElementReferenceTypeInfo;
            if (types != null && types.TryGetValue(switchExpression, out type) && type != null)
                return type.IsEnum || _SwitchTypes.Contains(type.FullName);
            object declaration = Cache.GetDeclaration(switchExpression);
            IFieldInfo field = declaration as IFieldInfo;
            if (field != null && field.Type != null)
                return field.Type.IsEnum || _SwitchTypes.Contains(field.Type.FullName);
            IParameterInfo parameter = declaration as IParameterInfo;
            if (parameter != null && parameter.Type != null)
                return parameter.Type.IsEnum || _SwitchTypes.Contains(parameter.Type.FullName);
            BaseVariable variable = declaration as BaseVariable;
            return variable != null && variable.MemberTypeReference != null && _SwitchTypes.Contains(LanguageService.GetFullTypeName(variable.MemberTypeReference.FullName));
        }
    }
}
