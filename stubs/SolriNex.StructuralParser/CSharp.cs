// Stand-in for the add-in's C# (and Basic) language helpers: the overloadable operators, their method names and the expressions they make; the built-in type names.
using System;

namespace DevExpress.SolriNex.StructuralParser {
	public enum OperatorType {
		None, Add, Subtract, Multiply, Divide, Modulus, BitwiseAnd, BitwiseOr, ExclusiveOr, ShiftLeft, ShiftRight,
		Equality, Inequality, LessThan, GreaterThan, LessOrEqual, GreaterOrEqual, LogicalAnd, LogicalOr,
		UnaryPlus, UnaryNegation, LogicalNot, OnesComplement, Increment, Decrement, True, False, Implicit, Explicit, Assignment
	}
}

namespace DevExpress.SolriNex.StructuralParser.CSharp {
	/// <summary>The C# tokens' names of the built-in types (System.Int32: int).</summary>
	public class CSharp20Tokens {
		public static readonly CSharp20Tokens Instance = new CSharp20Tokens();
		public string GetSimpleTypeName(string fullTypeName) { return new LanguageService().GetSimpleTypeName(fullTypeName); }
	}
	public static class CSharpOperatorHelper {
		static readonly string[] _Names = {
			"op_Addition", "+", "op_Subtraction", "-", "op_Multiply", "*", "op_Division", "/", "op_Modulus", "%", "op_BitwiseAnd", "&",
			"op_BitwiseOr", "|", "op_ExclusiveOr", "^", "op_LeftShift", "<<", "op_RightShift", ">>", "op_Equality", "==", "op_Inequality", "!=",
			"op_LessThan", "<", "op_GreaterThan", ">", "op_LessThanOrEqual", "<=", "op_GreaterThanOrEqual", ">=", "op_LogicalAnd", "&&",
			"op_LogicalOr", "||", "op_UnaryPlus", "+", "op_UnaryNegation", "-", "op_LogicalNot", "!", "op_OnesComplement", "~",
			"op_Increment", "++", "op_Decrement", "--", "op_True", "true", "op_False", "false", "op_Implicit", "implicit", "op_Explicit", "explicit"
		};
		static readonly OperatorType[] _Types = {
			OperatorType.Add, OperatorType.Subtract, OperatorType.Multiply, OperatorType.Divide, OperatorType.Modulus, OperatorType.BitwiseAnd,
			OperatorType.BitwiseOr, OperatorType.ExclusiveOr, OperatorType.ShiftLeft, OperatorType.ShiftRight, OperatorType.Equality, OperatorType.Inequality,
			OperatorType.LessThan, OperatorType.GreaterThan, OperatorType.LessOrEqual, OperatorType.GreaterOrEqual, OperatorType.LogicalAnd,
			OperatorType.LogicalOr, OperatorType.UnaryPlus, OperatorType.UnaryNegation, OperatorType.LogicalNot, OperatorType.OnesComplement,
			OperatorType.Increment, OperatorType.Decrement, OperatorType.True, OperatorType.False, OperatorType.Implicit, OperatorType.Explicit
		};
		static bool IsUnary(OperatorType type) { return type >= OperatorType.UnaryPlus && type <= OperatorType.False; }

		/// <summary>The operator a method of that metadata name overloads (op_Addition: Add); None for other names.</summary>
		public static OperatorType GetOperatorTypeByMethodName(string name) {
			for (int i = 0; name != null && i < _Types.Length; i++)
				if (_Names[2 * i] == name)
					return _Types[i];
			return OperatorType.None;
		}
		/// <summary>As above, for an operator of that many operands (op_Subtraction with one is no operator; + and - are unary with one).</summary>
		public static OperatorType GetOperatorTypeByMethodName(string name, int operandCount) {
			OperatorType result = GetOperatorTypeByMethodName(name);
			if (result == OperatorType.None)
				return result;
			return IsUnary(result) == (operandCount == 1) || result == OperatorType.Implicit || result == OperatorType.Explicit ? result : OperatorType.None;
		}
		/// <summary>The C# token of the operator (Add: +).</summary>
		public static string GetOperatorName(OperatorType type, int operandCount) {
			for (int i = 0; i < _Types.Length; i++)
				if (_Types[i] == type)
					return _Names[2 * i + 1];
			return type == OperatorType.Assignment ? "=" : string.Empty;
		}
		/// <summary>left op right as the expression of its kind: relational for comparisons, logical for &amp;&amp; and ||.</summary>
		public static BinaryOperatorExpression GetBinaryOperator(Expression leftSide, OperatorType type, Expression rightSide) {
			switch (type) {
				case OperatorType.Equality: return new RelationalOperation(leftSide, RelationalOperator.EqualityCheck, rightSide) { BinaryOperator = BinaryOperatorType.Equality, Name = "==" };
				case OperatorType.Inequality: return new RelationalOperation(leftSide, RelationalOperator.InequalityCheck, rightSide) { BinaryOperator = BinaryOperatorType.Inequality, Name = "!=" };
				case OperatorType.LessThan: return new RelationalOperation(leftSide, RelationalOperator.LessThan, rightSide) { BinaryOperator = BinaryOperatorType.LessThan, Name = "<" };
				case OperatorType.GreaterThan: return new RelationalOperation(leftSide, RelationalOperator.GreaterThan, rightSide) { BinaryOperator = BinaryOperatorType.Greater, Name = ">" };
				case OperatorType.LessOrEqual: return new RelationalOperation(leftSide, RelationalOperator.LessOrEqual, rightSide) { BinaryOperator = BinaryOperatorType.LessOrEqual, Name = "<=" };
				case OperatorType.GreaterOrEqual: return new RelationalOperation(leftSide, RelationalOperator.GreaterOrEqual, rightSide) { BinaryOperator = BinaryOperatorType.GreaterOrEqual, Name = ">=" };
				case OperatorType.LogicalAnd: return new LogicalOperation(leftSide, BinaryOperatorType.LogicalAnd, rightSide) { Name = "&&" };
				case OperatorType.LogicalOr: return new LogicalOperation(leftSide, BinaryOperatorType.LogicalOr, rightSide) { Name = "||" };
			}
			BinaryOperatorExpression result = new BinaryOperatorExpression(leftSide, GetBinaryOperatorType(type), rightSide);
			result.Name = GetOperatorName(type, 2);
			return result;
		}
		static BinaryOperatorType GetBinaryOperatorType(OperatorType type) {
			switch (type) {
				case OperatorType.Add: return BinaryOperatorType.Add;
				case OperatorType.Subtract: return BinaryOperatorType.Subtract;
				case OperatorType.Multiply: return BinaryOperatorType.Multiply;
				case OperatorType.Divide: return BinaryOperatorType.Divide;
				case OperatorType.Modulus: return BinaryOperatorType.Modulus;
				case OperatorType.BitwiseAnd: return BinaryOperatorType.BitwiseAnd;
				case OperatorType.BitwiseOr: return BinaryOperatorType.BitwiseOr;
				case OperatorType.ExclusiveOr: return BinaryOperatorType.ExclusiveOr;
				case OperatorType.ShiftLeft: return BinaryOperatorType.ShiftLeft;
				case OperatorType.ShiftRight: return BinaryOperatorType.ShiftRight;
			}
			return BinaryOperatorType.None;
		}
	}
}

namespace DevExpress.SolriNex.StructuralParser.VB {
	/// <summary>The Basic keywords' names of the built-in types (System.Int32: Integer).</summary>
	public class VB90Tokens {
		public static readonly VB90Tokens Instance = new VB90Tokens();
		static readonly System.Collections.Generic.Dictionary<string, string> _Names = new System.Collections.Generic.Dictionary<string, string> {
			{ "System.Boolean", "Boolean" }, { "System.Byte", "Byte" }, { "System.SByte", "SByte" }, { "System.Char", "Char" }, { "System.Int16", "Short" },
			{ "System.UInt16", "UShort" }, { "System.Int32", "Integer" }, { "System.UInt32", "UInteger" }, { "System.Int64", "Long" }, { "System.UInt64", "ULong" },
			{ "System.Single", "Single" }, { "System.Double", "Double" }, { "System.Decimal", "Decimal" }, { "System.String", "String" }, { "System.Object", "Object" },
			{ "System.DateTime", "Date" }
		};
		public string GetSimpleTypeName(string fullTypeName) {
			string result;
			return fullTypeName != null && _Names.TryGetValue(fullTypeName, out result) ? result : fullTypeName;
		}
	}
}
