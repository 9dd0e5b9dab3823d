/*
 * Turns individual stack-machine instructions into expression and statement nodes by popping
 * operands from the shared _DataFlowStack, wrapping them in new nodes and pushing the result back
 * or emitting a statement through AddStatement or _Result. Type information travels with each node
 * through GetExpressionTypeInfo and AddExpressionTypeInfo, so later instructions can still see an
 * operand's type after it has been wrapped. CacheSync keeps the declaration cache consistent when
 * a node is replaced or cloned. AddExceptionBlockLabelIfNeeded must run before an instruction's
 * own handler so that any catch variable is already on the stack when the handler body starts.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.MetaData;
using Stack = System.Collections.Generic.Stack<DevExpress.SolriNex.StructuralParser.Expression>;

namespace DevExpress.ZenmeRix.Decompiler {
    public partial class InstructionProcessor {
        /// <summary>
        /// Copies the declaration recorded for the old node onto its replacement so lookups on the
        /// new node still resolve; if that declaration is a Variable and the new node is a
        /// reference, it is also registered as a use of that variable.
        /// </summary>
        void CacheSync(Expression oldExpression, Expression newExpression) {
            if (oldExpression == null || newExpression == null)
                return;
            _Cache.Add(newExpression, _Cache.GetDeclaration(oldExpression));
            Variable variable = _Cache.GetDeclaration(oldExpression) as Variable;
            if (variable != null && newExpression is ReferenceExpressionBase)
                AddVariableReference((ReferenceExpressionBase)newExpression, variable);
        }
        void CacheSync(IElementCollection oldElements, IElementCollection newElements) {
            // Nodes are paired by index, so nothing is synced when either collection is null or
            // the counts differ, for example 3 old against 2 new.
            if ((oldElements == null) || (newElements == null) || (oldElements.Count != newElements.Count)) return;
            for (int i = 0; i < oldElements.Count; i++)
                CacheSync(oldElements[i], newElements[i]);
        }
        /// <summary>
        /// Pushes a clone rather than the same instance, so the two consumers of the duplicated
        /// value each receive their own node.
        /// </summary>
        void DuplicateTopStackItem() {
            Expression stackTopItem = _DataFlowStack.Peek();
            _DataFlowStack.Push(SmartClone(stackTopItem) as Expression);
        }
        /// <summary>
        /// Adds one label per exception block that starts at this instruction; instructions with no
        /// entry, or with a null list, add nothing.
        /// </summary>
        void AddExceptionBlockLabelIfNeeded(Instruction instruction) {
            if (!_ExceptionBlocks.ContainsKey(instruction)) return;
            ExceptionBlockInfoList exceptionBlock = _ExceptionBlocks[instruction];
            if (exceptionBlock == null) return;
            foreach (ExceptionBlockInfo e in exceptionBlock) {
                ExceptionBlockLabel label = new ExceptionBlockLabel();
                _Result.Add(label);
                label.ExceptionBlockInfo = e;
                // A handler with a named exception class and a real local index (not -1) begins
                // with the caught exception as a value, modelled here as a reference to its local
                // variable.
                if (!string.IsNullOrEmpty(e.ExceptionClassName) && e.LocalVariableIndex != -1) {
                    _DataFlowStack.Push(GetLocalVariableReference(e.LocalVariableIndex));
                }
            }
        }
        #region Instruction processing methods
        /// <summary>
        /// The result is a bare reference named __arglist, with nothing popped.
        /// </summary>
        void ProcessArgList() {
            _DataFlowStack.Push(new ElementReferenceExpression("__arglist"));
        }
        /// <summary>
        /// Pops one operand and pushes a __makeref call that takes it as its only argument.
        /// </summary>
        void ProcessMakeref() {
            MethodReferenceExpression makerefMethod = new MethodReferenceExpression("__makeref");
            Expression expr = _DataFlowStack.Pop();
            MethodCallExpression makerefMethodCall = new MethodCallExpression(makerefMethod);
            makerefMethodCall.AddArgument(expr);
            _DataFlowStack.Push(makerefMethodCall);
        }
        void ProcessNegation() {
            Expression expr = _DataFlowStack.Pop();
            ITypeInfo exprType = GetExpressionTypeInfo(expr);
            // Any operand that is not a plain reference or literal is parenthesised to keep
            // precedence, so a popped a + b becomes -(a + b) rather than -a + b.
            if (!(expr is ElementReferenceExpression) && !(expr is PrimitiveExpression)) {
                expr = new ParenthesizedExpression(expr);
            }
            UnaryOperatorExpression negation = new UnaryOperatorExpression(expr);
            negation.UnaryOperator = UnaryOperatorType.Minus;
            // The result keeps the operand's type when one is known; otherwise it gets no type
            // info.
            if (exprType != null) {
                AddExpressionTypeInfo(negation, exprType);
            }
            _DataFlowStack.Push(negation);
        }
        void ProcessBitwiseInversion() {
            Expression expr = _DataFlowStack.Pop();
            ITypeInfo exprType = GetExpressionTypeInfo(expr);
            // Parenthesised under the same rule as negation, so a | b becomes ~(a | b).
            if (!(expr is ElementReferenceExpression) && !(expr is PrimitiveExpression)) {
                expr = new ParenthesizedExpression(expr);
            }
            UnaryOperatorExpression bitwiseInversion = new UnaryOperatorExpression(expr);
            bitwiseInversion.UnaryOperator = UnaryOperatorType.BinaryNot;
            if (exprType != null) {
                AddExpressionTypeInfo(bitwiseInversion, exprType);
            }
            _DataFlowStack.Push(bitwiseInversion);
        }
        void ProcessValueTypeAssignment() {
            // The target was pushed before the value, so the value is popped first and the target
            // second.
            Expression rightHandSide = _DataFlowStack.Pop();
            Expression leftHandSide = _DataFlowStack.Pop();
            AddStatement(CreateAssigment(leftHandSide, rightHandSide));
        }
        /// <summary>
        /// The popped operand is used as the left-hand side, and the statement assigns it either
        /// null or a fresh or default value of the instruction's type; without a type argument or a
        /// resolvable reference, nothing is popped or emitted.
        /// </summary>
        void ProcessValueTypeInitialization(Instruction instruction) {
            ITypeInfo valueTypeInfo = instruction.Argument as ITypeInfo;
            if (valueTypeInfo == null)
                return;
            TypeReferenceExpression typeReference = GetTypeReference(valueTypeInfo);
            if (typeReference == null)
                return;
            // A nullable target is assigned a literal null instead of a constructed value.
            if (typeReference.IsNullable) {
                PrimitiveExpression nullExpression = GetPrimitiveExpression(null, PrimitiveType.Null);
                nullExpression.Name = "null";
                AddStatement(CreateAssigment(_DataFlowStack.Pop(), nullExpression));
                return;
            }
            Expression objectCreationExpression = null;
            // A generic parameter has no known constructor, so it becomes default(T); any other
            // type becomes new T().
            if (valueTypeInfo.IsGenericParameter) {
                objectCreationExpression = new DefaultValueExpression(typeReference);
            } else
                objectCreationExpression = new ObjectCreationExpression(typeReference);
            AddExpressionTypeInfo(objectCreationExpression, valueTypeInfo);
            Expression leftHandSide = _DataFlowStack.Pop();
            AddStatement(CreateAssigment(leftHandSide, objectCreationExpression));
        }
        /// <summary>
        /// The popped count is used as the length of a byte array marked as a stack allocation.
        /// </summary>
        void ProcessUnmanagedArrayCreation() {
            Expression count = _DataFlowStack.Pop();
            ITypeInfo type = GetCoreType("System.Byte");
            TypeReferenceExpression typeRef = GetTypeReference(type);
            ExpressionCollection param = new ExpressionCollection();
            param.Add(count);
            ArrayCreateExpression stackAlloc = new ArrayCreateExpression(typeRef, param);
            stackAlloc.IsStackAlloc = true;
            _DataFlowStack.Push(stackAlloc);
        }

        /// <summary>
        /// Returns null when the target is null or the type has no reference. Non-VB languages get
        /// an ordinary cast.
        /// </summary>
        TypeCastExpression CreateTypeCastExpression(ITypeInfo type, Expression typeCastTarget) {
            if (typeCastTarget == null)
                return null;
            TypeReferenceExpression typeRef = GetTypeReference(type);
            if (typeRef == null)
                return null;
            if (_LanguageID != ParserLanguageID.VB)
                return new TypeCastExpression(typeRef, typeCastTarget);
            // In VB, the listed core types map to their conversion keyword, so System.Int32 gives
            // CInt(x); any other type falls back to CType.
            switch (type.FullName) {
                case STR_SystemBoolean: return new CastTargetExpression(typeRef, typeCastTarget) { CastKeyword = "CBool" };
                case "System.Byte": return new CastTargetExpression(typeRef, typeCastTarget) { CastKeyword = "CByte" };
                case "System.Char": return new CastTargetExpression(typeRef, typeCastTarget) { CastKeyword = "CChar" };
                case "System.DateTime": return new CastTargetExpression(typeRef, typeCastTarget) { CastKeyword = "CDate" };
                case "System.Double": return new CastTargetExpression(typeRef, typeCastTarget) { CastKeyword = "CDbl" };
                case "System.Decimal": return new CastTargetExpression(typeRef, typeCastTarget) { CastKeyword = "CDec" };
                case STR_SystemInt32: return new CastTargetExpression(typeRef, typeCastTarget) { CastKeyword = "CInt" };
                case "System.Int64": return new CastTargetExpression(typeRef, typeCastTarget) { CastKeyword = "CLng" };
                case "System.Object": return new CastTargetExpression(typeRef, typeCastTarget) { CastKeyword = "CObj" };
                case "System.Int16": return new CastTargetExpression(typeRef, typeCastTarget) { CastKeyword = "CShort" };
                case "System.Single": return new CastTargetExpression(typeRef, typeCastTarget) { CastKeyword = "CSng" };
                case STR_SystemString: return new CastTargetExpression(typeRef, typeCastTarget) { CastKeyword = "CStr" };
                default: return new CTypeExpression(typeRef, typeCastTarget);
            }
        }
        /// <summary>
        /// The popped value becomes a cast to the instruction's type, and that type is recorded on
        /// the result.
        /// </summary>
        void ProcessUnboxAny(Instruction instruction) {
            ITypeInfo unboxedType = instruction.Argument as ITypeInfo;
            if (unboxedType == null) return;
            Expression unboxExpression = CreateTypeCastExpression(unboxedType, _DataFlowStack.Pop());
            AddExpressionTypeInfo(unboxExpression, unboxedType);
            _DataFlowStack.Push(unboxExpression);
        }
        /// <summary>
        /// Control leaving a protected block is emitted directly as a LeaveGoto statement, not
        /// pushed onto the stack.
        /// </summary>
        void ProcessLeave(Instruction instruction) {
            LeaveGoto leaveStatement = GetLeaveStatement(instruction);
            _Result.Add(leaveStatement);
        }
        /// <summary>
        /// Pushes sizeof(T) for the instruction's type and pops nothing; a missing type or type
        /// reference leaves the stack unchanged.
        /// </summary>
        void ProcessSizeOf(Instruction instruction) {
            ITypeInfo typeArgument = instruction.Argument as ITypeInfo;
            if (typeArgument == null) return;
            TypeReferenceExpression typeReference = GetTypeReference(typeArgument);
            if (typeReference == null) return;
            Expression sizeOfExpression = new SizeOfExpression(typeReference);
            _DataFlowStack.Push(sizeOfExpression);
        }
        #endregion
    }
}
