/*
 * Rebuilds source-like syntax trees for methods, events and properties from metadata and processed
 * instructions, and holds the helper types used while doing so. GetMethod clears the cache,
 * processes the instructions, marks the method unsafe when pinned locals exist, runs
 * OptimizeSyntaxTree and attaches the result to the element built from metadata.
 * OptimizeSyntaxTree runs a fixed sequence of passes between OptimizeHelper.BeginOptimize and
 * EndOptimize, which receive the processor's variables, references and caches. One pass restores
 * string switches: three Retrieve methods walk backwards from a switch over the if statements
 * before it, and CollapseDetailImplementationToSwitch removes those statements and rewrites the
 * cases.
 */
namespace DevExpress.ZenmeRix.Decompiler {
    using System;
    using System.Collections.Generic;
    using DevExpress.SolriNex.StructuralParser;
    using DevExpress.ZenmeRix.MetaData;
    using System.Collections;
    using System.Diagnostics;
    using Switch = DevExpress.SolriNex.StructuralParser.Switch;
    using System.Reflection;

    public partial class InstructionProcessor {
        private class ExceptionBlockInfoList : List<ExceptionBlockInfo> {}
        /// <summary>
        /// Pairs a candidate variable name with the kind of evidence it came from.
        /// </summary>
        private class VariableNameSuggestion{
            internal VariableNameSuggestion(string name, VariableSuggestionType type){
                Name = name;
                Type = type;
            }

            internal string Name;
            internal VariableSuggestionType Type;

        }
        private enum VariableSuggestionType{
            Type = 1,
            MemberAssignment = 2,
            LoopIterator = 3,
            UsageContext = 4,
            Pdb = 5,
            Argument = 6
        }
        /// <summary>
        /// Records one candidate fixed block: its expression, the root whose Nodes hold Start, the
        /// range End, and any assignment or wrapping try around it.
        /// </summary>
        private class FixedInfo{
            public Expression Expression { get; set; }
            public LanguageElement Root { get; set; }
            public LanguageElement Start { get; set; }
            public int NodesStartOffset { get; set; }
            public LanguageElement End { get; set; }
            public LanguageElement EndingZeroAssignment { get; set; }
            public bool WrappedInTryFinally { get; set; }
            public LanguageElement WrappingTry { get; set; }
        }
        /// <summary>
        /// Orders fixed blocks by descending position of Start within Root.Nodes, so blocks later
        /// in their parent come first. Null entries sort before non-null ones.
        /// </summary>
        private class FixedComparer : IComparer<FixedInfo> {
            public int Compare(FixedInfo x, FixedInfo y) {
                FixedInfo xx = x;
                FixedInfo yy = y;
                if(xx == null && yy == null)
                    return 0;
                if(xx == null)
                    return -1;
                if(yy == null)
                    return 1;
                // Equal positions fall through and return 1, so two blocks never compare as equal.
                if(xx.Root.Nodes.IndexOf(xx.Start) > yy.Root.Nodes.IndexOf(yy.Start))
                    return -1;
                return 1;
            }
        }
        /// <summary>
        /// Groups the state about one leave jump and its target label: their parents, the parents'
        /// node lists, and the indexes within those lists.
        /// </summary>
        private class LeaveCleanupArgs {
            public Method FictiveMethod;
            public NodeList AllNodes;
            public ILeaveFlowBreak LeaveGoto;
            public Label LeaveTarget;
            public LanguageElement LeaveParent;
            public LanguageElement TargetParent;
            public NodeList TargetParentNodes;
            public NodeList LeaveParentNodes;
            public int LeaveIndex;
            public int TargetIndex;
            public LanguageElement ElementAfterTarget;
        }
        public class LabelInfo{
            string _Name;
            bool _IsSwitch;
            bool _IsSwitchDefault;
            public LabelInfo(string name, bool isSwitch){
                this._Name = name;
                this._IsSwitch = isSwitch;
            }
            public string Name {
                get { return _Name; }
                set { _Name = value; }
            }
            public bool IsSwitch {
                get { return _IsSwitch; }
                set { _IsSwitch = value; }
            }
            public bool IsSwitchDefault {
                get { return _IsSwitchDefault; }
                set { _IsSwitchDefault = value; }
            }
        }
        /// <summary>
        /// Matches the statement before the switch against if (!x.TryGetValue(key, out v)), where v
        /// has the switch variable's name, and returns the key argument. Index is moved onto the
        /// examined node, so the next Retrieve call searches before it.
        /// </summary>
        Expression RetrieveKeyReference(LanguageElement parent, ElementReferenceExpression switchVariable, ref int index) {
            index = SkipLabels(parent.Nodes, index - 1);
            // The bounds check turns a failed label skip or an empty parent into a null match
            // instead of an indexing error.
            If ifStatement = index >= 0 && index < parent.Nodes.Count ? parent.Nodes[index] as If : null;
            if(ifStatement == null)
                return null;
            LogicalInversion condition = ifStatement.Condition as LogicalInversion;
            if(condition == null)
                return null;
            MethodCallExpression tryGetCall = condition.Expression as MethodCallExpression;
            if(tryGetCall == null || tryGetCall.Name != "TryGetValue")
                return null;
            // Arguments[1] is the out argument, which must refer to the same variable the switch
            // tests.
            ArgumentDirectionExpression dictionaryArgument = tryGetCall.Arguments[1] as ArgumentDirectionExpression;
            if(dictionaryArgument == null || dictionaryArgument.Expression == null || dictionaryArgument.Expression.Name != switchVariable.Name)
                return null;
            return tryGetCall.Arguments[0];
        }
        /// <summary>
        /// Matches an if (x != null) block of Add(a, b) calls that fill the lookup table. The
        /// result maps the name of each second argument to the first argument. For example,
        /// Add("red", 0) and Add("blue", 1) give { "0": "red", "1": "blue" }.
        /// </summary>
        Dictionary<string, Expression> RetrieveStringDictionary(LanguageElement parent, ref int index) {
            index = SkipLabels(parent.Nodes, index - 1);
            If ifStatement = index >= 0 && index < parent.Nodes.Count ? parent.Nodes[index] as If : null;
            if(ifStatement == null)
                return null;
            RelationalOperation dictionaryNullTest = ifStatement.Condition as RelationalOperation;
            if(dictionaryNullTest == null || dictionaryNullTest.RelationalOperator != RelationalOperator.NotEqual || !IsNullExpression(dictionaryNullTest.RightSide))
                return null;
            Dictionary<string, Expression> dictionary = new Dictionary<string, Expression>();
            // Collection stops at the first statement that is not a two-argument Add, so the table
            // holds only the leading run of Add calls.
            foreach(LanguageElement node in ifStatement.Nodes) {
                MethodCall methodCall = node as MethodCall;
                if(methodCall == null || methodCall.Qualifier.Name != "Add" || methodCall.ArgumentsCount != 2)
                    break;
                // Dictionary.Add throws ArgumentException if two calls use the same second
                // argument name.
                dictionary.Add(methodCall.Arguments[1].Name, methodCall.Arguments[0]);
            }
            return dictionary;
        }
        /// <summary>
        /// Matches if ((keyReference = e) != null) and returns e, the string the original switch
        /// tested.
        /// </summary>
        Expression RetrieveStringKeyReference(LanguageElement parent, Expression keyReference, ref int index) {
            index = SkipLabels(parent.Nodes, index - 1);
            If ifStatement = index >= 0 && index < parent.Nodes.Count ? parent.Nodes[index] as If : null;
            if(ifStatement == null)
                return null;
            RelationalOperation nullTest = ifStatement.Condition as RelationalOperation;
            if(nullTest == null || nullTest.RelationalOperator != RelationalOperator.NotEqual || !IsNullExpression(nullTest.RightSide))
                return null;
            // Parentheses are stripped so that (k = s) != null still matches as an assignment.
            AssignmentExpression keyAssignment = OptimizeHelper.ExtractFromParens(nullTest.LeftSide) as AssignmentExpression;
            if(keyAssignment == null || keyAssignment.LeftSide.Name != keyReference.Name)
                return null;
            return keyAssignment.RightSide;
        }
        /// <summary>
        /// Applies the three matches in reverse source order, each starting before the previous
        /// hit. Example: with nodes [A, assignTest, tableFill, tryGet, switch], the switch is at 4,
        /// so the matches land on 3, 2 and 1, and startIndex becomes 1. Null is returned with
        /// startIndex -1 if any match fails.
        /// </summary>
        Dictionary<string, Expression> CheckStringDictionaryInitialization(Switch switchStatement, out Expression stringKey, out int startIndex) {
            startIndex = -1;
            stringKey = null;
            LanguageElement parent = switchStatement.Parent;
            if (parent == null)
                return null;
            ElementReferenceExpression key = switchStatement.Expression as ElementReferenceExpression;
            if(key == null)
                return null;
            int switchIndex = parent.Nodes.IndexOf(switchStatement);
            if(switchIndex < 0)
                return null;
            Expression keyReference = RetrieveKeyReference(parent, key, ref switchIndex);
            Dictionary<string, Expression> dictionary = RetrieveStringDictionary(parent, ref switchIndex);
            // An empty table is rejected because there would be no case values to map back to
            // strings.
            if (dictionary == null || dictionary.Count == 0)
                return null;
            stringKey = RetrieveStringKeyReference(parent, keyReference, ref switchIndex);
            if(stringKey == null)
                return null;
            startIndex = switchIndex;
            return dictionary;
        }
        /// <summary>
        /// Deletes the matched statements from startIndex up to the switch, makes the switch test
        /// keyReference, and replaces each non-default case value with the string looked up by that
        /// value's name.
        /// </summary>
        void CollapseDetailImplementationToSwitch(Switch switchStatement, Expression keyReference, Dictionary<string, Expression> keys, int startIndex) {
            if (keys == null || keyReference == null || startIndex < 0)
                return;
            LanguageElement parent = switchStatement.Parent;
            if (parent == null)
                return;
            int switchIndex = parent.Nodes.IndexOf(switchStatement);
            if (switchIndex < 0)
                return;
            // The nodes are collected before removal, so the indexes used in the loop stay valid
            // while it runs.
            LanguageElementCollection toShift = new LanguageElementCollection();
            for(int i = startIndex; i < switchIndex; i++) {
                toShift.Add(parent.Nodes[i]);
            }
            parent.RemoveNodes(toShift);
            switchStatement.Expression = keyReference;
            foreach(LanguageElement element in switchStatement.Nodes) {
                Case caseStatement = element as Case;
                // keys throws KeyNotFoundException for a case value that had no matching Add call.
                if(caseStatement != null && !caseStatement.IsDefault)
                    caseStatement.Expression = keys[caseStatement.Expression.Name];
            }
        }

        /// <summary>
        /// Wraps the nodes in a temporary Method so FindSwitch has one root to search. Each switch
        /// found is then checked and collapsed, and the method's possibly shortened node list is
        /// returned.
        /// </summary>
        LanguageElementCollection OptimizeStringSwitch(LanguageElementCollection nodes) {
            Method fictiveMethod = new Method();
            fictiveMethod.AddNodes(nodes);
            foreach(Switch switchStatement in FindSwitch(fictiveMethod)) {
                Expression key = null;
                int start = -1;
                Dictionary<string, Expression> dictionary = CheckStringDictionaryInitialization(switchStatement, out key, out start);
                CollapseDetailImplementationToSwitch(switchStatement, key, dictionary, start);
            }
            return LanguageElementCollection.FromNodeList(fictiveMethod.Nodes);
        }

        /// <summary>
        /// Runs the passes in order, each taking the previous pass's output.
        /// </summary>
        internal LanguageElementCollection OptimizeSyntaxTree(LanguageElementCollection nodes) {
            try {
                OptimizeHelper.BeginOptimize(_Variables, _References, _Cache, _ElementReferenceTypeInfo, this);
                LanguageElementCollection resultedNodes = nodes;
                PrepareUnoptimizedNodes(resultedNodes);
                resultedNodes = OptimizeHelper.OptimizeTree(resultedNodes, OptimizeHelper.Cache);
                resultedNodes = OptimizeStringSwitch(resultedNodes);
                resultedNodes = LeavesCleanup(resultedNodes);
                resultedNodes = FindFixedBlocks(resultedNodes);
                RenameLocalVariables();
                resultedNodes = FindUsingOrForeachBlocks(resultedNodes);
                resultedNodes = OptimizeDelegateInitialization(resultedNodes, OptimizeHelper.Cache);
                resultedNodes = FindLocks(resultedNodes);
                resultedNodes = ApplyNormalization(resultedNodes);
                resultedNodes = CleanupGotosAndLabels(resultedNodes);
                resultedNodes = RemoveUnusedVariables(resultedNodes);
                resultedNodes = ReverseIfElseBlocks(resultedNodes);
                resultedNodes = OptimizeIfElseBlocks(resultedNodes);
                return resultedNodes;
            }
            finally {
                // The finally block ends the optimize session even when a pass throws.
                OptimizeHelper.EndOptimize();
            }
        }
        /// <summary>
        /// Used by GetMethod: any pinned local makes the method unsafe.
        /// </summary>
        bool HasPinnedLocalVariables() {
            foreach (Variable variable in _Variables)
                if (variable is PinnedVariable)
                    return true;
            return false;
        }
        /// <summary>
        /// Builds the method element from metadata, then fills its body. Any exception inside the
        /// try is swallowed, and the element is returned as far as it was built, possibly without a
        /// body.
        /// </summary>
        public LanguageElement GetMethod(IMethodInfo info, ParserLanguageID languageID, string assemblyPath) {
            AssemblyPath = assemblyPath;
            var methodInfoMap = new Dictionary<LanguageElement, IMetaDataInfo>();
            LanguageElement method = MetaDataHelper.GetLanguageElement(info, methodInfoMap);
            try {
                // The cache is cleared before processing, so data from an earlier call is not
                // reused.
                ClearCache();
                
                LanguageElementCollection instructions = ProcessInstructions(info, languageID);
                if (method is Method)
                    if (HasPinnedLocalVariables())
                        if (method is Method)
                            ((Method)method).IsUnsafe = true;
                instructions = OptimizeSyntaxTree(instructions);
                // A null element still goes through processing and optimization. Only the attach
                // step is skipped.
                if (method == null)
                    return null;
                method.AddNodes(instructions);
                // Each top-level node is explicitly re-parented to the method after AddNodes.
                foreach (LanguageElement element in instructions)
                    element.SetParent(method);
                AddCacheInfo(methodInfoMap);
            }
            catch {
            }
            return method;
        }
        public Event GetEvent(IEventInfo info, ParserLanguageID languageID, string assemblyPath) {
            AssemblyPath = assemblyPath;
            var eventInfoMap = new Dictionary<LanguageElement, IMetaDataInfo>();
            Event eventElement = MetaDataHelper.GetLanguageElement(info, eventInfoMap) as Event;
            if(eventElement == null)
                return null;
            try {
                ClearCache();
                AddEventMethod(info.AddMethod, languageID, eventElement.Adder);
                AddEventMethod(info.RemoveMethod, languageID, eventElement.Remover);
                AddCacheInfo(eventInfoMap);
            }
            catch {
            }
            return eventElement;
        }
        /// <summary>
        /// Same shape as GetEvent, but fills the getter and then the setter. Exceptions are
        /// swallowed and the property is returned as built so far.
        /// </summary>
        public Property GetProperty(IPropertyInfo info, ParserLanguageID languageID, string assemblyPath) {
            AssemblyPath = assemblyPath;
            var propertyInfoMap = new Dictionary<LanguageElement, IMetaDataInfo>();
            Property property = MetaDataHelper.GetLanguageElement(info, propertyInfoMap) as Property;
            if(property == null)
                return null;
            try {
                ClearCache();
                AddPropertyAccessor(info.GetMethod, languageID, property.Getter);
                AddPropertyAccessor(info.SetMethod, languageID, property.Setter);
                AddCacheInfo(propertyInfoMap);
            } catch {
            }
            return property;
        }
        public bool UsePDBSymbols {
            get { return _UsePDBSymbols; }
            set { _UsePDBSymbols = value; }
        }
        public bool DecompileAnonymousMethods {
            get { return _DecompileAnonymousMethods; }
            set { _DecompileAnonymousMethods = value; }
        }
    }
}
