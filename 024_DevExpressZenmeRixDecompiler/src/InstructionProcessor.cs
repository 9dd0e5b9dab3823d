/*
 * Holds the state and helpers that turn one method's IL instruction list into a collection of
 * language elements. Instructions push expressions onto a data-flow stack, while finished
 * statements, labels and ifs build up in order in the result collection. Local variable signatures
 * become declared variables, and each generated reference is registered in a declaration cache so
 * callers can later pair references, including those in a separately parsed method, with their
 * metadata. Pattern helpers scan the tail of the result backward to fold label-and-goto runs into
 * conditions, null-coalescing and short-circuit expressions, removing the tail they consume.
 */
using System;
using System.Collections.Generic;
using DevExpress.ZenmeRix.MetaData;
using DevExpress.ZenmeRix.MetaData.Signatures;
using CR = DevExpress.SolriNex.StructuralParser.StructuralParserToolbox;
using DevExpress.ZenmeRix.MetaData.Parser;
using Instruction = DevExpress.ZenmeRix.MetaData.Instruction;
using InstructionType = DevExpress.ZenmeRix.MetaData.InstructionType;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Common;
using MFlagsAttribute = System.FlagsAttribute;

namespace DevExpress.ZenmeRix.Decompiler {
    public partial class InstructionProcessor {
        const string STR_SystemRuntimeCompilerServicesCompilerGenerated = "System.Runtime.CompilerServices.CompilerGeneratedAttribute";
        const string STR_Concat = "Concat";
        const string STR_Mscorlib = "mscorlib";
        const string STR_SystemString = "System.String";
        const string STR_Op_Explicit = "op_Explicit";
        const string STR_Op_Implicit = "op_Implicit";
        const string STR_SystemBoolean = "System.Boolean";
        const string STR_SystemInt32 = "System.Int32";
        const string STR_SystemArray = "System.Array";

        /// <summary>
        /// Counter for generated local names; GetLocalVarName reads it and then increments it, so
        /// the first name is var_0.
        /// </summary>
        int _LocalVariablesIndex;
        /// <summary>
        /// Number of pending conditional-branch expressions in the result;
        /// PopShortCircuitExpression needs at least two and writes back how many its first pass
        /// could not reach.
        /// </summary>
        int _CountOfConditionalBranchesInResult;

        List<Instruction> _Instructions;
        /// <summary>
        /// Type of each local slot in signature order, with null for signatures that are not
        /// ILocalVariable, so the list stays indexed by slot number.
        /// </summary>
        List<ITypeInfo> _LocalVariableInfo = new List<ITypeInfo>();
        Dictionary<Instruction, ExceptionBlockInfoList> _ExceptionBlocks = new Dictionary<Instruction, ExceptionBlockInfoList>();
        /// <summary>
        /// Type info per expression; AddExpressionTypeInfo keeps the first type recorded for an
        /// expression and ignores later ones.
        /// </summary>
        Dictionary<Expression, ITypeInfo> _ElementReferenceTypeInfo = new Dictionary<Expression, ITypeInfo>();
        /// <summary>
        /// Links generated elements to their metadata; read by both GetReferenceCache overloads and
        /// by CheckTrueExpressionRefs.
        /// </summary>
        DeclarationCache _Cache = new DeclarationCache();

        List<string> _Labels = new List<string>();
        Dictionary<Instruction, LabelInfo> _InstructionLabels = new Dictionary<Instruction, LabelInfo>();
        Dictionary<Instruction, string> _BranchLabels = new Dictionary<Instruction, string>();
        List<Instruction> _UnhandledInstructions = new List<Instruction>();

        List<Variable> _Variables = new List<Variable>();
        /// <summary>
        /// Operand stack that mirrors the IL evaluation stack; loads such as ProcessIntPrimitive
        /// push their expressions here.
        /// </summary>
        Stack<Expression> _DataFlowStack = new Stack<Expression>();
        /// <summary>
        /// Statements and labels produced so far, in code order; the pattern helpers inspect and
        /// truncate its tail.
        /// </summary>
        LanguageElementCollection _Result = new LanguageElementCollection();
        VariableReferences _References = new VariableReferences();

        IMethodInfo _MethodInfo;
        ParserLanguageID _LanguageID;
        IMetaDataScope _Scope;
        string _AssemblyPath;
        bool _UsePDBSymbols;
        bool _DecompileAnonymousMethods;

        List<ILeaveFlowBreak> _DeferredLeaves = new List<ILeaveFlowBreak>();
        List<LanguageElement> _DeferredLeaveTargets = new List<LanguageElement>();
        /// <summary>
        /// Ranks flow-break statement types, with Throw lowest at 0 and Break highest at 4.
        /// </summary>
        Dictionary<Type, int> _FlowBreakPriorities = new Dictionary<Type, int> {
            { typeof(Throw), 0 },
            { typeof(AdvancedContinue), 1 },
            { typeof(AdvancedBreak), 2 },
            { typeof(Return), 3 },
            { typeof(Break), 4 }
        };

        public string AssemblyPath {
            get {
                return _AssemblyPath;
            }
            set {
                _AssemblyPath = value;
            }
        }

        public InstructionProcessor() {

        }

        /// <summary>
        /// Builds a text key for a reference: its FullSignature, and for a method reference whose
        /// parent is a MethodCall, an argument list appended in parentheses. A reference argument
        /// contributes its own key recursively and any other argument its Name, each followed by a
        /// comma, so arguments a and b give "(a,b,)". Null gives the empty string, which callers
        /// treat as having no key.
        /// </summary>
        string GetFullSignature(ReferenceExpressionBase reference) {
            if (reference == null)
                return string.Empty;
            string result = reference.FullSignature;
            MethodReferenceExpression methodReference = reference as MethodReferenceExpression;
            if (methodReference == null)
                return result;
            MethodCall call = methodReference.Parent as MethodCall;
            if (call == null)
                return result;
            result += '(';
            for (int i = 0; i < call.ArgumentsCount; i++) {
                Expression argument = call.Arguments[i];
                string argumentName = string.Empty;
                ReferenceExpressionBase argumentReference = argument as ReferenceExpressionBase;
                if (argumentReference == null)
                    argumentName = argument.Name;
                else {
                    argumentName = GetFullSignature(argumentReference);
                }
                result += argumentName;
                result += ',';
            }
            result += ')';
            return result;
        }

        /// <summary>
        /// Returns every cached reference expression paired with its metadata, skipping keys that
        /// are not ReferenceExpressionBase and declarations that are not IMetaDataInfo.
        /// </summary>
        public Dictionary<ReferenceExpressionBase, IMetaDataInfo> GetReferenceCache() {
            if (_Cache == null)
                return null;
            Dictionary<ReferenceExpressionBase, IMetaDataInfo> result = new Dictionary<ReferenceExpressionBase, IMetaDataInfo>();
            foreach (Expression reference in _Cache.Keys) {
                IMetaDataInfo metaDataInfo = _Cache.GetDeclaration(reference) as IMetaDataInfo;
                if (metaDataInfo == null)
                    continue;
                ReferenceExpressionBase referenceExpression = reference as ReferenceExpressionBase;
                if (referenceExpression == null)
                    continue;
                result.Add(referenceExpression, metaDataInfo);
            }
            return result;
        }

        /// <summary>
        /// Matches references found in parsedMethod to metadata by their GetFullSignature key
        /// rather than by object identity, so it works with element instances that are not the
        /// cached ones.
        /// </summary>
        public Dictionary<ReferenceExpressionBase, IMetaDataInfo> GetReferenceCache(LanguageElement parsedMethod) {
            if (_Cache == null)
                return null;
            Dictionary<string, IMetaDataInfo> signatureCache = new Dictionary<string, IMetaDataInfo>();
            foreach (Expression reference in _Cache.Keys) {
                IMetaDataInfo metaDataInfo = _Cache.GetDeclaration(reference) as IMetaDataInfo;
                if (metaDataInfo == null)
                    continue;
                string fullSignature = GetFullSignature(reference as ReferenceExpressionBase);
                // When two cached references yield the same key, the metadata of the first one
                // seen is kept.
                if (!string.IsNullOrEmpty(fullSignature) && !signatureCache.ContainsKey(fullSignature)) {
                    signatureCache.Add(fullSignature, metaDataInfo);
                }
            }

            IEnumerable<IElement> references = SourceModelUtils.GetElementEnumerator(parsedMethod, new ElementTypeFilter(typeof(IReferenceExpression)));
            Dictionary<ReferenceExpressionBase, IMetaDataInfo> result = new Dictionary<ReferenceExpressionBase, IMetaDataInfo>();
            foreach (IElement element in references) {
                ReferenceExpressionBase reference = element as ReferenceExpressionBase;
                if (reference == null)
                    continue;
                string fullSignature = GetFullSignature(reference);
                // Parsed references with an empty key or no matching key are left out of the
                // result.
                if (!string.IsNullOrEmpty(fullSignature) && signatureCache.ContainsKey(fullSignature))
                    result.Add(reference, signatureCache[fullSignature]);
            }
            return result;
        }

        void AddExpressionTypeInfo(Expression expression, ITypeInfo typeInfo) {
            if (_ElementReferenceTypeInfo.ContainsKey(expression))
                return;
            _ElementReferenceTypeInfo.Add(expression, typeInfo);
        }

        ITypeInfo GetExpressionTypeInfo(Expression expression) {
            if (!_ElementReferenceTypeInfo.ContainsKey(expression))
                return null;
            else
                return _ElementReferenceTypeInfo[expression];
        }

        /// <summary>
        /// Builds a type reference for typeInfo, merges any declarations produced along the way
        /// into the cache through AddDataFormCache, and registers the reference itself through
        /// AddToCache; null type info gives null.
        /// </summary>
        TypeReferenceExpression GetTypeReference(ITypeInfo typeInfo) {
            if (typeInfo == null)
                return null;
            Dictionary<LanguageElement, IMetaDataInfo> declarations = new Dictionary<LanguageElement, IMetaDataInfo>();
            TypeReferenceExpression result = MetaDataHelper.GetTypeReference(typeInfo, declarations);
            AddDataFormCache(declarations);
            return AddToCache(typeInfo, result);
        }

        TypeReferenceExpression AddToCache(ITypeInfo typeInfo, TypeReferenceExpression typeReference) {
            // For a nullable type, the reference is replaced by its first type argument flagged
            // IsNullable, so a nullable int is cached and returned as an int reference marked
            // nullable.
            if (DecompilerHelper.IsNullableType(typeInfo)) {
                typeReference = typeReference.TypeArguments[0];
                typeReference.IsNullable = true;
            }
            _Cache.Add(typeReference, typeInfo);
            return typeReference;
        }

        string GetLocalVarName() {
            string localVarName = string.Concat("var_", _LocalVariablesIndex);
            _LocalVariablesIndex++;
            return localVarName;
        }

        /// <summary>
        /// Declares one variable per local-variable signature, in order, named var_0, var_1 and so
        /// on. Each variable gets an empty reference list and a declaration statement in the
        /// result. A signature that is not ILocalVariable only adds a null type slot and uses no
        /// name.
        /// </summary>
        void CreateVariables(List<IMetaDataSignature> localVariables) {
            int localVariablesCount = 0;
            foreach (IMetaDataSignature signature in localVariables) {
                ILocalVariable localVariable = signature as ILocalVariable;
                if (localVariable == null) {
                    _LocalVariableInfo.Add(null);
                    continue;
                }
                ITypeInfo typeInfo = localVariable.Type;
                _LocalVariableInfo.Add(typeInfo);
                TypeReferenceExpression typeReference = GetTypeReference(typeInfo);

                // Pinned locals become PinnedVariable; both kinds take the type reference's Name
                // as their type text.
                Variable variable = localVariable.Pinned ?
                    new PinnedVariable(typeReference.Name, GetLocalVarName()) :
                    new Variable(typeReference.Name, GetLocalVarName());
                variable.SetMemberTypeReference(typeReference);
                _Variables.Add(variable);
                InitializeVariableReferences(variable);
                AddStatement(variable);
                localVariablesCount++;
            }
        }

        /// <summary>
        /// Every declared variable starts with an empty reference list in _References.
        /// </summary>
        void InitializeVariableReferences(Variable variable) {
            ExpressionList references = new ExpressionList();
            _References.Add(variable, references);
        }

        /// <summary>
        /// True when the string holds a null, tab, line feed, carriage return, backslash or Unicode
        /// line or paragraph separator; GetPrimitiveExpressionName then writes it as a verbatim
        /// literal.
        /// </summary>
        bool IsEscapedString(string value) {
            if (string.IsNullOrEmpty(value))
                return false;
            foreach (char c in value) {
                switch (c) {
                    case '\0':
                    case '\t':
                    case '\n':
                    case '\r':
                    case '\\':
                    case '\u2028':
                    case '\u2029':
                        return true;
                }
            }
            return false;
        }

        string GetPrimitiveExpressionName(object value) {
            string szValue = value as string;
            if (szValue == null)
                return value.ToString();
            bool escapedString = IsEscapedString(szValue);
            // Quotes are doubled in verbatim form and backslash-escaped otherwise: the value a"b
            // becomes "a\"b", while a"b\c becomes @"a""b\c".
            szValue = szValue.Replace("\"", escapedString ? "\"\"" : "\\\"");
            return string.Format(escapedString ? "@\"{0}\"" : "\"{0}\"", szValue);
        }

        /// <summary>
        /// A null value gives an expression with an empty name and a null PrimitiveValue; otherwise
        /// the name is the literal's text.
        /// </summary>
        PrimitiveExpression GetPrimitiveExpression(object value, PrimitiveType primitiveType) {
            return new PrimitiveExpression(value == null ? string.Empty : GetPrimitiveExpressionName(value)) {
                PrimitiveType = primitiveType,
                PrimitiveValue = value
            };
        }

        /// <summary>
        /// Pushes an int literal for any ldc.i4 form: the numbered forms carry the value in the
        /// opcode, while Ldc_I4 and Ldc_I4_S carry it in the argument. Any other instruction type
        /// falls through and pushes 0.
        /// </summary>
        void ProcessIntPrimitive(Instruction instruction) {
            int number = 0;
            switch (instruction.InstructionType) {
                case InstructionType.Ldc_I4: number = (int)instruction.Argument; break;
                case InstructionType.Ldc_I4_0: number = 0; break;
                case InstructionType.Ldc_I4_1: number = 1; break;
                case InstructionType.Ldc_I4_2: number = 2; break;
                case InstructionType.Ldc_I4_3: number = 3; break;
                case InstructionType.Ldc_I4_4: number = 4; break;
                case InstructionType.Ldc_I4_5: number = 5; break;
                case InstructionType.Ldc_I4_6: number = 6; break;
                case InstructionType.Ldc_I4_7: number = 7; break;
                case InstructionType.Ldc_I4_8: number = 8; break;
                case InstructionType.Ldc_I4_M1: number = -1; break;
                // Convert.ToInt32 accepts whatever integral type the argument is boxed as, whereas
                // an (int) unboxing cast needs an exact boxed int.
                case InstructionType.Ldc_I4_S: number = Convert.ToInt32(instruction.Argument); break;
            }

            PrimitiveExpression pe = GetPrimitiveExpression(number, PrimitiveType.Int);
            _DataFlowStack.Push(pe);
        }

        /// <summary>
        /// Maps ldloc and stloc forms to a slot index: the long forms unbox a ushort argument, the
        /// short forms a byte, and the numbered forms are fixed. Any other instruction gives -1.
        /// </summary>
        int GetLocalVariableIndex(Instruction instruction) {
            switch (instruction.InstructionType) {
                case InstructionType.Ldloc:
                case InstructionType.Stloc: return (ushort)instruction.Argument;
                case InstructionType.Ldloc_0:
                case InstructionType.Stloc_0: return 0;
                case InstructionType.Ldloc_1:
                case InstructionType.Stloc_1: return 1;
                case InstructionType.Ldloc_2:
                case InstructionType.Stloc_2: return 2;
                case InstructionType.Ldloc_3:
                case InstructionType.Stloc_3: return 3;
                case InstructionType.Ldloc_S:
                case InstructionType.Stloc_S: return (byte)instruction.Argument;
                default: return -1;
            }
        }

        /// <summary>
        /// An If becomes a subtree with branch targets, any other element a leaf, and null gives
        /// null.
        /// </summary>
        ConditionTree BuildConditionTree(LanguageElement element, List<LanguageElement> elements, Dictionary<string, LanguageElement> cache) {
            if (element == null)
                return null;
            If ifElement = element as If;
            if (ifElement != null)
                return BuildConditionTree(ifElement, elements, cache);
            return new ConditionTree(element);
        }

        /// <summary>
        /// Expects the If's first node to be a Goto. The true branch follows the goto's label
        /// through cache, and the false branch is the element right after the If in elements, that
        /// is, its fall-through. Returns null when the first node is not a Goto, the label is not
        /// in cache, or the If is the last element.
        /// </summary>
        ConditionTree BuildConditionTree(If ifElement, List<LanguageElement> elements, Dictionary<string, LanguageElement> cache) {
            if (ifElement == null)
                return null;
            Goto jump = ifElement.Nodes[0] as Goto;
            if (jump == null)
                return null;
            string ifName = jump.Label;
            if (!cache.ContainsKey(ifName))
                return null;
            LanguageElement ifTarget = cache[ifName];
            int elseIndex = elements.IndexOf(ifElement) + 1;
            if (elseIndex < 0 || elseIndex >= elements.Count)
                return null;
            LanguageElement elseTarget = elements[elseIndex];
            return new ConditionTree(ifElement) {
                IfBranchTarget = BuildConditionTree(ifTarget, elements, cache),
                ElseBranchTarget = BuildConditionTree(elseTarget, elements, cache)
            };
        }

        /// <summary>
        /// Walks _Result backward from index to gather a run of Ifs, each holding a single Goto
        /// whose label is among the labels met so far, so chained conditional jumps can be merged
        /// into one condition. Assignments to plain targets met on the way go into skipped and are
        /// put back after the merged region. An assignment to a qualified member or indexer, an
        /// exception block label, or any other element ends the walk.
        /// </summary>
        Expression GetCondition(int index, Goto trueGoto, Label falseLabel, List<LanguageElement> skipped) {
            List<string> labelNames = new List<string>();
            labelNames.Add(falseLabel.Name);
            Dictionary<string, LanguageElement> targets = new Dictionary<string, LanguageElement>();
            targets.Add(falseLabel.Name, falseLabel);
            List<LanguageElement> elements = new List<LanguageElement>();
            elements.Add(trueGoto);
            while (index >= 0) {
                LanguageElement element = _Result[index];
                if (element == null)
                    continue;
                Assignment assignment = element as Assignment;
                if (assignment != null) {
                    if (assignment.LeftSide is QualifiedElementReference || assignment.LeftSide is IndexerExpression)
                        break;
                    skipped.Add(assignment);
                    index--;
                    continue;
                }
                Label label = element as Label;
                if (label != null && !string.IsNullOrEmpty(label.Name)) {
                    if (label is ExceptionBlockLabel)
                        break;
                    labelNames.Add(label.Name);
                    // A label maps to the element gathered most recently before it, which is the
                    // element that follows it in code order; falseLabel maps to itself.
                    targets.Add(label.Name, elements[elements.Count - 1]);
                    index--;
                    continue;
                }
                If ifElement = element as If;
                if (ifElement == null || ifElement.Nodes == null || ifElement.Nodes.Count != 1)
                    break;
                Goto gotoElement = ifElement.Nodes[0] as Goto;
                if (gotoElement == null || !labelNames.Contains(gotoElement.Label))
                    break;
                elements.Add(ifElement);
                index--;
            }

            //exit if there is no branching
            if (elements.Count == 1)
                return null;
            // Reversed into code order, so the earliest If is the root and each If's fall-through
            // is the next list entry.
            elements.Reverse();
            LanguageElement rootElement = elements[0];
            ConditionTree tree = BuildConditionTree(rootElement, elements, targets);
            if (tree == null)
                return null;

            // Everything from the root If to the end of _Result is removed and the skipped
            // assignments are appended, before ConditionTree.GetConditionSimplified builds the
            // merged expression.
            int conditionIndex = _Result.IndexOf(rootElement);
            for (int i = _Result.Count - 1; i > conditionIndex - 1; i--) {
                _Result.RemoveAt(i);
            }
            _Result.AddRange(skipped);

            return ConditionTree.GetConditionSimplified(tree, falseLabel, trueGoto, this);
        }

        /// <summary>
        /// Looks at _Result[index] for an assignment to trueExpression and returns a clone of its
        /// value. When the assignment is x = (t = v) with t identical to trueExpression, it returns
        /// a new x = v built from clones instead. Otherwise returns null.
        /// </summary>
        Expression ExtractTrueExpressionFromAssignment(Expression trueExpression, int index) {
            Assignment assignment = _Result[index] as Assignment;
            if (assignment == null)
                return null;
            if (assignment.LeftSide.IsIdenticalTo(trueExpression))
                return SmartClone(assignment.Expression) as Expression;

            AssignmentExpression leftBinary = assignment.Expression as AssignmentExpression;
            if (leftBinary == null)
                return null;
            if (!leftBinary.LeftSide.IsIdenticalTo(trueExpression))
                return null;
            return new AssignmentExpression {
                LeftSide = SmartClone(assignment.LeftSide) as Expression,
                RightSide = SmartClone(leftBinary.RightSide) as Expression
            };
        }

        Expression PopNullCoalescingExpression(Expression trueExpression) {
            // script decompiled by Reflector 5.1:
            //: class foo {
            //:  object foo() { 
            //:    object n = null; 
            //:    return n ?? new object();
            //:  }
            //: }
            //: IL code:
            //:  00 IL_0000: ldnull
            //:  01 IL_0001: stloc.0
            //:  02 IL_0002: ldloc.0
            //:  03 IL_0003: brtrue.s IL_0009
            //:  04 IL_0005: newobj instance void [mscorlib]System.Object::.ctor()
            //:  05 IL_000a: br.s IL_000b
            //:  06 IL_000b: ret

            int exprIndex = _Result.Count - 1;
            // Needs a closing label plus at least one element before it; otherwise returns null.
            if (exprIndex < 1)
                return null;

            Label valueBranchEnd = _Result[exprIndex] as Label;
            if (valueBranchEnd == null)
                return null;

            exprIndex--;
            // The optional assignment just before the label carries the fallback value; when
            // found, it replaces trueExpression.
            Expression rigthBranchTrueExpression = ExtractTrueExpressionFromAssignment(trueExpression, exprIndex);
            if (rigthBranchTrueExpression != null) {
                trueExpression = rigthBranchTrueExpression;
                exprIndex--;
            }

            // Expects the tested value to be held by an InitializedUnusedVariable; when that
            // variable has an expression, the null-test If is looked for one element further back.
            InitializedUnusedVariable unusedVariable = _Result[exprIndex] as InitializedUnusedVariable;
            if (unusedVariable == null)
                return null;
            Expression leftBranchTrueExpression = unusedVariable.Expression;
            if (leftBranchTrueExpression != null)
                exprIndex--;

            If nullTestIf = _Result[exprIndex] as If;
            if (nullTestIf == null)
                return null;

            Goto gotoToRightBranchEnd = nullTestIf.Nodes[0] as Goto;
            if (gotoToRightBranchEnd == null || gotoToRightBranchEnd.Label != valueBranchEnd.Name)
                return null;

            // Only a plain element reference identical to the held value counts as the test; any
            // mismatch returns null and leaves _Result untouched. On a match, the tail from the If
            // onward is removed and value ?? fallback is returned.
            Expression condition = nullTestIf.Condition as ElementReferenceExpression;
            if (condition == null || !condition.IsIdenticalTo(leftBranchTrueExpression))
                return null;

            _Result.RemoveFrom(exprIndex);
            return new NullCoalescingExpression(condition, trueExpression);
        }

        /// <summary>
        /// The first pass steps back over the last _CountOfConditionalBranchesInResult expression
        /// elements, also passing Ifs, Gotos and labels and collecting the labels. The second pass
        /// keeps stepping back while elements are labels or Ifs whose target from
        /// IfOptimizer.GetIfTarget is a collected label, and remembers the earliest such If. That
        /// If through the end of _Result goes to OptimizeHelper.BuildShortCircuitExpression.
        /// </summary>
        Expression PopShortCircuitExpression(Expression expression, ITypeInfo type) {
            // With fewer than two pending branch expressions there is nothing to combine, so null
            // is returned.
            if (_CountOfConditionalBranchesInResult < 2)
                return null;
            List<Label> labels = new List<Label>();
            int expressionsCount = _CountOfConditionalBranchesInResult;
            int startIndex = _Result.Count;
            while (expressionsCount > 0) {
                if (--startIndex < 0)
                    break;
                LanguageElement element = _Result[startIndex];
                Label label = element as Label;
                if (label != null)
                    labels.Add(label);
                Expression partOfExpression = element as Expression;
                if (partOfExpression != null)
                    expressionsCount--;

                if (element is If || element is Goto || label != null || partOfExpression != null)
                    continue;
                else
                    break;
            }

            If ifElement = null;
            while (true) {
                if (--startIndex < 0)
                    break;
                LanguageElement element = _Result[startIndex];
                if (element.ElementType == LanguageElementType.Label) {
                    labels.Add(element as Label);
                    continue;
                }
                If currentIf = element as If;
                if (currentIf == null)
                    break;
                Label target = IfOptimizer.GetIfTarget(currentIf, _Result) as Label;
                if (target == null || !labels.Contains(target))
                    break;
                else
                    ifElement = currentIf;
            }
            // No qualifying If means the tail has no short-circuit shape and _Result is left
            // unchanged.
            if (ifElement == null)
                return null;

            LanguageElementCollection bodyElements = new LanguageElementCollection();
            int bodyStartIndex = _Result.IndexOf(ifElement);

            for (int i = bodyStartIndex; i < _Result.Count; i++)
                bodyElements.Add(_Result[i]);
            Expression shortCircuitExpr = OptimizeHelper.BuildShortCircuitExpression(bodyElements, expression, this);

            if (shortCircuitExpr == null)
                return null;
            else {
                // The counter keeps the expressions the first pass did not reach, which is zero
                // when it passed all of them.
                _CountOfConditionalBranchesInResult = expressionsCount;
                _Result.RemoveFrom(bodyStartIndex);
                // The last body element, when it is a label, is re-added after the removal so it
                // remains in _Result.
                Label label = bodyElements[bodyElements.Count - 1] as Label;
                if (label != null)
                    _Result.Add(label);
                return shortCircuitExpr;
            }
        }

        /// <summary>
        /// True when any cached reference to leftSideDeclaration lies inside trueExpression; a null
        /// declaration or no cached references gives false.
        /// </summary>
        bool CheckTrueExpressionRefs(Expression trueExpression, object leftSideDeclaration) {
            if (leftSideDeclaration == null)
                return false;
            ExpressionList refs = _Cache.GetReferences(leftSideDeclaration);
            if (refs == null)
                return false;
            foreach (Expression reference in refs) {
                if (reference == null)
                    continue;
                if (reference.IsParentedBy(trueExpression)) {
                    return true;
                }
            }
            return false;
        }
    }
}
