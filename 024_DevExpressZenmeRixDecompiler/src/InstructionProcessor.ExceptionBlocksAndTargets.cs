/*
 * Builds a tree of language elements from a method's instruction list, then offers passes that
 * tidy such a tree. ProcessInstructions resets all per-method state and creates the variables. It
 * then runs control-flow processing and records exception-block start and end markers on the
 * instructions that open and close each try and handler range. Next it processes every instruction
 * in order and ends with an "EndOfMethod" label. The later passes prune unused declarations,
 * labels and gotos, apply normalization rules, and rewrite deferred leave statements. The leave
 * passes share _DeferredLeaves and _DeferredLeaveTargets as parallel lists, so one index selects a
 * leave and its target label.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Windows.Forms;
using Label = DevExpress.SolriNex.StructuralParser.Label;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.ControlFlow;
using DevExpress.SolriNex.StructuralParser.Parsers;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization;
using DevExpress.ZenmeRix.MetaData;
using DevExpress.ZenmeRix.MetaData.Signatures;

namespace DevExpress.ZenmeRix.Decompiler
{
	public partial class InstructionProcessor
	{
		/// <summary>
		/// Comparison used by List.Sort to order the markers attached to one instruction. Identical
		/// ranges compare equal. When one marker is an end and the other a start, the end sorts
		/// first, so a block closing at an offset comes before one opening there. Two end markers
		/// sort info1 after info2 unless IsNestedBy(info1, info2) holds. Two start markers sort
		/// info1 first unless it is nested, in which case it sorts after.
		/// </summary>
		int Nesting(ExceptionBlockInfo info1, ExceptionBlockInfo info2) {
			if(info1.BlockStart == info2.BlockStart && info1.BlockEnd == info2.BlockEnd) { return 0; }
			bool isInfo1BlockEnd = IsEndExceptionBlock(info1);
			bool isInfo2BlockEnd = IsEndExceptionBlock(info2);
			if(isInfo1BlockEnd) {
				if(isInfo2BlockEnd) {
					if(!IsNestedBy(info1, info2)) {
						return 1;
					} else {
						return -1;
					}
				}
			}
			if(!isInfo1BlockEnd && !isInfo2BlockEnd) {
				if(!IsNestedBy(info1, info2)) {
					return -1;
				} else {
					return 1;
				}
			}
			if(isInfo1BlockEnd && !isInfo2BlockEnd) { return -1; }
			if(!isInfo1BlockEnd && isInfo2BlockEnd) { return 1; }
			return 0;
		}
		/// <summary>
		/// Markers are keyed by instruction and the list is created on first use. The list is
		/// re-sorted after every add, so it always stays in Nesting order.
		/// </summary>
		void AddExceptionBlockInfo(Instruction instruction, ExceptionBlockInfo info) {
			ExceptionBlockInfoList list = null;
			if(!_ExceptionBlocks.ContainsKey(instruction)) {
				list = new ExceptionBlockInfoList();
				_ExceptionBlocks.Add(instruction, list);
			} else {
				list = _ExceptionBlocks[instruction];
			}
			list.Add(info);
			list.Sort(Nesting);
		}
		/// <summary>
		/// A null or empty class name leaves info untouched, so try ranges, which pass null, never
		/// get an exception variable. Otherwise the local variable index is taken from the first
		/// instruction of the handler range.
		/// </summary>
		void SetExceptionVariableProperties(ExceptionBlockInfo info, Instruction instruction, string exceptionClassName) {
			if(string.IsNullOrEmpty(exceptionClassName)) {
				return;
			}
			info.ExceptionClassName = exceptionClassName;
			info.LocalVariableIndex = GetLocalVariableIndex(instruction);
		}
		/// <summary>
		/// The end marker goes on the instruction at blockStart + blockLength, the first offset
		/// past the range. For example, a try at offset 0 with length 10 puts Try on the
		/// instruction at 0 and EndTry on the one at 10. If either offset matches no instruction,
		/// neither marker is added.
		/// </summary>
		void SetExceptionBlockLabel(List<Instruction> instructions, uint blockStart, uint blockLength, ExceptionBlockType blockType, string exceptionClassName) {
			Instruction start = GetNodeByOffset(blockStart, instructions);
			Instruction end = GetNodeByOffset(blockStart + blockLength, instructions);
			if(start == null || end == null) { return; }
			ExceptionBlockInfo startInfo = new ExceptionBlockInfo(blockType) { BlockStart = blockStart, BlockLength = blockLength };
			SetExceptionVariableProperties(startInfo, start, exceptionClassName);
			// Every non-try block closes with the generic EndBlock marker.
			ExceptionBlockType infoType = ExceptionBlockType.EndBlock;
			if(blockType == ExceptionBlockType.Try) {
				infoType = ExceptionBlockType.EndTry;
			}
			ExceptionBlockInfo endInfo = new ExceptionBlockInfo(infoType) { BlockStart = blockStart, BlockLength = blockLength };
			// Several handlers can report the same try range. If the start instruction already
			// holds any Try marker and the end instruction any EndTry marker, the new pair is
			// skipped. The ranges of those existing markers are not compared.
			if(blockType == ExceptionBlockType.Try) { // Try EndTry type are equal and they lead to an error for Label.
				if(_ExceptionBlocks.ContainsKey(start) && _ExceptionBlocks.ContainsKey(end)) {
					bool hasOnlyTryInStart = false;
					bool hasOnlyEndTryInEnd = false;
					ExceptionBlockInfoList startList = _ExceptionBlocks[start];
					ExceptionBlockInfoList endList = _ExceptionBlocks[end];
					foreach(ExceptionBlockInfo info in startList) {
						if(info.Type == ExceptionBlockType.Try) {
							hasOnlyTryInStart = true;
							break;
						}
					}
					foreach(ExceptionBlockInfo info in endList) {
						if(info.Type == ExceptionBlockType.EndTry) {
							hasOnlyEndTryInEnd = true;
							break;
						}
					}
					if(hasOnlyTryInStart && hasOnlyEndTryInEnd) { return; }
				}
			}
			AddExceptionBlockInfo(start, startInfo);
			AddExceptionBlockInfo(end, endInfo);
		}
		/// <summary>
		/// The try range is marked first, without a class name. The handler range follows, with its
		/// block kind mapped from handler.Type and its caught class name.
		/// </summary>
		void CreateExceptionBlock(List<Instruction> instructions, ExceptionHandlerData handler) {
			uint tryOffset = Convert.ToUInt32(handler.TryOffset);
			uint tryLength = Convert.ToUInt32(handler.TryLength);
			uint handlerOffset = Convert.ToUInt32(handler.HandlerOffset);
			uint handlerLength = Convert.ToUInt32(handler.HandlerLength);
			SetExceptionBlockLabel(instructions, tryOffset, tryLength, ExceptionBlockType.Try, null);
			SetExceptionBlockLabel(instructions, handlerOffset, handlerLength, ToExceptionBlock(handler.Type), handler.ClassName);
		}
		void CreateExceptionBlocks(List<Instruction> instructions, List<ExceptionHandlerData> handlers) {
			// A method with no handler list gets no exception markers.
			if(handlers == null) { return; }
			foreach(ExceptionHandlerData handler in handlers) {
				CreateExceptionBlock(instructions, handler);
			}
		}
		void ClearCache() {
			_Cache.Clear();
		}
		/// <summary>
		/// Clears every per-method collection so a reused processor carries nothing over from the
		/// previous method. _Cache is not cleared here; ClearCache does that separately. _Scope is
		/// only replaced when methodInfo implements IMetaDataScopeItem, otherwise it keeps its
		/// earlier value. Control flow is processed before exception markers are created, and both
		/// happen before the per-instruction loop.
		/// </summary>
		public LanguageElementCollection ProcessInstructions(IMethodInfo methodInfo, ParserLanguageID languageID) {
			_CountOfConditionalBranchesInResult = 0;
			_LocalVariablesIndex = 0;

			_Instructions = methodInfo.Instructions;
			List<IMetaDataSignature> localVariableSignatures = methodInfo.LocalVariables;
			_MethodInfo = methodInfo;
			_LanguageID = languageID;
			_Variables.Clear();
			_DataFlowStack.Clear();
			_ExceptionBlocks.Clear();
			_Result.Clear();
			_Labels.Clear();
			_InstructionLabels.Clear();
			_BranchLabels.Clear();
			_ElementReferenceTypeInfo.Clear();
			_UnhandledInstructions.Clear();
			_LocalVariableInfo.Clear();
			IMetaDataScopeItem scopeItem = methodInfo as IMetaDataScopeItem;
			if(scopeItem != null) {
				_Scope = scopeItem.Scope;
			}
			CreateVariables(localVariableSignatures);
			ProcessControlFlow(_Instructions);
			CreateExceptionBlocks(_Instructions, methodInfo.Handlers);
			for(int i = 0; i < _Instructions.Count; i++) {
				ProcessInstruction(_Instructions[i]);
			}
			// CorrectTarget and TryCreateElseStatement look for this label by name to detect the
			// end of the method.
			AddLabel(new LabelInfo("EndOfMethod", false));
			return _Result;
		}
		public List<Variable> Variables { get { return _Variables; } }
		public DeclarationCache Cache { get { return _Cache; } }
		VariableReferences LocalVariableReferences { get { return _References; } }
		public List<Instruction> UnhandledInstructions { get { return _UnhandledInstructions; } }

		/// <summary>
		/// Searches Nodes and DetailNodes recursively. Any ElementReferenceExpression with the
		/// variable's name counts as a use. Entries that are not LanguageElements are skipped, and
		/// an empty list yields true.
		/// </summary>
		bool IsUnusedVariable(Variable variable, NodeList nodes) {
			for(int i = 0; i < nodes.Count; i++) {
				LanguageElement element = nodes[i] as LanguageElement;
				if(element == null) { continue; }
				if(element is ElementReferenceExpression && element.Name == variable.Name) { return false; }
				if(!IsUnusedVariable(variable, element.Nodes) || !IsUnusedVariable(variable, element.DetailNodes)) { return false; }
			}
			return true;

		}
		/// <summary>
		/// Variables of type InitializedUnusedVariable are kept whatever their use. Each other
		/// variable with no reference anywhere in result has its declarations removed, starting
		/// from the top level with no root.
		/// </summary>
		LanguageElementCollection RemoveUnusedVariables(LanguageElementCollection result) {
			for(int i = 0; i < _Variables.Count; i++) {
				Variable variable = _Variables[i];
				if(variable is InitializedUnusedVariable) { continue; }
				if(IsUnusedVariable(variable, result)) {
					RemoveUnusedVariable(variable.Name, result, null);
				}
			}
			return result;
		}
		/// <summary>
		/// Only an initializer that is the literal null makes a declaration removable; for example
		/// "object x = null" qualifies but "int x = 0" does not.
		/// </summary>
		bool CanRemoveInitializedVariable(InitializedVariable variable) {
			if(variable == null) { return false; }
			PrimitiveExpression primitive = variable.Expression as PrimitiveExpression;
			return primitive != null && primitive.PrimitiveType == PrimitiveType.Null;
		}
		/// <summary>
		/// Depth-first: children are handled before the element itself is checked. Matches are
		/// detached through the parent element when one exists, or straight from the top-level list
		/// otherwise.
		/// </summary>
		void RemoveUnusedVariable(string varName, NodeList nodes, LanguageElement root) {
			for(int i = 0; i < nodes.Count; i++) {
				LanguageElement element = nodes[i] as LanguageElement;
				if(element.NodeCount > 0) {
					RemoveUnusedVariable(varName, element.Nodes, element);
				}
				if((element.ElementType == LanguageElementType.Variable) ||
					(CanRemoveInitializedVariable(element as InitializedVariable))) {
					if(element.Name == varName) {
						if(root != null) {
							root.RemoveNode(element);
						} else {
							nodes.Remove(element);
						}
					}
				}
			}
		}
		/// <summary>
		/// The rules are listed in this order. The inline-details rule receives a rule set built
		/// from the same normalizer.
		/// </summary>
		IEnumerable<INormalizationRule> GetNormalizationRules(SourceTreeNormalizer normalizer) {
			return new List<INormalizationRule>() {
				new MoveDeclarationNearReferenceNormalizationRule(),
				new MoveInitizationToDeclarationNormalizationRule(),
				new InlineTempsNormalizationRule(true, true, true),
				new DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization.CleanVariablesNormalizationRule(),
				new InlineDetailsDeclarationNormalizationRule(InternalRules.GetRules(normalizer)),
			};
		}
		/// <summary>
		/// The nodes are wrapped in a temporary Method because the normalizer translates a whole
		/// element. The children of the translated method are then copied into a fresh collection.
		/// </summary>
		LanguageElementCollection ApplyNormalization(LanguageElementCollection nodes) {
			SourceTreeNormalizer normalizer = new DecompilerSourceTreeNormalizer(this);
			normalizer.SetRules(GetNormalizationRules(normalizer));
			Method method = new Method();
			method.AddNodes(nodes);
			method = normalizer.Translate(method) as Method;
			LanguageElementCollection result = new LanguageElementCollection();
			foreach(LanguageElement element in method.Nodes) {
				result.Add(element);
			}
			return result;
		}
		/// <summary>
		/// Drops every label and goto whose name is not in gotoLabels, together with its children,
		/// and keeps all other elements. Children are rebuilt only when the recursive pass changed
		/// their count.
		/// </summary>
		LanguageElementCollection RemoveUnusedLabels(NodeList nodes, List<string> gotoLabels) {
			LanguageElementCollection result = new LanguageElementCollection();
			for(int i = 0; i < nodes.Count; i++) {
				LanguageElement element = nodes[i] as LanguageElement;
				if(element == null) { continue; }
				Label stepLabel = nodes[i] as Label;
				if(stepLabel != null && !gotoLabels.Contains(stepLabel.Name)) { continue; }
				Goto stepGoto = nodes[i] as Goto;
				if(stepGoto != null && !gotoLabels.Contains(stepGoto.Label)) { continue; }
				LanguageElementCollection nestedNodes = RemoveUnusedLabels(element.Nodes, gotoLabels);
				if(nestedNodes != null && nestedNodes.Count != element.Nodes.Count) {
					element.RemoveAllNodes();
					element.AddNodes(nestedNodes);
				}
				result.Add(element);
			}
			return result;
		}
		/// <summary>
		/// Collects a label only for gotos whose target OptimizeHelper can find in allNodes; at
		/// this level each label is added once. Children of a goto are not searched, while other
		/// elements are searched through both Nodes and DetailNodes.
		/// </summary>
		List<string> CollectGotoTargets(NodeList nodes, LanguageElementCollection allNodes) {
			List<string> result = new List<string>();
			for(int i = 0; i < nodes.Count; i++) {
				LanguageElement element = nodes[i] as LanguageElement;
				if(element == null) { continue; }
				Goto gotoStatement = nodes[i] as Goto;
				if(gotoStatement != null) {
					LanguageElement target = OptimizeHelper.GetGotoTarget(gotoStatement, allNodes);
					if(target != null) {
						string label = gotoStatement.Label;
						if(!string.IsNullOrEmpty(label) && !result.Contains(label)) {
							result.Add(label);
						}
					}
				} else {
					List<string> nestedGotoTargets = CollectGotoTargets(element.Nodes, allNodes);
					if(nestedGotoTargets != null && nestedGotoTargets.Count > 0) {
						result.AddRange(nestedGotoTargets);
					}
					nestedGotoTargets = CollectGotoTargets(element.DetailNodes, allNodes);
					if(nestedGotoTargets != null && nestedGotoTargets.Count > 0) {
						result.AddRange(nestedGotoTargets);
					}
				}
			}
			return result;
		}
		/// <summary>
		/// The temporary method gives top-level nodes a parent. The deferred lists are cleared so
		/// ScanForLeaves fills them for this tree only, before the deferred processing runs.
		/// </summary>
		LanguageElementCollection LeavesCleanup(LanguageElementCollection nodes) {
			Method fictiveMethod = new Method();
			fictiveMethod.AddNodes(nodes);
			_DeferredLeaves.Clear();
			_DeferredLeaveTargets.Clear();
			ScanForLeaves(null, fictiveMethod.Nodes);
			DefferedLeaveProcessing(fictiveMethod);
			nodes = OptimizeHelper.GetNodes(fictiveMethod);
			return nodes;
		}
		/// <summary>
		/// Follows a chain of deferred leaves: when the element after the target is a deferred
		/// leave, it jumps to that leave's target and repeats. A non-null result comes back only
		/// when the chain, after at least one hop, reaches a Return or the "EndOfMethod" label. For
		/// example, target L1 followed by a deferred leave to L2, with L2 followed by a Return,
		/// yields L2 and its sibling list.
		/// </summary>
		void CorrectTarget(int targetIndex, NodeList targetParentNodes, NodeList allNodes, out Label newTarget, out NodeList newTargetParentNodes) {
			newTarget = null;
			newTargetParentNodes = null;
			while(true) {
				LanguageElement next = (targetIndex + 1 < targetParentNodes.Count) ? targetParentNodes[targetIndex + 1] as LanguageElement : null;
				if(next is Label && next.Name == "EndOfMethod") { return; }
				if(next is Return) { return; }
				if(!(next is ILeaveFlowBreak)) { break; }
				ILeaveFlowBreak leaveFlowBreak = (ILeaveFlowBreak)next;
				int defferedIndex = _DeferredLeaves.IndexOf(leaveFlowBreak);
				if(defferedIndex < 0) { break; }
				newTarget = _DeferredLeaveTargets[defferedIndex] as Label;
				LanguageElement newParent = newTarget.Parent;
				NodeList nodes = newParent != null ? newParent.Nodes : allNodes;
				targetParentNodes = newTargetParentNodes = nodes;
				targetIndex = targetParentNodes.IndexOf(newTarget);
			}
			// The chain stopped at something other than a Return or the end label, so no corrected
			// target is reported.
			newTargetParentNodes = null;
			newTarget = null;
		}
		/// <summary>
		/// Gathers the positions the leave handlers need for the deferred leave at defferedIndex.
		/// An element with no parent is treated as sitting in the temporary method's top-level
		/// list, and ElementAfterTarget is null when the target is last.
		/// </summary>
		LeaveCleanupArgs GetLeaveCleanupArgs(int defferedIndex, Method fictiveMethod) {
			LeaveCleanupArgs result = new LeaveCleanupArgs();
			result.FictiveMethod = fictiveMethod;
			result.AllNodes = fictiveMethod.Nodes;
			result.LeaveGoto = _DeferredLeaves[defferedIndex];
			result.LeaveTarget = _DeferredLeaveTargets[defferedIndex] as Label;
			result.LeaveParent = ((LanguageElement)(object)result.LeaveGoto).Parent;
			result.TargetParent = result.LeaveTarget.Parent;
			result.TargetParentNodes = result.TargetParent != null ? result.TargetParent.Nodes : result.AllNodes;
			result.LeaveParentNodes = result.LeaveParent != null ? result.LeaveParent.Nodes : result.AllNodes;
			result.LeaveIndex = result.LeaveParentNodes.IndexOf((LanguageElement)result.LeaveGoto);
			result.TargetIndex = result.TargetParentNodes.IndexOf(result.LeaveTarget);
			result.ElementAfterTarget = ((result.TargetIndex + 1) < result.TargetParentNodes.Count) ? result.TargetParentNodes[result.TargetIndex + 1] as LanguageElement : null;
			return result;
		}
		/// <summary>
		/// Applies only when a Return directly follows the target label. If the node before the
		/// leave assigns to the same declaration that the Return yields (per _Cache), or if the
		/// leave and target are not separated only by handling statements, the leave is replaced by
		/// the target's nodes. Otherwise the leave is just removed. A true result always comes with
		/// shouldReturn set, while false means the next case should be tried.
		/// </summary>
		bool ProcessTargetToReturn(LeaveCleanupArgs args, out bool canRemove, out LanguageElement lastElement, out bool shouldReturn) {
			shouldReturn = false;
			canRemove = false;
			lastElement = null;
			Return nextReturn = (args.ElementAfterTarget != null) ? args.ElementAfterTarget as Return : null;
			if(nextReturn != null) {
				object nextDeclaration = _Cache.GetDeclaration(nextReturn.Expression);
				LanguageElement prevElement = (((args.LeaveIndex - 1) >= 0) && ((args.LeaveIndex - 1) < args.LeaveParentNodes.Count)) ? args.LeaveParentNodes[args.LeaveIndex - 1] as LanguageElement : null;
				Assignment assign = prevElement as Assignment;
				bool canReplaceRetWithAssign = (assign != null) && (nextDeclaration == _Cache.GetDeclaration(assign.LeftSide));
				if(canReplaceRetWithAssign || !(IsSeparatedOnlyByHandlingStatements(args.LeaveGoto, args.LeaveTarget, args.AllNodes))) {
					lastElement = ReplaceLeaveByNodes(args.LeaveGoto, args.LeaveParentNodes, args.LeaveTarget, args.TargetParentNodes);
					canRemove = CanRemoveReturn(nextReturn, args.AllNodes);
					// If the node now at the leave's index is, for example, "return x" and the
					// node before it is "x = 5", the Return becomes "return 5" and the assignment
					// is removed.
					if(canReplaceRetWithAssign) {
						Return prevReturn = args.LeaveParentNodes[args.LeaveIndex] as Return;
						if(prevReturn != null) {
							prevReturn.Expression = assign.Expression;
							SafeRemoveNode(args.LeaveParent, assign, args.LeaveParentNodes);
						}
					}
				} else {
					SafeRemoveNode(args.LeaveParent, args.LeaveGoto, args.LeaveParentNodes);
					canRemove = false;
				}
				shouldReturn = true;
				return true;
			}
			return false;
		}
		/// <summary>
		/// Applies when another leave follows the target; CorrectTarget resolves the final
		/// destination. It acts only when that destination exists and is not separated from this
		/// leave only by handling statements.
		/// </summary>
		bool ProcessTargetToLeaveFlowBreak(LeaveCleanupArgs args, out bool canRemove, out LanguageElement lastElement, out bool shouldReturn) {
			shouldReturn = false;
			canRemove = false;
			lastElement = null;
			if(args.ElementAfterTarget is ILeaveFlowBreak) {
				Label correctedTarget;
				NodeList correctedTargetParentNodes;
				CorrectTarget(args.TargetIndex, args.TargetParentNodes, args.AllNodes, out correctedTarget, out correctedTargetParentNodes);
				if((correctedTarget != null) && (correctedTargetParentNodes != null) && !IsSeparatedOnlyByHandlingStatements(args.LeaveGoto, correctedTarget, args.AllNodes)) {
					lastElement = ReplaceLeaveByNodes(args.LeaveGoto, args.LeaveParentNodes, correctedTarget, correctedTargetParentNodes);
					canRemove = CanRemoveDraggedNodes(correctedTarget, lastElement);
					shouldReturn = true;
					return true;
				}
			}
			return false;
		}
		/// <summary>
		/// Walks the ancestors of the If and stops at the first one that is not a LanguageElement.
		/// The result is true when some ancestor's next sibling is the label this goto jumps to.
		/// </summary>
		bool TargetPlacedAfterUpperParent(If parentIf, LeaveGoto gotoStatement) {
			if(parentIf == null || gotoStatement == null) return false;
			List<IElement> parentIfParents = SourceModelUtils.GetParents(parentIf);
			foreach(IElement parent in parentIfParents) {
				LanguageElement parentElement = parent as LanguageElement;
				if(parentElement == null) {
					break;
				}
				Label nextLabel = parentElement.NextSibling as Label;
				if(nextLabel != null && nextLabel.Name == gotoStatement.Label) {
					return true;
				}
			}
			return false;
		}
		/// <summary>
		/// Turns "if (c) { ...; leave L; } A; B; L:" into an if followed by "else { A; B; }". A
		/// null If makes TargetPlacedAfterUpperParent false, so parentIf is non-null past this
		/// check. When the target is not a sibling of the If, the range instead runs to the end of
		/// the If's parent.
		/// </summary>
		bool TryCreateElseStatement(LeaveCleanupArgs args) {
			LeaveGoto leaveGoto = args.LeaveGoto as LeaveGoto;
			if(leaveGoto == null) return false;
			bool targetPlacedAfterUpperParent = false;
			If parentIf = leaveGoto.GetParent(LanguageElementType.If) as If;
			if(parentIf == null || parentIf.Parent != args.TargetParent) {
				targetPlacedAfterUpperParent = TargetPlacedAfterUpperParent(parentIf, leaveGoto);
				if(!targetPlacedAfterUpperParent) return false;
			}
			LanguageElement ifParent = parentIf.Parent;
			int index = ifParent.Nodes.IndexOf(parentIf) + 1;
			int index2 = targetPlacedAfterUpperParent ? ifParent.Nodes.Count : ifParent.Nodes.IndexOf(args.LeaveTarget);
			if(index < 0 || index2 < 0) return false;
			// It gives up when the range is empty, when the node after the target is named
			// "EndOfMethod", or when the range holds only labels.
			if(index == index2) return false;
			if(index2 + 1 < ifParent.NodeCount) {
				LanguageElement elementAfterTarget = ifParent.Nodes[index2 + 1] as LanguageElement;
				if(elementAfterTarget.Name == "EndOfMethod") return false;
			}
			LanguageElementCollection range = new LanguageElementCollection();
			for(int i = index; i < index2; i++) {
				range.Add(ifParent.Nodes[i]);
			}
			if(OptimizeHelper.OnlyLabelsInTheBranch(range)) return false;
			// If the range already starts with an Else, only the leave is removed. Otherwise the
			// range moves into a new Else placed right after the If, followed by a copy of the
			// target label.
			if(range[0].ElementType != LanguageElementType.Else) {
				Else elseElement = new Else();
				ifParent.RemoveNodes(range);
				ifParent.InsertNode(index, elseElement);
				ifParent.InsertNode(index + 1, args.LeaveTarget.Clone() as Label);
				elseElement.AddNodes(range);
			}
			SafeRemoveNode(args.LeaveParent, args.LeaveGoto, args.LeaveParentNodes);
			return true;
		}
		/// <summary>
		/// Handles a leave that is the last child of a for, do-while or while body. shouldReturn
		/// reports that the leave was dealt with. The return value is true only when
		/// ReplaceLeaveByNodes produced lastElement.
		/// </summary>
		bool ProcessEndingLeaveFlowBreak(LeaveCleanupArgs args, out bool canRemove, out LanguageElement lastElement, out bool shouldReturn) {
			shouldReturn = false;
			canRemove = false;
			lastElement = null;
			if((args.LeaveIndex == args.LeaveParentNodes.Count - 1) && (args.LeaveParent != null)) {
				if((args.LeaveParent.ElementType == LanguageElementType.For)
					|| (args.LeaveParent.ElementType == LanguageElementType.DoWhile)
					|| (args.LeaveParent.ElementType == LanguageElementType.While)) {
					if(!IsSeparatedOnlyByHandlingStatements(args.LeaveGoto, args.LeaveTarget, args.AllNodes)) {
						if(TryCreateElseStatement(args)) {
							canRemove = false;
							shouldReturn = true;
							return false;
						}
						// When the element after the target is an ancestor of the loop holding the
						// leave, the jump is taken to fall through naturally and the leave is
						// simply removed.
						int nextTargetIndex = args.TargetIndex;
						LanguageElement nextTarget = (((nextTargetIndex + 1) < args.TargetParentNodes.Count) ? args.TargetParentNodes[nextTargetIndex + 1] as LanguageElement : null);
						if((nextTarget != null) && (GetParents(args.LeaveParent).Contains(nextTarget))) {
							SafeRemoveNode(args.LeaveParent, args.LeaveGoto, args.LeaveParentNodes);
							canRemove = false;
							shouldReturn = true;
							return false;
						}
						lastElement = ReplaceLeaveByNodes(args.LeaveGoto, args.LeaveParentNodes, args.LeaveTarget, args.TargetParentNodes);
						canRemove = CanRemoveDraggedNodes(args.LeaveTarget, lastElement);
						shouldReturn = true;
						return true;
					} else {
						// The leave and target are separated only by handling statements, so the
						// leave is dropped without moving any nodes.
						canRemove = CanRemoveDraggedNodes(args.LeaveTarget, null);
						SafeRemoveNode(args.LeaveParent, args.LeaveGoto, args.LeaveParentNodes);
						shouldReturn = true;
						return false;
					}
				}
			}
			return false;
		}
		/// <summary>
		/// Acts on any leave that is not a LeaveContinue and has a parent. It removes the leave
		/// when the element after the target is one of its ancestors, and otherwise inlines the
		/// target's nodes in its place.
		/// </summary>
		bool ProcessLeaveContinue(LeaveCleanupArgs args, out bool canRemove, out LanguageElement lastElement, out bool shouldReturn) {
			shouldReturn = false;
			canRemove = false;
			lastElement = null;
			if(!(args.LeaveGoto is LeaveContinue) && (args.LeaveParent != null)) {
				int nextTargetIndex = args.TargetIndex;
				LanguageElement nextTarget = (((nextTargetIndex + 1) < args.TargetParentNodes.Count) ? args.TargetParentNodes[nextTargetIndex + 1] as LanguageElement : null);
				if((nextTarget != null) && (GetParents(args.LeaveParent).Contains(nextTarget))) {
					SafeRemoveNode(args.LeaveParent, args.LeaveGoto, args.LeaveParentNodes);
					canRemove = false;
					shouldReturn = true;
					return false;
				}
				lastElement = ReplaceLeaveByNodes(args.LeaveGoto, args.LeaveParentNodes, args.LeaveTarget, args.TargetParentNodes);
				canRemove = CanRemoveDraggedNodes(args.LeaveTarget, lastElement);
				shouldReturn = true;
				return true;
			}
			return false;
		}
	}
}
