#pragma warning disable 1591

namespace DevExpress.ZenmeRix.Decompiler {
    using System;
    using System.Collections.Generic;
    using DevExpress.ZenmeRix.MetaData;
    using DevExpress.SolriNex.StructuralParser;
    using CSharp = DevExpress.SolriNex.StructuralParser.CSharp.CSharpOperatorHelper;

    public partial class InstructionProcessor {
        /// <summary>
        /// Returns false when the instruction is not in _Instructions or is the last one, so the
        /// index + 1 lookup never runs past the end.
        /// </summary>
        bool NextInstructionIsStObj(Instruction instruction) {
            int index = _Instructions.IndexOf(instruction);
            if(index == -1 || index == _Instructions.Count - 1)
                return false;
            return _Instructions[index + 1].InstructionType == InstructionType.Stobj;
        }

        /// <summary>
        /// With no arguments the getter becomes a plain member access such as source.Name; with any
        /// arguments it becomes an indexer, source[...], built from the collected arguments.
        /// </summary>
        void ProcessPropertyGetter(IMethodInfo method, Expression source, ExpressionCollection arguments) {
            Expression result = null;
            if(arguments.Count == 0)
                result = new QualifiedElementReference(source, GetPropertyName(method), SourceRange.Empty);
            else {
                IndexerExpression indexerExpression = new IndexerExpression(source);
                indexerExpression.AddArguments(arguments);
                result = indexerExpression;
            }
            AddExpressionTypeInfo(result, method.ReturnType);
            _Cache.Add(result, method);

            _DataFlowStack.Push(result);
        }
        /// <summary>
        /// In the collected arguments, the assigned value is at index 0 because of the reversed
        /// popping; any further entries are indexer arguments.
        /// </summary>
        void ProcessPropertySetter(IMethodInfo method, Expression source, ExpressionCollection arguments) {
            Expression result = null;
            // A count of 0 or 1 means no index arguments, so the target is a plain property
            // reference; for a count of 3 the indexer receives arguments[1] and arguments[2].
            if(arguments.Count <= 1)
                result = new QualifiedElementReference(source, GetPropertyName(method), SourceRange.Empty);
            else {
                IndexerExpression indexerExpression = new IndexerExpression(source);
                for(int i = 1; i < arguments.Count; i++)
                    indexerExpression.AddArgument(arguments[i]);
                result = indexerExpression;
            }

            // Folds a setter into an object initializer. If the last statement assigns to the same
            // declaration as source and its right side is an object creation, then var x = new
            // Foo(); x.Bar = 5; becomes new Foo() { Bar = 5 }, and no separate assignment
            // statement is emitted.
            Assignment prevNode = _Result.Count == 0 ? null : _Result[_Result.Count - 1] as Assignment;
            if(prevNode != null && _Cache.GetDeclaration(source) == _Cache.GetDeclaration(prevNode.LeftSide)) {
                ObjectCreationExpression creation = prevNode.Expression as ObjectCreationExpression;
                if(creation != null) {
                    if(creation.ObjectInitializer == null)
                        creation.ObjectInitializer = new ObjectInitializerExpression();
                    MemberInitializerExpression init = new MemberInitializerExpression(GetPropertyName(method), arguments[0]);
                    creation.ObjectInitializer.AddInitializer(init);
                    return;
                }
            }
            AddExpressionTypeInfo(result, method.ReturnType);
            _Cache.Add(result, method);
            // A setter call with a value produces an assignment statement in _Result; only when no
            // value was collected is the target pushed back for later instructions.
            if(arguments.Count > 0) {
                AddStatement(CreateAssigment(result, arguments[0]));
                return;
            }
            _DataFlowStack.Push(result);
        }
        /// <summary>
        /// Returns null for a null method and an empty collection when the parameter array is null.
        /// Arguments that pop as null are skipped, so the result can be shorter than the parameter
        /// list.
        /// </summary>
        ExpressionCollection GetArguments(IMethodInfo method) {
            if(method == null)
                return null;
            ExpressionCollection arguments = new ExpressionCollection();
            IParameterInfo[] parameters = method.Parameters;
            if(parameters == null)
                return arguments;
            // Delegate constructors take only one argument from the stack here, whatever their
            // declared parameter count.
            int count = method.IsConstructor && method.ParentType != null && method.ParentType.IsDelegate ? 1 : parameters.Length;
            for(int i = 0; i < count; i++) {
                // Walks parameters from last to first because the stack top holds the last
                // argument; for three parameters argIndex runs 2, 1, 0.
                int argIndex = count - i - 1;
                IParameterInfo paramInfo = GetParameterForArgument(argIndex, method.Parameters);
                Expression argument = PopArgument(paramInfo);
                if(argument != null) {
                    // A field reference whose name matches a known local variable is rewritten as
                    // a ParameterReferenceExpression, built from that name and the matching
                    // parameter's name, and registered as a reference to that local.
                    if(argument.ElementType == LanguageElementType.FieldReference) {
                        Variable local = GetVariable(argument.Name);
                        if(local != null) {
                            ParameterReferenceExpression parameterReference = new ParameterReferenceExpression(argument.Name, method.Parameters[argIndex].Name);
                            AddVariableReference(parameterReference, local);
                            _Cache.Add(parameterReference, local);
                            argument = parameterReference;
                        }
                    }
                    arguments.Add(argument);
                }
            }
            return arguments;
        }
        /// <summary>
        /// Copies every element-to-declaration entry of another processor's cache into this
        /// processor's Cache; a null cache is ignored.
        /// </summary>
        void AddDataFormCache(DeclarationCache cache) {
            if(cache == null)
                return;
            foreach(LanguageElement element in cache.Keys)
                Cache.Add(element, cache.GetDeclaration(element));
        }
        void AddDataFormCache(Dictionary<LanguageElement, IMetaDataInfo> cache) {
            if(cache == null)
                return;
            foreach(KeyValuePair<LanguageElement, IMetaDataInfo> pair in cache)
                Cache.Add(pair.Key, pair.Value);
        }

        /// <summary>
        /// The table maps field names of the compiler-generated type to the expressions that were
        /// stored into them. Fields whose names are absent from the table are not substituted.
        /// </summary>
        Expression GetAnonymousMethod(IMethodInfo methodInfo, Dictionary<string, Expression> table) {
            if(methodInfo == null)
                return null;
            ITypeInfo type = methodInfo.ParentType;
            if(type == null)
                return null;
            Dictionary<IFieldInfo, Expression> fields = new Dictionary<IFieldInfo, Expression>();
            foreach(IFieldInfo field in type.Fields) {
                if(field == null)
                    continue;
                Expression expression = null;
                foreach(string key in table.Keys)
                    if(key == field.Name)
                        expression = table[key];
                if(expression != null)
                    fields.Add(field, expression);
            }

            InstructionProcessor processor = new InstructionProcessor();
            LanguageElement method = processor.GetMethod(methodInfo, _LanguageID, _AssemblyPath);
            AddDataFormCache(processor.Cache);
            if(method == null)
                return null;

            Dictionary<string, Expression> pairs = new Dictionary<string,Expression>();
            foreach(IFieldInfo field in fields.Keys) {
                ExpressionList references = _Cache.GetReferences(field);
                foreach(ElementReferenceExpression reference in references) {
                    pairs.Add(reference.FullSignature, fields[field]);
                    break;
                }
            }
            // Every reference expression in the body whose FullSignature matches a captured field
            // is replaced through its parent by a SmartClone of the captured value, so each site
            // gets its own node instead of sharing one.
            IEnumerable<IElement> elements = SourceModelUtils.GetElementEnumerator(method, new ElementTypeFilter(typeof(IReferenceExpression)));
            foreach(IElement element in elements) {
                IReferenceExpression expression = element as IReferenceExpression;
                if(expression == null)
                    continue;
                string signature = expression.FullSignature;
                if(string.IsNullOrEmpty(signature) || !pairs.ContainsKey(signature))
                    continue;
                IElementModifier modifier = expression.Parent as IElementModifier;
                if(modifier == null)
                    continue;
                modifier.ReplaceChild(expression, SmartClone(pairs[signature]) as IElement);
            }

            // VB output uses LambdaFunctionExpression; every other language uses a plain
            // AnonymousMethodExpression.
            AnonymousMethodExpression anonymousMethod = _LanguageID == ParserLanguageID.VB ? new LambdaFunctionExpression() : new AnonymousMethodExpression();

            IHasParameters paramsContainer = method as IHasParameters;
            if(paramsContainer != null)
                foreach(Param param in paramsContainer.Parameters)
                    anonymousMethod.AddParameter(param);

            foreach(LanguageElement node in method.Nodes)
                anonymousMethod.AddNode(node);

            return anonymousMethod;
        }

        /// <summary>
        /// Matches attributes by their Name only; returns false for an empty array.
        /// </summary>
        bool IsAttributeDefined(ICustomAttributeInfo[] attributes, string attributeName) {
            foreach(ICustomAttributeInfo attribute in attributes)
                if(attribute.Name == attributeName)
                    return true;
            return false;
        }
        /// <summary>
        /// Looks only at attributes declared directly on the member and returns false when none are
        /// reported.
        /// </summary>
        bool IsAttributeDefined(IMemberInfo methodInfo, string attributeName) {
            ICustomAttributeInfo[] attributes = methodInfo.GetCustomAttributes(false);
            if(attributes == null)
                return false;
            return IsAttributeDefined(attributes, attributeName);
        }

        /// <summary>
        /// Handles a static compiler-generated method declared on the same type that source
        /// resolves to. No captured values are substituted, so the table is empty.
        /// </summary>
        bool TryProcessAnonymousDelegate(Expression source, IMethodInfo methodInfo) {
            if(!methodInfo.IsStatic || methodInfo.ParentType != _Cache.GetDeclaration(source))
                return false;

            if(!IsAttributeDefined(methodInfo, STR_SystemRuntimeCompilerServicesCompilerGenerated))
                return false;

            Expression expression = GetAnonymousMethod(methodInfo, new Dictionary<string, Expression>());
            _DataFlowStack.Push(expression);
            return true;
        }
        /// <summary>
        /// Handles a closure: source resolves to a local holding an instance of the
        /// compiler-generated class. All other uses of that local must fit a known pattern, or the
        /// method gives up and the caller emits a normal method reference.
        /// </summary>
        bool TryProcessAnonymousMethodExpression(Expression source, IMethodInfo methodInfo) {
            if(TryProcessAnonymousDelegate(source, methodInfo))
                return true;
            IMemberElement variable = _Cache.GetDeclaration(source) as IMemberElement;
            if(variable == null)
                return false;
            ExpressionList references = _References[variable as Variable];
            if(references == null)
                return false;
            List<Assignment> methodVariables = new List<Assignment>();
            ExpressionList invokeMethods = new ExpressionList();
            // References are sorted into three groups. The local's own assignment from new is
            // ignored, field stores local.f = value go to methodVariables, and any other qualified
            // access goes to invokeMethods. Any other use, or a null reference, aborts the
            // rewrite.
            foreach(Expression expr in references) {
                if(expr == null)
                    return false;

                // The reference being processed and references still waiting on the data-flow
                // stack are not statements to rewrite, so they are skipped.
                if(expr == source || _DataFlowStack.Contains(expr))
                    continue;

                Assignment assignment = expr.Parent as Assignment;
                if(assignment != null) {
                    if(assignment.LeftSide == expr && assignment.Expression is ObjectCreationExpression)
                        continue;
                    return false;
                }

                QualifiedElementReference reference = expr.Parent as QualifiedElementReference;
                if(reference == null)
                    return false;
                Assignment refAssignment = reference.Parent as Assignment;
                if(refAssignment != null && refAssignment.LeftSide == reference)
                    methodVariables.Add(refAssignment);
                else
                    invokeMethods.Add(reference);
            }

            Dictionary<string, Expression> pairs = new Dictionary<string, Expression>();

            // Each captured field must be assigned exactly once with a non-null value; a second
            // store to the same name aborts, since the substitution would be ambiguous.
            foreach(Assignment assign in methodVariables) {
                Expression expr = assign.Expression;
                if(expr == null)
                    return false;
                string signature = assign.LeftSide.Name;
                if(string.IsNullOrEmpty(signature) || pairs.ContainsKey(signature))
                    return false;
                pairs.Add(signature, expr);
            }
            // Every field read on the closure must name a field that was assigned; otherwise its
            // value is unknown and the rewrite is abandoned.
            foreach(Expression expr in invokeMethods) {
                string signature = expr.Name;
                if(string.IsNullOrEmpty(signature) || !pairs.ContainsKey(signature))
                    return false;
            }

            Expression anonymous = GetAnonymousMethod(methodInfo, pairs);
            if(anonymous == null)
                return false;

            // Once the anonymous method exists, the closure local and its field stores are removed
            // from _Result, and the remaining field reads are replaced by clones of the captured
            // values.
            _Result.Remove(variable);
            foreach(Assignment method in methodVariables)
                _Result.Remove(method);
            foreach(Expression expr in invokeMethods) {
                IElementModifier reference = expr.Parent;
                if(reference != null)
                    reference.ReplaceChild(expr, SmartClone(pairs[expr.Name]) as IElement);
            }
            _DataFlowStack.Push(anonymous);
            return true;
        }

        /// <summary>
        /// Builds the operand of ldftn/ldvirtftn: either an inlined anonymous method or a reference
        /// source.Method, wrapped in AddressOf for VB.
        /// </summary>
        void ProcessMethodReference(Instruction instruction) {
            IMethodInfo methodInfo = GetMethodInfo(instruction.Argument);
            if(methodInfo == null)
                return;

            // With needPopExpression true, a static method discards one stack entry and uses a
            // type reference as its source; an instance method pops its target object.
            Expression source = GetSource(methodInfo, true);
            if(source == null)
                return;
            // For Ldvirtftn one further stack entry is popped and discarded after the source has
            // been taken.
            if(instruction.InstructionType == InstructionType.Ldvirtftn)
                _DataFlowStack.Pop();
            if(DecompileAnonymousMethods && TryProcessAnonymousMethodExpression(source, methodInfo))
                return;

            Expression result = new QualifiedElementReference(source, methodInfo.Name, SourceRange.Empty);
            _Cache.Add(result, methodInfo);
            if(_LanguageID == ParserLanguageID.VB)
                result = new AddressOfExpression(result);
            _DataFlowStack.Push(result);
        }

        /// <summary>
        /// The needPopExpression flag matters only for static methods, which use a type reference
        /// and do not otherwise consume the stack.
        /// </summary>
        Expression GetSource(IMethodInfo methodInfo, bool needPopExpression) {
            if(methodInfo.IsStatic) {
                ITypeInfo type = methodInfo.ParentType;
                if(type == null)
                    return null;
                if(needPopExpression)
                    _DataFlowStack.Pop();
                return GetTypeReference(type);
            }
            Expression result = _DataFlowStack.Pop();
            // A this target calling a virtual or abstract method declared on a different type than
            // the current method's is emitted as a base reference, so the non-virtual call is not
            // shown as this.Method.
            if(result is IThisReferenceExpression && (methodInfo.IsVirtual || methodInfo.IsAbstract))
                if(_MethodInfo.ParentType != methodInfo.ParentType) {
                    result = new BaseReferenceExpression(GetBaseExpressionName(), SourceRange.Empty);
                    AddExpressionTypeInfo(result, methodInfo.ParentType);
                }
            // Casts are parenthesized so that a following member access applies to the cast
            // result, for example ((Foo)x).Bar rather than (Foo)x.Bar.
            if(result is ConditionalTypeCast || result is TypeCastExpression)
                result = new ParenthesizedExpression(result);
            // An address taken of a value-type expression is unwrapped to the expression itself,
            // since the member access in source uses the value directly.
            if(IsAddressOfValueTypeExpression(result)) {
                AddressOfExpression addressOf = result as AddressOfExpression;
                result = addressOf.Expression;
            }
            return result;
        }

        /// <summary>
        /// Adds each generic argument of the method as a type argument; arguments that yield no
        /// type reference are skipped.
        /// </summary>
        void AddTypeArguments(MethodReferenceExpression methodReference, IMethodInfo method) {
            if(methodReference == null || method == null)
                return;
            ITypeInfo[] genericArguments = method.GenericArguments;
            if(genericArguments == null || genericArguments.Length == 0)
                return;

            foreach(ITypeInfo type in genericArguments) {
                TypeReferenceExpression typeReference = GetTypeReference(type);
                if(typeReference != null)
                    methodReference.AddTypeArgument(typeReference);
            }
        }

        bool IsMethodWithSingleParamArrayParameter(IMethodInfo methodInfo) {
            if(methodInfo == null)
                return false;
            IParameterInfo[] parameters = methodInfo.Parameters;
            if(parameters == null || parameters.Length != 1)
                return false;
            IParameterInfo parameter = parameters[0];
            return parameter != null && parameter.IsParamArray;
        }
        /// <summary>
        /// Matches only Concat on System.String from mscorlib, by name, assembly name and full type
        /// name.
        /// </summary>
        static bool IsStringConcatMethodCall(IMethodInfo methodInfo) {
            if(methodInfo == null || methodInfo.Name != STR_Concat)
                return false;
            IAssemblyInfo assembly = methodInfo.Assembly;
            if(assembly == null || assembly.Name != STR_Mscorlib)
                return false;
            ITypeInfo type = methodInfo.ParentType;
            if(type == null)
                return false;
            return type.FullName == STR_SystemString;
        }
        /// <summary>
        /// Returns a chain of Add operators, or null when there are fewer than two operands. For a
        /// params-array call whose only argument is a reference, operands come from the array
        /// initializer of the preceding assignment, and that temporary array assignment is removed
        /// from _Result.
        /// </summary>
        BinaryOperatorExpression TryProcessStringConcatenation(IMethodInfo methodInfo, ExpressionCollection arguments) {
            ExpressionCollection args;
            if(IsMethodWithSingleParamArrayParameter(methodInfo) && arguments.Count == 1 && arguments[0] is ElementReferenceExpression) {
                args = new ExpressionCollection();
                Assignment assignment = _Result[_Result.Count - 1] as Assignment;
                if(assignment != null) {
                    ArrayCreateExpression createArray = assignment.Expression as ArrayCreateExpression;
                    if(createArray == null)
                        return null;
                    ArrayInitializerExpression initializer = createArray.Initializer;
                    if(initializer != null)
                        for(int i = initializer.Initializers.Count - 1; i >= 0; i--)
                            args.Add(initializer.Initializers[i]);
                }
                _Result.Remove(assignment);
            }
            else
                args = arguments;
            if(args.Count <= 1)
                return null;
            // For args [c, b, a] this first combines b with c, then a with that result, giving the
            // operator chain for a + b + c.
            BinaryOperatorExpression result = CSharp.GetBinaryOperator(args[1], OperatorType.Add, args[0]);
            for(int i = 2; i < args.Count; i++)
                result = CSharp.GetBinaryOperator(args[i], OperatorType.Add, result);
            return result;
        }

        /// <summary>
        /// A constructor call reached without Newobj, with this on top of the stack, is a chained
        /// this(...) or base(...) call, not an object creation.
        /// </summary>
        bool IsConstructorInitializer(Instruction instruction, bool isConstructorCall) {
            return isConstructorCall && instruction.InstructionType != InstructionType.Newobj && _DataFlowStack.Count > 0 && _DataFlowStack.Peek() is IThisReferenceExpression;
        }
        /// <summary>
        /// Inlines temporary locals whose values feed constructor-initializer arguments. The
        /// statements are copied first because _Result is modified during the loop.
        /// </summary>
        void InlineTempVariablesFromResult(ExpressionCollection arguments) {
            LanguageElementCollection tempVariables = new LanguageElementCollection();
            LanguageElementCollection statements = new LanguageElementCollection();
            foreach(LanguageElement element in _Result)
                statements.Add(element);
            foreach(LanguageElement element in statements) {
                Assignment assignment = element as Assignment;
                if(assignment != null) {
                    ElementReferenceExpression varReference = assignment.LeftSide as ElementReferenceExpression;
                    // The first assignment whose target is not a simple local ends the whole pass,
                    // not just this statement.
                    if(varReference == null || varReference is QualifiedElementReference)
                        return;
                    Variable variable = _Cache.GetDeclaration(varReference) as Variable;
                    if(variable == null)
                        return;
                    ExpressionList references = _Cache.GetReferences(variable);
                    // The assignment's own left side is excluded so that only uses of the
                    // temporary are considered for substitution.
                    references.Remove(varReference);
                    // A use that is itself an argument is replaced in the argument collection; a
                    // use nested inside an argument is replaced in its parent node, as a detail
                    // node or a normal node.
                    foreach(Expression expr in references)
                        for(int i = 0; i < arguments.Count; i++)
                            if(expr == arguments[i]) {
                                arguments[i] = assignment.Expression;
                                tempVariables.Add(assignment);
                            } else if(expr.IsParentedBy(arguments[i])) {
                                if(expr.IsDetailNode)
                                    expr.Parent.ReplaceDetailNode(expr, assignment.Expression);
                                else
                                    expr.Parent.ReplaceNode(expr, assignment.Expression);
                                tempVariables.Add(assignment);
                            }
                    // If nothing has been substituted, the pass stops; otherwise the variable
                    // declaration and the inlined assignments are removed from _Result.
                    if(tempVariables.Count == 0)
                        return;

                    _Result.Remove(variable);
                    foreach(LanguageElement expression in tempVariables)
                        _Result.Remove(expression);
                }
            }
        }

        /// <summary>
        /// Pops the this reference that IsConstructorInitializer found on the stack. The call
        /// becomes this(...) when it targets the current method's type and base(...) otherwise.
        /// </summary>
        void ProcessConstructorInitializer(IMethodInfo methodInfo, ExpressionCollection arguments) {
            _DataFlowStack.Pop();
            ConstructorInitializer initializer = new ConstructorInitializer();
            if(methodInfo.ParentType == _MethodInfo.ParentType) {
                initializer.Target = InitializerTarget.This;
                initializer.Name = "this";
            } else {
                initializer.Target = InitializerTarget.Base;
                initializer.Name = "base";
            }
            InlineTempVariablesFromResult(arguments);
            // Arguments are added from the end of the collection back to the start, which restores
            // declaration order.
            for(int i = arguments.Count - 1; i >= 0; i--)
                initializer.AddArgument(arguments[i]);
            _Result.Add(initializer);
        }

        static bool IsConvertionOperator(IMethodInfo methodInfo) {
            return methodInfo != null && (methodInfo.Name == STR_Op_Implicit || methodInfo.Name == STR_Op_Explicit);
        }
        /// <summary>
        /// op_Explicit becomes a cast to the operator's return type; op_Implicit leaves just the
        /// operand, since the conversion is implicit in source.
        /// </summary>
        void ProcessConvertionOperator(IMethodInfo methodInfo, ExpressionCollection arguments) {
            if(methodInfo.Name == STR_Op_Explicit) {
                Expression expression = CreateTypeCastExpression(methodInfo.ReturnType, arguments[0]);
                _DataFlowStack.Push(expression);
            } else {
                _DataFlowStack.Push(arguments[0]);
            }
        }

        /// <summary>
        /// Matches System.Type.GetTypeFromHandle from mscorlib, which C# typeof compiles to
        /// together with ldtoken.
        /// </summary>
        static bool IsTypeOfOperator(IMethodInfo methodInfo) {
            if(methodInfo == null || methodInfo.Name != "GetTypeFromHandle")
                return false;
            IAssemblyInfo assembly = methodInfo.Assembly;
            if(assembly == null || assembly.Name != STR_Mscorlib)
                return false;
            ITypeInfo parentType = methodInfo.ParentType;
            return parentType != null && parentType.FullName == "System.Type";
        }
    }
}
