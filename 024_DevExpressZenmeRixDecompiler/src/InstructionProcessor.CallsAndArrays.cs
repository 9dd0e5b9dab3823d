/*
 * Turns stack-based instructions for calls, arrays, casts, switches, throws and field stores into
 * C# expression and statement nodes. Operands are popped from _DataFlowStack and combined into new
 * nodes; a node that yields a value is pushed back for a later instruction, and one that does not
 * is emitted with AddStatement. AddExpressionTypeInfo records a type for each built expression so
 * that later steps, such as array indexing and element-reference conversion, can look it up.
 * ProcessMethodCall tries special call shapes before falling back to a plain call, and
 * ProcessArrayElementAssigment folds a run of constant-index stores into the initializer of the
 * array creation that precedes them.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.ZenmeRix.MetaData;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CSharp;
using DevExpress.ZenmeRix.MetaData.Common;
using DevExpress.ZenmeRix.MetaData.Signatures;

namespace DevExpress.ZenmeRix.Decompiler {
  public partial class InstructionProcessor {
    /// <summary>
    /// Turns an add or remove accessor call into `source.Event += handler` or `-=`, using the first
    /// entry of Events and arguments[0], which is the only argument such an accessor takes.
    /// </summary>
    void ProcessEventMethod(IMethodInfo methodInfo, ExpressionCollection arguments, Expression source) {
      AssignmentExpression assignmentExpression = new AssignmentExpression();
      assignmentExpression.AssignmentOperator = methodInfo.IsEventAddOn ? AssignmentOperatorType.Add : AssignmentOperatorType.Subtract;
      assignmentExpression.LeftSide = new QualifiedElementReference(source, methodInfo.Events[0].Name, SourceRange.Empty);
      assignmentExpression.RightSide = arguments[0];
      _Result.Add(Assignment.FromAssignmentExpression(assignmentExpression));
    }
    bool IsEventMethod(IMethodInfo methodInfo) {
      return methodInfo != null && (methodInfo.IsEventAddOn || methodInfo.IsEventRemoveOn);
    }
    bool IsDelegateInvoke(IMethodInfo methodInfo) {
      // Does not check methodInfo for null; ProcessMethodCall only reaches this after its own null
      // check.
      return methodInfo.Name == "Invoke" && methodInfo.ParentType.IsDelegate;
    }
    /// <summary>
    /// The arguments collection holds the top of the stack first, so it is walked from the end to
    /// restore source order; for example [c, b, a] becomes f(a, b, c). A void or unknown return
    /// type makes a statement, and any other return type pushes an expression for a later
    /// instruction to consume.
    /// </summary>
    void ProcessSimpleMethodCall(Expression qualifier, ExpressionCollection arguments, ITypeInfo returnType) {
      if(returnType == null || returnType.FullName == "System.Void") {
        MethodCall methodCall = new MethodCall(qualifier);
        for(int i = arguments.Count - 1; i >= 0; i--) {
          methodCall.AddArgument(arguments[i]);
        }
        AddStatement(methodCall);
      } else {
        MethodCallExpression expr = new MethodCallExpression(qualifier);
        for(int i = arguments.Count - 1; i >= 0; i--) {
          expr.AddArgument(arguments[i]);
        }
        AddExpressionTypeInfo(expr, returnType);
        _DataFlowStack.Push(expr);
      }
    }
    /// <summary>
    /// The last entry of the reversed collection is the first call argument, the extended object,
    /// so it becomes the qualifier and is removed; for example [y, x] for Ext(x, y) yields
    /// x.Ext(y).
    /// </summary>
    void ProcessExtensionMethodCall(IMethodInfo methodInfo, ExpressionCollection arguments) {
      MethodReferenceExpression qualifier = new MethodReferenceExpression(arguments[arguments.Count - 1], methodInfo.Name);
      AddTypeArguments(qualifier, methodInfo);
      AddExpressionTypeInfo(qualifier, methodInfo.ReturnType);
      _Cache.Add(qualifier, methodInfo);
      arguments.RemoveAt(arguments.Count - 1);
      ProcessSimpleMethodCall(qualifier, arguments, methodInfo.ReturnType);
    }
    /// <summary>
    /// Rewrites a call to an array type's Get member reference as an indexer, e.g. arr.Get(i, j)
    /// into arr[i, j], when no method info exists for the call. Every check runs before anything is
    /// popped, so a rejected call leaves the stack untouched.
    /// </summary>
    void TryToProcessArrayElementGetterCall(IMemberRefInfo info) {
      if(info == null || info.Name != "Get")
        return;
      ITypeInfo typeInfo = GetMemberRefParentType(info);
      if(typeInfo == null || !typeInfo.IsArray)
        return;
      IMethodSignature signature = info.Signature as IMethodSignature;
      if(signature == null)
        return;
      int argsCount = signature.Parameters.Length;
      // The array must sit directly below its index arguments, hence argsCount + 1 items are
      // needed.
      if(_DataFlowStack.Count < argsCount + 1)
        return;
      Expression[] stackItems = _DataFlowStack.ToArray();
      // Counting from the top, the first argsCount items are indices and the next is the array;
      // with a rank-2 Get the stack top is j, i, arr, so index 2 is arr.
      Expression arrayExpression = stackItems[argsCount];
      IArrayTypeInfo arrayTypeInfo = _ElementReferenceTypeInfo[arrayExpression] as IArrayTypeInfo;
      // The recorded array rank must equal the parameter count and the type names must match;
      // otherwise the call is left alone.
      if(arrayTypeInfo.Rank != argsCount || typeInfo.FullyQualifiedName != arrayTypeInfo.FullyQualifiedName)
        return;
      ExpressionCollection args = new ExpressionCollection();
      for(int i = 0; i < argsCount; i++) {
        // Pops come out last-index first, and inserting at the front puts them back in source
        // order.
        args.Insert(0, _DataFlowStack.Pop());
      }
      Expression qualifier = _DataFlowStack.Pop();
      IndexerExpression indexerExpression = new IndexerExpression(qualifier);
      indexerExpression.AddArguments(args);
      _DataFlowStack.Push(indexerExpression);
      AddExpressionTypeInfo(indexerExpression, signature.ReturnType.Type);
    }
    /// <summary>
    /// Dispatches a call instruction, and the order of the checks matters: string concatenation,
    /// constructor initializer, overloaded binary operator, object creation and only then the
    /// member kinds. Moving the initializer check after object creation would render base or this
    /// calls as `new` expressions.
    /// </summary>
    void ProcessMethodCall(Instruction instruction) {
      IMethodInfo methodInfo = GetMethodInfo(instruction.Argument);
      if(methodInfo == null) {
        // Without method info the only shape handled is an array Get call; anything else is
        // dropped.
        TryToProcessArrayElementGetterCall(instruction.Argument as IMemberRefInfo);
        return;
      }
      ExpressionCollection arguments = GetArguments(methodInfo);
      // A null argument list means the operands could not be gathered, so nothing is built.
      if(arguments == null)
        return;
      int argCount = arguments.Count;
      if(IsStringConcatMethodCall(methodInfo)) {
        BinaryOperatorExpression bex = TryProcessStringConcatenation(methodInfo, arguments);
        // If concatenation cannot be rebuilt as a binary expression, the call falls through and is
        // handled as an ordinary call.
        if(bex != null) {
          AddExpressionTypeInfo(bex, methodInfo.ReturnType);
          _DataFlowStack.Push(bex);
          return;
        }
      }
      bool isConstructor = IsConstructorCall(methodInfo);
      if(IsConstructorInitializer(instruction, isConstructor)) {
        ProcessConstructorInitializer(methodInfo, arguments);
        return;
      }
      OperatorType opType;
      // Arguments are reversed, so arguments[1] is the left operand and arguments[0] the right
      // one.
      if(argCount == 2 && IsOverloadedBinaryOperatorCall(methodInfo, out opType)) {
        BinaryOperatorExpression bex = CSharpOperatorHelper.GetBinaryOperator(arguments[1], opType, arguments[0]);
        AddExpressionTypeInfo(bex, methodInfo.ReturnType);
        _DataFlowStack.Push(bex);
        return;
      }
      if(instruction.InstructionType == InstructionType.Newobj || isConstructor) { //Contructor
        ITypeInfo parentType = methodInfo.ParentType;
        if (parentType == null)
          return;
        TypeReferenceExpression typeReference = GetTypeReference(parentType);
        // A non-nullable type becomes `new T(args)`; a nullable type is handled below by
        // unwrapping its single argument.
        if(!typeReference.IsNullable) {
          ObjectCreationExpression objectCreationExpression = new ObjectCreationExpression(typeReference);
          for(int i = argCount - 1; i >= 0; i--) {
            objectCreationExpression.AddArgument(arguments[i]);
          }
          AddExpressionTypeInfo(objectCreationExpression, methodInfo.ReturnType);
          // A constructor invoked through `call` on the address of a value type, rather than
          // through newobj, initialises that variable in place, so it becomes `local = new
          // T(...)`. When the next instruction is a stobj, the creation is pushed instead and that
          // store handles it.
          if(isConstructor && instruction.InstructionType != InstructionType.Newobj &&
              _DataFlowStack.Count > 0 && IsAddressOfValueTypeExpression(_DataFlowStack.Peek()) &&
              !NextInstructionIsStObj(instruction)) {
            AddressOfExpression adr = _DataFlowStack.Pop() as AddressOfExpression;
            AddStatement(CreateAssigment(adr.Expression, objectCreationExpression));
          } else {
            _DataFlowStack.Push(objectCreationExpression);
          }
          return;
        }
        // `new Nullable<T>(x)` collapses to x itself, converted to T if needed and typed as the
        // nullable type; other argument counts continue to the general dispatch below.
        if(arguments.Count == 1) {
          Expression expr = ConvertToElementReferenceIfNeeded(parentType.GenericArguments[0], arguments[0]);
          AddExpressionTypeInfo(expr, parentType);
          _DataFlowStack.Push(expr);
          return;
        }
      }
      Expression source = GetSource(methodInfo, false);
      if (methodInfo.IsExtensionMethod) {
        Console.WriteLine(_MethodInfo.ParentType.FullName+"."+_MethodInfo.Name);
        ProcessExtensionMethodCall(methodInfo, arguments);
      } else if(IsDelegateInvoke(methodInfo)) {
        ProcessSimpleMethodCall(source, arguments, methodInfo.ReturnType);
      } else if(IsConvertionOperator(methodInfo)) { 
        ProcessConvertionOperator(methodInfo, arguments);
      } else if(IsTypeOfOperator(methodInfo)) {
        _DataFlowStack.Push(new TypeOfExpression(arguments[0]));
      } else if(IsEventMethod(methodInfo)) { 
        ProcessEventMethod(methodInfo, arguments, source);
      } else if(methodInfo.IsPropertyGetter) {
        ProcessPropertyGetter(methodInfo, source, arguments);
      } else if(methodInfo.IsPropertySetter) {
        ProcessPropertySetter(methodInfo, source, arguments);
      } else {
        // Plain instance or static call: a method reference is built, typed with the return type
        // and cached with its method info before the call node is built.
        MethodReferenceExpression qualifier = new MethodReferenceExpression(source, methodInfo.Name);
        AddTypeArguments(qualifier, methodInfo);
        AddExpressionTypeInfo(qualifier, methodInfo.ReturnType);
        _Cache.Add(qualifier, methodInfo);
        ProcessSimpleMethodCall(qualifier, arguments, methodInfo.ReturnType);
      }
    }
    /// <summary>
    /// Linear search that returns the first variable with the given name, or null when none
    /// matches.
    /// </summary>
    Variable GetVariable(string name) {
      for(int i = 0; i < _Variables.Count; i++) {
        if(_Variables[i].Name == name)
          return _Variables[i];
      }
      return null;
    }
    /// <summary>
    /// Returns null when there are no parameters; an index past the end maps to the last parameter,
    /// so i = 5 with 3 parameters gives parameters[2].
    /// </summary>
    IParameterInfo GetParameterForArgument(int i, IParameterInfo[] parameters) {
      if(parameters == null || parameters.Length == 0)
        return null;
      if(i >= parameters.Length)
        return parameters[parameters.Length - 1];
      return parameters[i];
    }
    /// <summary>
    /// Builds a single-dimension array creation whose length is popped with an Int32 expected type.
    /// </summary>
    void ProcessArrayCreateExpression(Instruction instruction) {
      ITypeInfo type = instruction.Argument as ITypeInfo;
      if(type == null)
        return;
      TypeReferenceExpression reference = GetTypeReference(type);
      Expression operand = PopExpression(GetCoreType(STR_SystemInt32));
      ExpressionCollection dimensions = new ExpressionCollection();
      dimensions.Add(operand);
      ArrayCreateExpression arrayCreateExpression = new ArrayCreateExpression(reference, dimensions);
      _DataFlowStack.Push(arrayCreateExpression);
    }
    int GetArrayElementAssignmentIndex(Assignment assignment, Expression arrayExpression) {
      Expression value;
      return GetArrayElementAssignmentIndex(assignment, arrayExpression, out value);
    }
    /// <summary>
    /// Returns the constant first index of an assignment `arr[k] = v` whose indexer qualifier
    /// resolves to the same declaration as arrayExpression, or -1 when it does not match or the
    /// index is not a number that converts to int. After the null check, value is set to the right
    /// side even when -1 is returned.
    /// </summary>
    int GetArrayElementAssignmentIndex(Assignment assignment, Expression arrayExpression, out Expression value) {
      value = null;
      if(assignment == null || arrayExpression == null)
        return -1;
      value = assignment.Expression;
      IndexerExpression indexerExpression = assignment.LeftSide as IndexerExpression;
      if(indexerExpression == null)
        return -1;
      Expression qualifier = indexerExpression.Qualifier;
      if(qualifier == null || Cache.GetDeclaration(qualifier) != Cache.GetDeclaration(arrayExpression))
        return -1;
      if(indexerExpression.Arguments == null || indexerExpression.Arguments.Count == 0)
        return -1;
      IPrimitiveExpression primExp = indexerExpression.Arguments[0] as IPrimitiveExpression;
      try {
        return primExp != null ? Convert.ToInt32(primExp.Value) : -1;
      } catch {
        return -1;
      }
    }
    /// <summary>
    /// Emits `arr[index] = value`, but first tries to merge it with a run of earlier element stores
    /// into the array's creation. For example, with `arr = new int[3]; arr[0] = a; arr[1] = b;`
    /// already emitted, storing arr[2] = c walks back past indices 1 and 0, finds the creation
    /// whose size 3 minus 1 equals 2, sets its initializer to {a, b, c} and removes the two earlier
    /// stores. The new assignment is then never added.
    /// </summary>
    void ProcessArrayElementAssigment(Instruction instruction) {
      Expression value = PopExpression(GetTypeFromInstruction(instruction));
      Expression index = _DataFlowStack.Pop();
      Expression arrayExpression = _DataFlowStack.Pop();
      ITypeInfo arrayTypeInfo = GetExpressionTypeInfo(arrayExpression);
      if(arrayTypeInfo != null && arrayTypeInfo.IsArray && arrayTypeInfo.HasElementType) {
        // The value is converted to the array's element type when that type is known.
        value = ConvertToElementReferenceIfNeeded(arrayTypeInfo.ElementType, value);
      }
      IndexerExpression indexerExpression = new IndexerExpression(arrayExpression);
      indexerExpression.AddArgument(index);
      AssignmentExpression expr = new AssignmentExpression(indexerExpression, "=", value);
      Assignment assignment = Assignment.FromAssignmentExpression(expr);
      Assignment prevAssignment = assignment;
      int ind = GetArrayElementAssignmentIndex(prevAssignment, arrayExpression);
      if(ind >= 0) {
        int prevInd = ind;
        ExpressionCollection expressions = new ExpressionCollection();
        expressions.Add(value);
        // Walks backward over the immediately preceding statements; a non-assignment or a break in
        // the descending index sequence stops the merge.
        for(int i = _Result.Count - 1; i >= 0; i--) {
          Assignment st = _Result[i] as Assignment;
          if(st == null)
            break;
          if(ind == 0) {
            ArrayCreateExpression arrayCreateExpression = st.Expression as ArrayCreateExpression;
            if(arrayCreateExpression == null || arrayCreateExpression.Dimensions == null || arrayCreateExpression.Dimensions.Count != 1 || Cache.GetDeclaration(st.LeftSide) != Cache.GetDeclaration(arrayExpression))
              break;
            PrimitiveExpression primExpression = arrayCreateExpression.Dimensions[0] as PrimitiveExpression;
            if(primExpression == null)
              break;
            int arrCount = -1;
            try {
              arrCount = Convert.ToInt32(primExpression.PrimitiveValue);
            } catch {
              break;
            }
            // The array size must equal the last stored index plus one, so a partly filled array
            // keeps its separate assignments.
            if(arrCount - 1 != prevInd)
              break;
            ArrayInitializerExpression arrInit = new ArrayInitializerExpression();
            foreach(Expression expr2 in expressions) {
              arrInit.AddInitializer(expr2);
            }
            arrayCreateExpression.Initializer = arrInit;
            // Everything after the creation statement is removed; when the creation is the last
            // statement, as with a one-element array, there is nothing to remove.
            if(i != _Result.Count - 1)
              _Result.RemoveFrom(i + 1);
            return;
          } else {
            Expression elem;
            if((GetArrayElementAssignmentIndex(st, arrayExpression, out elem) + 1) != ind)
              break;
            expressions.Insert(0, elem);
            ind--;
          }
        }
      }
      AddStatement(assignment);
    }
    /// <summary>
    /// Maps an instruction kind to the primitive type of the value it loads, stores or converts to;
    /// native-int kinds map to Int32 and Conv_U to UInt32. Any other kind falls back to the
    /// instruction's argument taken as a type, or null.
    /// </summary>
    ITypeInfo GetTypeFromInstruction(Instruction instruction) {
      switch(instruction.InstructionType) {
        case InstructionType.StelemI1:
        case InstructionType.LdelemI1:
        case InstructionType.Ldind_I1:
        case InstructionType.Stind_I1:
        case InstructionType.Conv_I1:
          return GetCoreType("System.SByte");
        case InstructionType.LdelemI2:
        case InstructionType.StelemI2:
        case InstructionType.Ldind_I2:
        case InstructionType.Stind_I2:
        case InstructionType.Conv_I2:
          return GetCoreType("System.Int16");
        case InstructionType.LdelemI4:
        case InstructionType.LdelemI:
        case InstructionType.StelemI4:
        case InstructionType.Ldind_I4:
        case InstructionType.Conv_I4:
        case InstructionType.Conv_I:
        case InstructionType.Stind_I4:
        case InstructionType.Ldc_I4:
          return GetCoreType(STR_SystemInt32);
        case InstructionType.LdelemI8:
        case InstructionType.StelemI8:
        case InstructionType.Ldind_I8:
        case InstructionType.Conv_I8:
        case InstructionType.Stind_I8:
          return GetCoreType("System.Int64");
        case InstructionType.Conv_U1:
        case InstructionType.LdelemU1:
        case InstructionType.Ldind_U1:
          return GetCoreType("System.Byte");
        case InstructionType.LdelemU2:
        case InstructionType.Ldind_U2:
        case InstructionType.Conv_U2:
          return GetCoreType("System.UInt16");
        case InstructionType.LdelemU4:
        case InstructionType.Conv_U4:
        case InstructionType.Ldind_U4:
        case InstructionType.Conv_U:
          return GetCoreType("System.UInt32");
        case InstructionType.Ldind_U8:
        case InstructionType.Conv_U8:
          return GetCoreType("System.UInt64");
        case InstructionType.LdelemR4:
        case InstructionType.StelemR4:
        case InstructionType.Stind_R4:
          return GetCoreType("System.Single");
        case InstructionType.LdelemR8:
        case InstructionType.StelemR8:
        case InstructionType.Stind_R8:
          return GetCoreType("System.Double");
        case InstructionType.StelemRef:
        case InstructionType.LdelemRef:
          return GetCoreType("System.Object");
        default:
          return instruction.Argument as ITypeInfo;
      }
    }
    void ProcessTypeCastExpression(Instruction instruction) {
      ITypeInfo typeInfo = GetTypeFromInstruction(instruction);
      if(typeInfo == null)
        return;
      Expression expr = null;
      // Castclass produces a direct cast; any other instruction routed here produces a conditional
      // type cast, which yields null instead of failing.
      if(instruction.InstructionType == InstructionType.Castclass) {
        expr = CreateTypeCastExpression(typeInfo, _DataFlowStack.Pop());
      } else {
        TypeReferenceExpression typeReferenceExpr = GetTypeReference(typeInfo);
        expr = new ConditionalTypeCast(_DataFlowStack.Pop(), typeReferenceExpr);
      }
      AddExpressionTypeInfo(expr, typeInfo);
      _DataFlowStack.Push(expr);
    }
    /// <summary>
    /// Emits one `if (condition == k) goto label;` statement for each non-null jump target, with k
    /// counted from the start index.
    /// </summary>
    void ProcessInlineSwitch(Instruction instruction) {
      List<Instruction> labels = instruction.Data as List<Instruction>;
      if(labels == null || labels.Count == 0)
        return;
      Expression condition = _DataFlowStack.Pop();
      int startIndex = 0;
      BinaryOperatorExpression binExpr = condition as BinaryOperatorExpression;
      // A switch on `x - c` with an integer literal c is unwrapped so the cases compare x itself;
      // for example `x - 3` with three labels yields x == 3, x == 4 and x == 5.
      if(binExpr != null && binExpr.BinaryOperator == BinaryOperatorType.Subtract) {
        PrimitiveExpression primExpr = binExpr.RightSide as PrimitiveExpression;
        if(primExpr != null && primExpr.PrimitiveType == PrimitiveType.Integer) {
          try {
            startIndex = Convert.ToInt32(primExpr.PrimitiveValue);
          } catch {
            startIndex = 0;
          }
          condition = binExpr.LeftSide;
        }
      }
      for(int i = 0; i < labels.Count; i++) {
        Instruction lab = labels[i];
        if(lab != null) {
          Expression expr = GetPrimitiveExpression(i + startIndex, PrimitiveType.Integer);
          // The case constant is converted to match the condition's type if needed.
          expr = ConvertToElementReferenceIfNeeded(condition, expr);
          Expression binop = new RelationalOperation(condition, RelationalOperator.ValueEquality, expr);
          If ifElem = new If();
          ifElem.Condition = binop;
          string labelName = _InstructionLabels[lab].Name;
          Goto gotoElem = new Goto();
          gotoElem.Label = labelName;
          ifElem.AddNode(gotoElem);
          AddStatement(ifElem);
        }
      }
    }
    void ProcessThrow() {
      Throw thr = new Throw();
      thr.Expression = _DataFlowStack.Pop();
      AddStatement(thr);
    }
    /// <summary>
    /// Turns a value discarded from the stack into a statement. A method call expression becomes a
    /// call statement; any other expression with a known type is kept by assigning it to a new
    /// unused local, so the evaluation is not lost. An empty stack or an untyped expression emits
    /// nothing.
    /// </summary>
    void ProcessExpressionToStatement() {
      Expression expression = _DataFlowStack.Count > 0 ? _DataFlowStack.Pop() : null;
      MethodCallExpression methodCallExpression = expression as MethodCallExpression;
      if(methodCallExpression != null) {
        AddStatement(MethodCall.FromMethodCallExpression(methodCallExpression));
        return;
      }
      if(expression == null)
        return;
      ITypeInfo mtype = GetExpressionTypeInfo(expression);
      if(mtype == null)
        return;
      InitializedUnusedVariable var = new InitializedUnusedVariable(GetLocalVarName());
      if(mtype != null) {
        var.SetMemberTypeReference(GetTypeReference(mtype));
      }
      var.Expression = expression;
      // The new local is registered and its references are initialised before the statement is
      // added, matching the handling of clones in SmartClone.
      _Variables.Add(var);
      InitializeVariableReferences(var);
      AddStatement(var);
    }
    /// <summary>
    /// Builds `arr.Length`, or a bare Length reference when the stack is empty, typed as Int32.
    /// When System.Array is available, the expression is also cached against its Length property.
    /// </summary>
    void ProcessArrayLength() {
      ElementReferenceExpression expr = new ElementReferenceExpression("Length");
      if(_DataFlowStack.Count > 0) {
        expr = expr.CreateQualifiedElementReference();
        expr.Qualifier = _DataFlowStack.Pop();
      }
      AddExpressionTypeInfo(expr, GetCoreType(STR_SystemInt32));
      _DataFlowStack.Push(expr);
      ITypeInfo arrayTypeInfo = GetCoreType(STR_SystemArray);
      if(arrayTypeInfo == null)
        return;
      IPropertyInfo propertyInfo = arrayTypeInfo.FindProperty(delegate(IPropertyInfo property) {
        return property.Name == "Length";
      });
      if(propertyInfo != null) {
        Cache.Add(expr, propertyInfo);
      }
    }
    /// <summary>
    /// Builds `arr[index]` from the top two stack items, with the index on top, and types it with
    /// the element type when the array type is known.
    /// </summary>
    void ProcessGetArrayElement() {
      Expression index = _DataFlowStack.Pop();
      Expression arr = _DataFlowStack.Pop();
      IndexerExpression indexerExpression = new IndexerExpression(arr);
      indexerExpression.AddArgument(index);
      ITypeInfo arrayTypeInfo = GetExpressionTypeInfo(arr);
      if(arrayTypeInfo != null && arrayTypeInfo.IsArray && arrayTypeInfo.HasElementType) {
        AddExpressionTypeInfo(indexerExpression, arrayTypeInfo.ElementType);
      }
      _DataFlowStack.Push(indexerExpression);
    }
    /// <summary>
    /// The value is popped with the field's type as the expected type, and the assignment is
    /// emitted only when both the value and the field reference were obtained.
    /// </summary>
    void ProcessFieldAssignment(Instruction instruction) {
      IFieldInfo fieldInfo = GetFieldFromInstructionArgument(instruction);
      if(fieldInfo == null)
        return;
      Expression operand = PopExpression(fieldInfo.Type);
      ElementReferenceExpression fieldAccess = GetFieldReference(fieldInfo);
      if(operand != null && fieldAccess != null) {
        AddStatement(CreateAssigment(fieldAccess, operand));
      }
    }
    /// <summary>
    /// Pushes an address-of node for the local at the instruction's index; the constructor branch
    /// of ProcessMethodCall consumes it for in-place value-type initialisation.
    /// </summary>
    void ProcessAdressOfExpression(Instruction instruction) {
      int index = Convert.ToInt32(instruction.Argument);
      ElementReferenceExpression variableReference = GetLocalVariableReference(index);
      _DataFlowStack.Push(new AddressOfExpression(variableReference));
    }
    /// <summary>
    /// Clones an element and keeps the side tables consistent: a cloned InitializedUnusedVariable
    /// is registered and initialised like a new local, and cached information is copied from the
    /// original tree onto the clone.
    /// </summary>
    public LanguageElement SmartClone(LanguageElement element) {
      LanguageElement ret = null;
      ret = element.Clone() as LanguageElement;
      if(element is InitializedUnusedVariable) {
        InitializedUnusedVariable initVar = ret as InitializedUnusedVariable;
        _Variables.Add(initVar);
        InitializeVariableReferences(initVar);
      }
      CacheSync(element, ret);
      return ret;
    }
    /// <summary>
    /// Syncs the node itself through the Expression overload, then recurses over the child
    /// collections, so cached data follows the whole cloned subtree.
    /// </summary>
    public void CacheSync(IElement oldElement, IElement newElement) {
      if(oldElement == null || newElement == null)
        return;
      Expression oldExpr = oldElement as Expression;
      Expression newExpr = newElement as Expression;
      CacheSync(oldExpr, newExpr);
      CacheSync(oldElement.Children, newElement.Children);
    }
  }
}
