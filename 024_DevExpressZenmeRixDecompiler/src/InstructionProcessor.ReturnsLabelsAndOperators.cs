/*
 * Turns IL instructions into syntax nodes for field and parameter loads, returns, comparisons,
 * branches, labels and binary arithmetic. Loads push onto _DataFlowStack, and operators pop their
 * operands (right first, then left) and push the combined node. Statements such as returns,
 * if-gotos, gotos and labels are appended to _Result. A comparison takes its operator from
 * GetRelationalOperator, then CreateExpressionFromRelationalOperation tries VB Is forms,
 * boolean-with-zero and as-cast checks before building a plain relational operation. New nodes get
 * type info through AddExpressionTypeInfo, and field and parameter references are also recorded in
 * _Cache.
 */
using System;
using System.Linq;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.MetaData;
using DevExpress.ZenmeRix.MetaData.Signatures;
using CSharp = DevExpress.SolriNex.StructuralParser.CSharp;

namespace DevExpress.ZenmeRix.Decompiler {
	public partial class InstructionProcessor {
		/// <summary>
		/// Returns null when the instruction carries no resolvable field, and in that case nothing
		/// is popped from the data-flow stack.
		/// </summary>
		ElementReferenceExpression GetFieldReference(Instruction instruction){
			IFieldInfo fieldInfo = GetFieldFromInstructionArgument(instruction);
			if(fieldInfo == null) return null;
			return GetFieldReference(fieldInfo);
		}
		/// <summary>
		/// For an instance field the owning object is popped, so its load must already have been
		/// processed; a static field is qualified by its declaring type. Both the plain reference
		/// and the qualified node that replaces it are mapped to the field in _Cache.
		/// </summary>
		ElementReferenceExpression GetFieldReference(IFieldInfo fieldInfo) {
			ElementReferenceExpression result = new ElementReferenceExpression(fieldInfo.Name);
			_Cache.Add(result, fieldInfo);
			IFieldSignature fieldSignature = fieldInfo.Signature;
			ITypeInfo parentType = fieldInfo.ParentType;
			Expression qualifier = null;
			if (fieldInfo.IsStatic) {
				qualifier = GetTypeReference(parentType);
			} else {
				qualifier = _DataFlowStack.Pop();
			}
			qualifier = RemoveAdressOfIfNeeded(qualifier);
			result = result.CreateQualifiedElementReference();
			result.Qualifier = qualifier;
			if (fieldSignature != null)
				AddExpressionTypeInfo(result, fieldSignature.Type);
			_Cache.Add(result, fieldInfo);
			return result;
		}
		/// <summary>
		/// Accepts either a field definition or a member reference, which is resolved through
		/// GetFieldByFieldRef; any other argument, or none, yields null.
		/// </summary>
		IFieldInfo GetFieldFromInstructionArgument(Instruction instruction) {
			if (instruction == null || instruction.Argument == null) return null;
			IFieldInfo fieldInfo = instruction.Argument as IFieldInfo;
			if (fieldInfo == null) {
				IMemberRefInfo memberRefInfo = instruction.Argument as IMemberRefInfo;
				if (memberRefInfo == null) return null;
				fieldInfo = GetFieldByFieldRef(memberRefInfo);
			}
			return fieldInfo;
		}
		void ProcessFieldReference(Instruction instruction) {
			ElementReferenceExpression result = GetFieldReference(instruction);
			if(result == null) return;
			// Taking a field's address gets an address-of node, as for a local or a parameter: a by-ref
			// argument becomes ref or out, and a value type's own member call drops it again.
			bool isAddress = instruction.InstructionType == InstructionType.Ldflda || instruction.InstructionType == InstructionType.Ldsflda;
			_DataFlowStack.Push(isAddress ? (Expression)new AddressOfExpression(result) : result);
		}
		/// <summary>
		/// In a void method (or one with no return type), a ret that is not the last instruction
		/// becomes a bare return. The final ret falls through to the stack check below, so it adds
		/// a statement only if a value is left on the stack. A returned value is popped with the
		/// return type as a hint.
		/// </summary>
		void ProcessReturn(Instruction instruction) {
			if (_MethodInfo.ReturnType == null || _MethodInfo.ReturnType.Name == "Void") {
				if (_Instructions.IndexOf(instruction) != _Instructions.Count - 1) {
					Return returnStatement = new Return();
					AddStatement(returnStatement);
					return;
				}
			}
			if (_DataFlowStack.Count > 0) {
				Expression expression = PopExpression(_MethodInfo.ReturnType);
				Return returnStatement = new Return(expression);
				AddStatement(returnStatement);
			}
		}
		/// <summary>
		/// Signed and unsigned opcodes map to the same operator, and unlisted opcodes give None. A
		/// long-form greater-than test against a null literal is read as not-equal, because a
		/// reference that compares above null is non-null.
		/// </summary>
		RelationalOperator GetRelationalOperator(Expression rightSide, InstructionType instructionType) {
			if (IsNullExpression(rightSide)) {
				if (instructionType == InstructionType.Cgt || instructionType == InstructionType.Cgt_Un || instructionType == InstructionType.Bgt || instructionType == InstructionType.Bgt_Un) {
					return RelationalOperator.NotEqual; 
				}
			}
			switch (instructionType) {
				case InstructionType.Bgt_S:
				case InstructionType.Bgt:
				case InstructionType.Cgt:
					return RelationalOperator.GreaterThan;
				case InstructionType.Beq_S:
				case InstructionType.Beq:
				case InstructionType.Ceq:
					return RelationalOperator.Equal;
				case InstructionType.Bgt_Un_S:
				case InstructionType.Bgt_Un:
				case InstructionType.Cgt_Un:
					return RelationalOperator.GreaterThan;
				case InstructionType.Blt_S:
				case InstructionType.Blt:
				case InstructionType.Clt:
					return RelationalOperator.LessThan;
				case InstructionType.Blt_Un_S:
				case InstructionType.Blt_Un:
				case InstructionType.Clt_Un:
					return RelationalOperator.LessThan;
				case InstructionType.Ble_S:
				case InstructionType.Ble_Un_S:
				case InstructionType.Ble:
				case InstructionType.Ble_Un:
					return RelationalOperator.LessThanOrEqual;
				case InstructionType.Bge_S:
				case InstructionType.Bge_Un_S:
				case InstructionType.Bge:
				case InstructionType.Bge_Un:
					return RelationalOperator.GreaterThanOrEqual;
				case InstructionType.Bne_Un_S:
				case InstructionType.Bne_Un:
					return RelationalOperator.NotEqual;
			}
			return RelationalOperator.None;
		}
		/// <summary>
		/// Rewrites a boolean compared with the constant 0: Equal gives the inverted boolean, and
		/// any other operator returns it unchanged. For example, flag Equal 0 becomes !flag. Null
		/// means no rewrite, so the caller falls back to other forms.
		/// </summary>
		Expression CreateLogicalInversionIfNeeded(Expression firstExpression, Expression secondExpression, RelationalOperator relationalOperator) {
			ITypeInfo expressionTypeInfo = GetExpressionTypeInfo(firstExpression);
			if (!IsBoolean(expressionTypeInfo)) return null;
			PrimitiveExpression primitiveExpression = secondExpression as PrimitiveExpression;
			if (primitiveExpression == null) return null;
			// Convert.ToInt32 throws for values that are not numeric or are out of range; those
			// are treated as not zero.
			try {
				if (Convert.ToInt32(primitiveExpression.PrimitiveValue) != 0) return null;
			}
			catch { return null; }
			if (relationalOperator != RelationalOperator.Equal) return firstExpression;
			return new LogicalInversion(firstExpression);
		}
		/// <summary>
		/// An as-cast compared with null or integer zero becomes an is-check: Equal gives the
		/// inverted, parenthesized check so the negation covers the whole test, and other operators
		/// give the check itself.
		/// </summary>
		Expression CreateTypeCheckIfNeeded(Expression firstExpression, Expression secondExpression, RelationalOperator relationalOperator) {
			ConditionalTypeCast conditionalTypeCast = firstExpression as ConditionalTypeCast;
			if (conditionalTypeCast == null) return null;
			if (!IsNullExpression(secondExpression) && !IsZeroExpression(secondExpression)) return null;
			TypeCheck typeCheck = new TypeCheck(conditionalTypeCast.LeftSide, conditionalTypeCast.RightSide);
			if (relationalOperator != RelationalOperator.Equal) return typeCheck;
			ParenthesizedExpression expression = new ParenthesizedExpression(typeCheck);
			return new LogicalInversion(expression);
		}
		/// <summary>
		/// In VB, a comparison with null becomes Is or Not Is, but only for Equal and NotEqual;
		/// other operators fall through to the general handling below.
		/// </summary>
		Expression CreateExpressionFromRelationalOperation(Expression leftSide, Expression rightSide, RelationalOperator relationalOperator) {
			if (_LanguageID == ParserLanguageID.VB) {
				if (IsNullExpression(rightSide)) {
					Is isExpression = new Is(leftSide, rightSide);
					if (relationalOperator == RelationalOperator.Equal)
						return isExpression;
					if (relationalOperator == RelationalOperator.NotEqual)
						return new LogicalInversion(isExpression);
				}
			}
			Expression logicalInversion = CreateLogicalInversionIfNeeded(leftSide, rightSide, relationalOperator);
			if (logicalInversion != null) return logicalInversion;
			Expression typeCheck = CreateTypeCheckIfNeeded(leftSide, rightSide, relationalOperator);
			if (typeCheck != null) return typeCheck;
			
			// Each side is converted with the other side as context, right side first, and any
			// binary side is parenthesized so it does not mix with the comparison's precedence.
			rightSide = ConvertToElementReferenceIfNeeded(leftSide, rightSide);

			if (rightSide is BinaryOperatorExpression)
				rightSide = new ParenthesizedExpression(rightSide);

			leftSide = ConvertToElementReferenceIfNeeded(rightSide, leftSide);
			
			if (leftSide is BinaryOperatorExpression)
				leftSide = new ParenthesizedExpression(leftSide);

			return new RelationalOperation(leftSide, relationalOperator, rightSide);
		}
		/// <summary>
		/// IL pushes the left operand first, so the right one is popped first. Any comparison of a
		/// boolean with a primitive named "0" pushes the reversed boolean directly, whatever the
		/// opcode.
		/// </summary>
		void ProcessRelationalOperation(Instruction instruction) {
			Expression rightSide  = _DataFlowStack.Pop();
			Expression leftSide = _DataFlowStack.Pop();
			if (rightSide is PrimitiveExpression && rightSide.Name == "0" && IsBooleanExpression(leftSide)) {
				_DataFlowStack.Push(OptimizeHelper.ReverseConditionUnsimplified(leftSide));
				return;
			}
			if (rightSide is BinaryOperatorExpression) {
				// Type info is read before wrapping and copied onto the parenthesized node, so
				// later type lookups on the wrapper still succeed.
				ITypeInfo parentrTypeInfo = GetExpressionTypeInfo(rightSide);
				rightSide = new ParenthesizedExpression(rightSide);
				AddExpressionTypeInfo(rightSide, parentrTypeInfo);
			}
			// A conditional cast is left unwrapped so CreateTypeCheckIfNeeded can still recognise
			// it and build a type check.
			if ((leftSide is BinaryOperatorExpression) && (!(leftSide is ConditionalTypeCast))) {
				ITypeInfo parentrTypeInfo = GetExpressionTypeInfo(leftSide);
				leftSide = new ParenthesizedExpression(leftSide);
				AddExpressionTypeInfo(leftSide, parentrTypeInfo);
			}
			RelationalOperator relationalOperator = GetRelationalOperator(rightSide, instruction.InstructionType);
			Expression result = CreateExpressionFromRelationalOperation(leftSide, rightSide, relationalOperator);
			// Every result is typed as System.Boolean, so a following branch compares it with 0 as
			// a value type.
			AddExpressionTypeInfo(result, GetCoreType(STR_SystemBoolean));
			_DataFlowStack.Push(result);
		}
		bool IsNullExpression(Expression expression) {
			PrimitiveExpression exp = expression as PrimitiveExpression;
			if (exp == null) return false;
			// Both the Null primitive type and a null value are required.
			return exp.PrimitiveType == PrimitiveType.Null && exp.PrimitiveValue == null;
		}
		bool IsZeroExpression(Expression expression) {
			PrimitiveExpression exp = expression as PrimitiveExpression;
			// Only Int primitives count; a boxed value of another numeric type does not equal the
			// int 0.
			if (exp == null || exp.PrimitiveType != PrimitiveType.Int) return false;
			return (exp.PrimitiveValue != null) && (exp.PrimitiveValue.Equals(0));
		}
		void AddLabel(Instruction instruction) {
			AddLabel(_InstructionLabels[instruction]);
		}
		/// <summary>
		/// A switch case label goes before any run of catch-block labels at the end of _Result.
		/// Example: if _Result ends with stmt, catchA, catchB, endIndex drops from Count to Count-2
		/// and the label is inserted before catchA. With no such run it is simply appended.
		/// </summary>
		void AddSwitchBlockLabel(LabelInfo labelInfo) {
			int endIndex = _Result.Count;
			while (true) {
				ExceptionBlockLabel exceptionBlockLabel = _Result[endIndex - 1] as ExceptionBlockLabel;
				if (exceptionBlockLabel == null || exceptionBlockLabel.ExceptionBlockInfo.Type != ExceptionBlockType.Catch) break;
				endIndex--;
			}
			Label label = new SwitchBlockLabel { IsDefault = labelInfo.IsSwitchDefault };
			label.Name = labelInfo.Name;
			if (endIndex < _Result.Count) {
				_Result.Insert(endIndex, label);
				return;
			}
			AddStatement(label);
		}
		/// <summary>
		/// When _Result ends with a catch-block label, that label takes the name instead of a new
		/// Label being added, so a branch to the catch start targets the catch label itself.
		/// </summary>
		void AddLabel(LabelInfo labelInfo) {
			if (labelInfo.IsSwitch) {
				AddSwitchBlockLabel(labelInfo);
				return;
			}
			ExceptionBlockLabel exceptionBlockLabel = null;
			if (_Result.Count > 0) {
				exceptionBlockLabel = _Result[_Result.Count - 1] as ExceptionBlockLabel;
				exceptionBlockLabel = (exceptionBlockLabel != null && exceptionBlockLabel.ExceptionBlockInfo.Type == ExceptionBlockType.Catch) ? exceptionBlockLabel : null;
			}
			if (exceptionBlockLabel != null) {
				exceptionBlockLabel.Name = labelInfo.Name;
				return;
			}
			Label label = new Label();
			label.Name = labelInfo.Name;
			AddStatement(label);
		}
		Goto GetGotoStatement(Instruction instruction) {
			// The target name comes from _BranchLabels; GetLeaveStatement does the same lookup but
			// builds a LeaveGoto for leave instructions.
			string label = _BranchLabels[instruction];
			Goto gotoStatement = new Goto { Label = label };
			return gotoStatement;
		}
		LeaveGoto GetLeaveStatement(Instruction instruction) {
			string label = _BranchLabels[instruction];
			LeaveGoto gotoStatement = new LeaveGoto { Label = label };
			return gotoStatement;
		}
		void AddStatement(LanguageElement statement) {
			_Result.Add(statement);
		}
		/// <summary>
		/// Unlike AddStatement, this counts the expressions placed in _Result;
		/// ProcessUnconditionalGoto reads and resets that count.
		/// </summary>
		void AddExpression(Expression expression) {
			_Result.Add(expression);
			_CountOfConditionalBranchesInResult++;
		}
		void ProcessUnconditionalGoto(Instruction instruction) {
			// Only after such expressions have been emitted is the top value passed through
			// PopConditionalExpression; if it returns null, the original value is pushed back.
			if (_CountOfConditionalBranchesInResult > 0 && _DataFlowStack.Count > 0) {
				Expression previosExpression = _DataFlowStack.Pop();
				ITypeInfo type = GetExpressionTypeInfo(previosExpression);
				Expression newExpression = (previosExpression != null ? PopConditionalExpression(previosExpression, type) : null);
				_DataFlowStack.Push((newExpression == null) ? previosExpression : newExpression);
			}
			// An empty stack resets the counter; otherwise the remaining value is moved into
			// _Result ahead of the goto, incrementing the counter.
			if (_DataFlowStack.Count == 0)
				_CountOfConditionalBranchesInResult = 0;
			else
				AddExpression(_DataFlowStack.Pop());
			Goto outExpression = GetGotoStatement(instruction);
			_Result.Add(outExpression);
		}
		bool IsValueType(ITypeInfo type) {
			// The pointer is stripped first, so the check applies to the pointed-to type.
			type = GetTypeWithoutPointer(type);
			if (type == null) return false;
			return type.IsValueType;
		}
		/// <summary>
		/// A lone value being branched on is compared with 0 when it is a value type and with null
		/// otherwise. An operand of unknown type is used as the condition itself, reversed for Equal.
		/// </summary>
		Expression GetIfConditionExpression(RelationalOperator relationalOperator) {
			Expression rightSide;
			// The operand is popped with no type hint.
			Expression leftSide = PopExpression(null);
			ITypeInfo referenceType = GetExpressionTypeInfo(leftSide);
			if (referenceType == null) return relationalOperator == RelationalOperator.Equal ? OptimizeHelper.ReverseConditionUnsimplified(leftSide) : leftSide;
			if (IsValueType(referenceType)) {
				rightSide = GetPrimitiveExpression(0, PrimitiveType.Int);
			} else {
				rightSide = GetPrimitiveExpression(null, PrimitiveType.Null);
			}
			return CreateExpressionFromRelationalOperation(leftSide, rightSide, relationalOperator);
		}
		void ProcessBrBoolean(Instruction instruction) {
			// brfalse and brfalse.s test Equal, and every other opcode tests NotEqual. Example:
			// brfalse on object x gives if (x == null) goto L. On bool b, b is compared with 0 and
			// then rewritten to if (!b) goto L.
			RelationalOperator relationalOperator = instruction.InstructionType == InstructionType.Brfalse || instruction.InstructionType == InstructionType.Brfalse_S ? RelationalOperator.Equal : RelationalOperator.NotEqual;
			Expression expression = GetIfConditionExpression(relationalOperator);
			AddExpressionTypeInfo(expression, GetCoreType(STR_SystemBoolean));
			Goto outExpression = GetGotoStatement(instruction);
			LanguageElementCollection statements = new LanguageElementCollection();
			statements.Add(outExpression);
			If ifStatement = new If(expression, statements);
			AddStatement(ifStatement);
		}
		BinaryOperatorType GetBinaryOperator(Instruction instruction) {
			// Overflow-checked and unsigned variants map to the same operator, so neither the
			// checking nor the unsignedness appears in the output. Unlisted opcodes give None.
			switch (instruction.InstructionType) {
				case InstructionType.Add:
				case InstructionType.Add_Ovf:
				case InstructionType.Add_Ovf_Un:
					return BinaryOperatorType.Add;
				case InstructionType.And:
					return BinaryOperatorType.BitwiseAnd;
				case InstructionType.Sub:
				case InstructionType.Sub_Ovf:
				case InstructionType.Sub_Ovf_Un:
					return BinaryOperatorType.Subtract;
				case InstructionType.Mul:
				case InstructionType.Mul_Ovf:
				case InstructionType.Mul_Ovf_Un:
					return BinaryOperatorType.Multiply;
				case InstructionType.Div:
				case InstructionType.Div_Un:
					return BinaryOperatorType.Divide;
				case InstructionType.Or:
					return BinaryOperatorType.BitwiseOr;
				case InstructionType.Xor:
					return BinaryOperatorType.ExclusiveOr;
				case InstructionType.Shl:
					return BinaryOperatorType.ShiftLeft;
				case InstructionType.Shr:
				case InstructionType.Shr_Un:
					return BinaryOperatorType.ShiftRight;
				case InstructionType.Rem:
				case InstructionType.Rem_Un:
					return BinaryOperatorType.Modulus;
			}
			return BinaryOperatorType.None;
		}
		/// <summary>
		/// Operands are popped right then left, and each type is read before wrapping. Any binary
		/// operand is parenthesized whatever its precedence: ldloc a; ldloc b; ldloc c; mul; add
		/// gives a + (b * c). The result takes the left operand's type.
		/// </summary>
		void ProcessBinaryOperatorExpression(Instruction instruction) {
			Expression rightSide = PopExpression(null);
			ITypeInfo rightSideParentType = GetExpressionTypeInfo(rightSide);
			if (rightSide is BinaryOperatorExpression) rightSide = new ParenthesizedExpression(rightSide);
			Expression leftSide = PopExpression(null);
            ITypeInfo leftSidePrentType = GetExpressionTypeInfo(leftSide);
			if (leftSide is BinaryOperatorExpression) leftSide = new ParenthesizedExpression(leftSide);
			BinaryOperatorType operatorType = GetBinaryOperator(instruction);
			BinaryOperatorExpression result = new BinaryOperatorExpression(leftSide, operatorType, rightSide);
			((LanguageElement)leftSide).SetParent(result);
			((LanguageElement)rightSide).SetParent(result);
			AddExpressionTypeInfo(result, leftSidePrentType);
			_DataFlowStack.Push(result);
		}
		int GetParameterIndex(Instruction instruction) {
			// In an instance method, IL argument 0 is this, so the offset -1 maps ldarg.2 to
			// Parameters[1] and argument 0 to -1. Unlisted opcodes also give -1.
			int offset = -1;
			if (_MethodInfo.IsStatic) {
				offset = 0;
			}
			switch (instruction.InstructionType) {
				case InstructionType.Ldarg:
				case InstructionType.Ldarg_S:
				case InstructionType.Ldarga:
				case InstructionType.Ldarga_S:
				case InstructionType.Starg:
				case InstructionType.Starg_S:
					return Convert.ToInt32(instruction.Argument) + offset;
				case InstructionType.Ldarg_0:
					return 0 + offset;
				case InstructionType.Ldarg_1:
					return 1 + offset;
				case InstructionType.Ldarg_2:
					return 2 + offset;
				case InstructionType.Ldarg_3:
					return 3 + offset;
			}
			return -1;
		}
		private string GetThisExpressionName() {
			// Languages other than VB fall back to the C# keyword.
			switch(_LanguageID) {
				case ParserLanguageID.VB:
					return "Me";
				case ParserLanguageID.CSharp:
					return "this";
			}
			return "this";
		}
		private string GetBaseExpressionName() {
			switch (_LanguageID) {
				case ParserLanguageID.VB:
					return "MyBase";
				case ParserLanguageID.CSharp:
					return "base";
			}
			return "base";
		}
		Expression GetParameterReference(Instruction instruction) {
			int parameterIndex = GetParameterIndex(instruction);
			Expression result = null;
			// An index of -1 gives a this reference typed as the declaring type.
			if (parameterIndex == -1) {
				result = new ThisReferenceExpression(GetThisExpressionName());
				AddExpressionTypeInfo(result, _MethodInfo.ParentType);
			} else {
				IParameterInfo parameterInfo = _MethodInfo.Parameters[parameterIndex];
				result = new ElementReferenceExpression(parameterInfo.Name);
				AddExpressionTypeInfo(result, parameterInfo.Type);
				_Cache.Add(result, parameterInfo);
				// Taking the address of a parameter gets an address-of node, as for a local: a by-ref
				// argument becomes ref or out, and a value type's own member call drops it again.
				if (instruction.InstructionType == InstructionType.Ldarga || instruction.InstructionType == InstructionType.Ldarga_S) {
					// The address-of node is added only when the parameter's type is known.
					ITypeInfo type = _MethodInfo.Parameters[parameterIndex].Type;
					if (type != null) result = new AddressOfExpression(result);
				}
			}
			return result;
		}
		void ProcessParameterReference(Instruction instruction) {
			Expression expression = GetParameterReference(instruction);
			if(expression == null) return;
			_DataFlowStack.Push(expression);
		}
		/// <summary>
		/// The comparison pushed here is popped again by ProcessBrBoolean. For beq, for example,
		/// that is a NotEqual test, and the boolean result is compared with 0 and returned
		/// unchanged, giving if (a == b) goto L.
		/// </summary>
		void ProcessConditionalBreak(Instruction instruction) { 
			ProcessRelationalOperation(instruction);
			ProcessBrBoolean(instruction);
		}
		/// <summary>
		/// Returns the first associated property's name, or an empty string when there is no method
		/// or no property.
		/// </summary>
		string GetPropertyName(IMethodInfo method) {
			if (method == null)
				return string.Empty;
			IPropertyInfo[] properties = method.Properties;
			if (properties == null || properties.Length == 0)
				return string.Empty;
			return properties[0].Name;
		}
		/// <summary>
		/// Only members whose parent is a type are handled, and an unresolved parent type is
		/// resolved first.
		/// </summary>
		public ITypeInfo GetMemberRefParentType(IMemberRefInfo memberRef) {
			if (memberRef == null) return null;
			ITypeInfo parentType = memberRef.Parent as ITypeInfo;
			if (parentType == null) return null;
			if (parentType.IsUnresolved)
				parentType = parentType.Resolve();
			return parentType;
		}
		IMethodInfo GetMethodByMethodRef(IMemberRefInfo methodRef) {
			ITypeInfo parentType = GetMemberRefParentType(methodRef);
			if (parentType == null) return null;
			return MemberRefHelper.GetMemberByMemberRef(methodRef, parentType) as IMethodInfo;
		}
		/// <summary>
		/// Accepts a method definition or a member reference that is resolved against its parent
		/// type; anything else yields null.
		/// </summary>
		IMethodInfo GetMethodInfo(object argument) {
			IMethodInfo methodInfo = argument as IMethodInfo;
			if (methodInfo != null) return methodInfo;
			IMemberRefInfo memberRef = argument as IMemberRefInfo;
			if (memberRef == null) return null;
			return GetMethodByMethodRef(memberRef);
		}
		/// <summary>
		/// Returns null without popping when the parameter type is unknown. A popped address-of
		/// passed to a by-ref parameter becomes a ref or out argument with the address-of removed;
		/// it is out only when the parameter is marked out and not in.
		/// </summary>
		Expression PopArgument(IParameterInfo parameter) {
			ITypeInfo type = parameter.Type;
			if (type == null) return null;
			Expression expression = PopExpression(type);
			AddressOfExpression addressOfExpression = expression as AddressOfExpression;
			if (addressOfExpression == null) return expression;
			if (type.IsByRef && type.HasElementType) {
				return new ArgumentDirectionExpression(
					!parameter.IsIn && parameter.IsOut ? ArgumentDirection.Out : ArgumentDirection.Ref,
					addressOfExpression.Expression);
			}
			return expression;
		}
		bool IsConstructorCall(IMethodInfo info) {
			// Matches both instance and static constructor names.
			return info != null && (info.Name == ".ctor" || info.Name == ".cctor");
		}
		bool IsOverloadedBinaryOperatorCall(IMethodInfo info, out OperatorType operatorType) {
			// The method name is looked up as a two-operand operator; None means it is not an
			// overloaded binary operator.
			operatorType = info != null ? CSharp.CSharpOperatorHelper.GetOperatorTypeByMethodName(info.Name, 2) : OperatorType.None;
			return info != null && operatorType != OperatorType.None;
		}
		bool IsAddressOfValueTypeExpression(Expression expression) {
			AddressOfExpression addressOfExpression = expression as AddressOfExpression;
			if (addressOfExpression == null || addressOfExpression.Expression == null) return false;
			ITypeInfo type = GetExpressionTypeInfo(addressOfExpression.Expression);
			// A type parameter's address is taken for a constrained call, as a value type's is.
			return type != null && (type.IsValueType || type.IsGenericParameter);
		}
	}
}
