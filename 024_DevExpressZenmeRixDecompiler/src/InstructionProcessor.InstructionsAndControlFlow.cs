#region Using Directives

using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.MetaData;
using System;
using System.Collections;
using System.Collections.Generic;
using System.Reflection;

#endregion

namespace DevExpress.ZenmeRix.Decompiler
{
	public partial class InstructionProcessor
	{
		/// <summary>
		/// Labels are emitted before the instruction's own code, so a goto lands ahead of the
		/// target's statement. Instruction types with no case are collected in
		/// `_UnhandledInstructions` instead of raising, and processing continues.
		/// </summary>
		private void ProcessInstruction(Instruction instruction)
		{
			AddExceptionBlockLabelIfNeeded(instruction);
			// Only instructions recorded as branch or switch targets by `ProcessControlFlow` have
			// an entry here.
			if (_InstructionLabels.ContainsKey(instruction))
			{
				AddLabel(instruction);
			}
			switch (instruction.InstructionType)
			{
				case InstructionType.Ldc_I4:
				case InstructionType.Ldc_I4_0:
				case InstructionType.Ldc_I4_1:
				case InstructionType.Ldc_I4_2:
				case InstructionType.Ldc_I4_3:
				case InstructionType.Ldc_I4_4:
				case InstructionType.Ldc_I4_5:
				case InstructionType.Ldc_I4_6:
				case InstructionType.Ldc_I4_7:
				case InstructionType.Ldc_I4_8:
				case InstructionType.Ldc_I4_M1:
				case InstructionType.Ldc_I4_S:
					{
						ProcessIntPrimitive(instruction);
						break;
					}
				case InstructionType.Ldc_I8:
					{
						// The cast is an unboxing cast, so `Argument` must be boxed exactly as a
						// `long`, or an `InvalidCastException` is thrown; the same holds for the
						// `double`, `float` and `string` cases below.
						_DataFlowStack.Push(GetPrimitiveExpression((long)instruction.Argument, PrimitiveType.Long));
						break;
					}
				case InstructionType.Ldc_R8:
					{
						_DataFlowStack.Push(GetPrimitiveExpression((double)instruction.Argument, PrimitiveType.Double));
						break;
					}
				case InstructionType.Ldc_R4:
					{
						_DataFlowStack.Push(GetPrimitiveExpression((float)instruction.Argument, PrimitiveType.Float));
						break;
					}
				case InstructionType.Ldstr:
					{
						_DataFlowStack.Push(GetPrimitiveExpression((string)instruction.Argument, PrimitiveType.String));
						break;
					}
				case InstructionType.Ldnull:
					{
						_DataFlowStack.Push(GetPrimitiveExpression(null, PrimitiveType.Null));
						break;
					}
				case InstructionType.Stloc_0:
				case InstructionType.Stloc_1:
				case InstructionType.Stloc_2:
				case InstructionType.Stloc_3:
				case InstructionType.Stloc_S:
				case InstructionType.Stloc:
					{
						ProcessLocalAssignment(instruction);
						break;
					}
				case InstructionType.Starg_S:
				case InstructionType.Starg:
					{
						ProcessArgumentAssigment(instruction);
						break;
					}
				case InstructionType.Ldloc:
				case InstructionType.Ldloc_0:
				case InstructionType.Ldloc_1:
				case InstructionType.Ldloc_2:
				case InstructionType.Ldloc_3:
				case InstructionType.Ldloc_S:
					{
						ProcessLocalReference(instruction);
						break;
					}
				case InstructionType.Ret:
					{
						ProcessReturn(instruction);
						break;
					}
				case InstructionType.Ldflda:
				case InstructionType.Ldsfld:
				case InstructionType.Ldfld:
				case InstructionType.Ldsflda:
					{
						ProcessFieldReference(instruction);
						break;
					}
				case InstructionType.Stfld:
				case InstructionType.Stsfld:
					{
						ProcessFieldAssignment(instruction);
						break;
					}
				case InstructionType.Ceq:
				case InstructionType.Cgt:
				case InstructionType.Cgt_Un:
				case InstructionType.Clt:
				case InstructionType.Clt_Un:
					{
						ProcessRelationalOperation(instruction);
						break;
					}
				case InstructionType.Br_S:
				case InstructionType.Br:
					{
						ProcessUnconditionalGoto(instruction);
						break;
					}
				case InstructionType.Brfalse:
				case InstructionType.Brtrue:
				case InstructionType.Brfalse_S:
				case InstructionType.Brtrue_S:
					{
						ProcessBrBoolean(instruction);
						break;
					}
				case InstructionType.Beq:
				case InstructionType.Bge:
				case InstructionType.Bge_Un:
				case InstructionType.Bge_Un_S:
				case InstructionType.Bge_S:
				case InstructionType.Bgt:
				case InstructionType.Bgt_Un:
				case InstructionType.Bgt_Un_S:
				case InstructionType.Bgt_S:
				case InstructionType.Ble:
				case InstructionType.Ble_Un:
				case InstructionType.Ble_Un_S:
				case InstructionType.Ble_S:
				case InstructionType.Blt:
				case InstructionType.Blt_Un:
				case InstructionType.Blt_Un_S:
				case InstructionType.Blt_S:
				case InstructionType.Bne_Un:
				case InstructionType.Beq_S:
				case InstructionType.Bne_Un_S:
					{
						ProcessConditionalBreak(instruction);
						break;
					}
				case InstructionType.Add:
				case InstructionType.Add_Ovf:
				case InstructionType.Add_Ovf_Un:
				case InstructionType.And:
				case InstructionType.Div:
				case InstructionType.Div_Un:
				case InstructionType.Mul:
				case InstructionType.Mul_Ovf:
				case InstructionType.Mul_Ovf_Un:
				case InstructionType.Or:
				case InstructionType.Rem:
				case InstructionType.Rem_Un:
				case InstructionType.Shl:
				case InstructionType.Shr:
				case InstructionType.Shr_Un:
				case InstructionType.Sub:
				case InstructionType.Sub_Ovf:
				case InstructionType.Sub_Ovf_Un:
				case InstructionType.Xor:
					{
						ProcessBinaryOperatorExpression(instruction);
						break;
					}
				case InstructionType.Ldarg:
				case InstructionType.Ldarg_0:
				case InstructionType.Ldarg_1:
				case InstructionType.Ldarg_2:
				case InstructionType.Ldarg_3:
				case InstructionType.Ldarg_S:
				case InstructionType.Ldarga_S:
				case InstructionType.Ldarga:
					{
						ProcessParameterReference(instruction);
						break;
					}
				case InstructionType.Call:
				case InstructionType.Newobj:
				case InstructionType.Callvirt:
					{
						ProcessMethodCall(instruction);
						break;
					}
				case InstructionType.Ldftn:
				case InstructionType.Ldvirtftn:
					{
						ProcessMethodReference(instruction);
						break;
					}
				case InstructionType.Newarr:
					{
						ProcessArrayCreateExpression(instruction);
						break;
					}
				case InstructionType.Stelem:
				case InstructionType.Stelem_I1:
				case InstructionType.Stelem_I2:
				case InstructionType.Stelem_I4:
				case InstructionType.Stelem_I8:
				case InstructionType.Stelem_Ref:
				case InstructionType.Stelem_R4:
				case InstructionType.Stelem_R8:
				case InstructionType.Stelem_I:
					{
						ProcessArrayElementAssigment(instruction);
						break;
					}
				case InstructionType.Ldelem:
				case InstructionType.Ldelem_I:
				case InstructionType.Ldelem_I1:
				case InstructionType.Ldelem_I2:
				case InstructionType.Ldelem_I4:
				case InstructionType.Ldelem_I8:
				case InstructionType.Ldelem_R4:
				case InstructionType.Ldelem_R8:
				case InstructionType.Ldelem_Ref:
				case InstructionType.Ldelem_U1:
				case InstructionType.Ldelem_U2:
				case InstructionType.Ldelem_U4:
					{
						// No instruction is passed, so the element type that the `Ldelem_*`
						// variants encode is not used here.
						ProcessGetArrayElement();
						break;
					}
				case InstructionType.Castclass:
				case InstructionType.Isinst:
					{
						ProcessTypeCastExpression(instruction);
						break;
					}
				case InstructionType.InlineSwitch:
					{
						ProcessInlineSwitch(instruction);
						break;
					}
				case InstructionType.Throw:
					{
						ProcessThrow();
						break;
					}
				case InstructionType.Pop:
					{
						ProcessExpressionToStatement();
						break;
					}
				case InstructionType.Ldlen:
					{
						ProcessArrayLength();
						break;
					}
				case InstructionType.Ldloca_S:
				case InstructionType.Ldloca:
					{
						ProcessAdressOfExpression(instruction);
						break;
					}
				case InstructionType.Dup:
					{
						DuplicateTopStackItem();
						break;
					}
				case InstructionType.Conv_Ovf_I_Un:
				case InstructionType.Conv_Ovf_I1:
				case InstructionType.Conv_Ovf_I1_Un:
				case InstructionType.Conv_Ovf_I2:
				case InstructionType.Conv_Ovf_I2_Un:
				case InstructionType.Conv_Ovf_I4:
				case InstructionType.Conv_Ovf_I4_Un:
				case InstructionType.Conv_Ovf_I8:
				case InstructionType.Conv_Ovf_I8_Un:
				case InstructionType.Conv_Ovf_U_Un:
				case InstructionType.Conv_Ovf_U1:
				case InstructionType.Conv_Ovf_U1_Un:
				case InstructionType.Conv_Ovf_U2:
				case InstructionType.Conv_Ovf_U2_Un:
				case InstructionType.Conv_Ovf_U4:
				case InstructionType.Conv_Ovf_U4_Un:
				case InstructionType.Conv_Ovf_U8:
				case InstructionType.Conv_Ovf_U8_Un:
					{
						// Overflow-checked conversions are routed through the same cast handler as
						// `Castclass`/`Isinst`, while the unchecked `Conv_*` forms fall into the
						// no-op group below.
						ProcessTypeCastExpression(instruction);
						break;
					}
				case InstructionType.Arglist:
					{
						ProcessArgList();
						break;
					}
				case InstructionType.Ldtoken:
					{
						ProcessLdToken(instruction);
						break;
					}
				case InstructionType.Leave:
				case InstructionType.Leave_S:
					{
						ProcessLeave(instruction);
						break;
					}
				case InstructionType.Ldind_I1:
				case InstructionType.Ldind_U1:
				case InstructionType.Ldind_I2:
				case InstructionType.Ldind_U2:
				case InstructionType.Ldind_I4:
				case InstructionType.Ldind_U4:
				case InstructionType.Ldind_I8:
				case InstructionType.Ldind_I:
				case InstructionType.Ldind_R4:
				case InstructionType.Ldind_R8:
				case InstructionType.Ldind_Ref:
					{
						// `Ldind_*` reads through an address; the pushed expression is whatever
						// `GetPointerDereferenceIfNeeded` builds from the popped address.
						ProcessGetUnsafeArrayElement(instruction);
						break;
					}
				case InstructionType.Stind_Ref:
				case InstructionType.Stind_I1:
				case InstructionType.Stind_I2:
				case InstructionType.Stind_I4:
				case InstructionType.Stind_I8:
				case InstructionType.Stind_R4:
				case InstructionType.Stind_R8:
				case InstructionType.Stind_I:
					{
						ProcessSetUnsafeArrayElement(instruction);
						break;
					}
				case InstructionType.Neg:
					{
						ProcessNegation();
						break;
					}
				case InstructionType.Not:
					{
						ProcessBitwiseInversion();
						break;
					}
				case InstructionType.Ldelema:
					{
						ProcessGetArrayElementAdress();
						break;
					}
				case InstructionType.Rethrow:
					{
						ProcessRethrow();
						break;
					}
				case InstructionType.Stobj:
					{
						ProcessValueTypeAssignment();
						break;
					}
				case InstructionType.Initobj:
					{
						ProcessValueTypeInitialization(instruction);
						break;
					}
				case InstructionType.Localloc:
					{
						ProcessUnmanagedArrayCreation();
						break;
					}
				case InstructionType.Unbox_Any:
					{
						ProcessUnboxAny(instruction);
						break;
					}
				case InstructionType.Mkrefany:
					{
						ProcessMakeref();
						break;
					}
				case InstructionType.Sizeof:
					{
						ProcessSizeOf(instruction);
						break;
					}
				// These leave the stack untouched, so a converted, boxed or prefixed value passes
				// through as the same expression it already was.
				case InstructionType.Nop:
				case InstructionType.Conv_I1:
				case InstructionType.Conv_I2:
				case InstructionType.Conv_I4:
				case InstructionType.Conv_I8:
				case InstructionType.Conv_R4:
				case InstructionType.Conv_R8:
				case InstructionType.Conv_U4:
				case InstructionType.Conv_U8:
				case InstructionType.Ldobj:
				case InstructionType.Conv_R_Un:
				case InstructionType.Box:
				case InstructionType.Conv_U2:
				case InstructionType.Conv_U1:
				case InstructionType.Conv_I:
				case InstructionType.Conv_Ovf_I:
				case InstructionType.Conv_Ovf_U:
				case InstructionType.Endfinally:
				case InstructionType.Conv_U:
				case InstructionType.Volatile:
				case InstructionType.Constrained:
				case InstructionType.Refanytype:
				case InstructionType.Readonly:
					{
						break;
					}
				default:
					{
						_UnhandledInstructions.Add(instruction);
						break;
					}
			}
		}

		/// <summary>
		/// Rethrow takes nothing from the stack, so the statement is a `Throw` built without an
		/// operand.
		/// </summary>
		private void ProcessRethrow()
		{
			AddStatement(new Throw());
		}
		/// <summary>
		/// Builds the element access first, then wraps it, turning `arr[i]` into `&amp;arr[i]` on
		/// the stack.
		/// </summary>
		private void ProcessGetArrayElementAdress()
		{
			ProcessGetArrayElement();
			Expression expression = _DataFlowStack.Pop();
			_DataFlowStack.Push(new AddressOfExpression(expression));
		}
		/// <summary>
		/// The value is popped before the address because `Stind` leaves the value above the
		/// address on the IL stack; swapping the pops would assign the address to the value.
		/// </summary>
		private void ProcessSetUnsafeArrayElement(Instruction instruction)
		{
			Expression value = PopExpression(null);
			Expression target = GetPointerDereferenceIfNeeded(instruction);
			AddStatement(CreateAssigment(target, value));
		}
		/// <summary>
		/// Resolves the expression's declaration through `_Cache`; a null reference, or one that
		/// does not resolve to a parameter, yields `false`.
		/// </summary>
		private bool IsOutParameterReference(Expression reference)
		{
			if (reference == null)
			{
				return false;
			}
			IParameterInfo parameter = _Cache.GetDeclaration(reference) as IParameterInfo;
			if (parameter == null)
			{
				return false;
			}
			return parameter.IsOut;
		}
		/// <summary>
		/// For Ldind/Stind, the popped address becomes *address. An out parameter is returned bare
		/// because C# assigns through it without a dereference, and &amp;x gives x itself (this._Point.X++).
		/// </summary>
		private Expression GetPointerDereferenceIfNeeded(Instruction instruction)
		{
			// Pops the address operand that the `Ldind`/`Stind` instruction consumes.
			Expression expression = _DataFlowStack.Pop();
			if (IsOutParameterReference(expression))
			{
				return expression;
			}
			AddressOfExpression address = expression as AddressOfExpression;
			if (address != null)
			{
				return address.Expression;
			}
			Expression operand = expression;
			// Element references and `this` are left bare; any other operand is parenthesized so
			// that `*(p + 1)` keeps its grouping once printed.
			if (!(operand is ElementReferenceExpression || operand is ThisReferenceExpression))
			{
				operand = new ParenthesizedExpression(operand);
			}
			UnaryOperatorExpression unaryOperatorExpression = new UnaryOperatorExpression(operand);
			unaryOperatorExpression.UnaryOperator = UnaryOperatorType.Pointer;
			// The type is attached only when the instruction yields one, so the dereference may
			// carry no type info.
			ITypeInfo typeInfo = GetTypeFromInstruction(instruction);
			if (typeInfo != null)
			{
				AddExpressionTypeInfo(unaryOperatorExpression, typeInfo);
			}
			return unaryOperatorExpression;
		}
		private void ProcessGetUnsafeArrayElement(Instruction instruction)
		{
			Expression expression = GetPointerDereferenceIfNeeded(instruction);
			_DataFlowStack.Push(expression);
		}
		/// <summary>
		/// `Ldtoken` pushes a type reference standing for the token. If the argument is not
		/// metadata, nothing is pushed. Any non-type metadata is represented by the type name
		/// `System.RuntimeMethodHandle`.
		/// </summary>
		private void ProcessLdToken(Instruction instruction)
		{
			IMetaDataInfo metaDataInfo = instruction.Argument as IMetaDataInfo;
			if (metaDataInfo == null)
			{
				return;
			}
			TypeReferenceExpression tokenExpression = null;
			ITypeInfo type = metaDataInfo as ITypeInfo;
			if (type == null)
			{
				tokenExpression = new TypeReferenceExpression("System.RuntimeMethodHandle");
			}
			else
			{
				tokenExpression = GetTypeReference(type);
			}
			_DataFlowStack.Push(tokenExpression);
		}
		private bool IsControlFlowInstruction(Instruction instruction)
		{
			// Only `Branch`, `CondBranch` and `Break` count, so returns and throws get no goto
			// target.
			return instruction != null && (instruction.ControlFlow == ControlFlowType.Branch || instruction.ControlFlow == ControlFlowType.CondBranch || instruction.ControlFlow == ControlFlowType.Break);
		}
		/// <summary>
		/// Resolves a branch offset, which counts bytes from the end of the branch instruction, to
		/// the instruction at that position in `allInstructions`. Any offset that does not fall on
		/// an instruction start throws.
		/// </summary>
		private Instruction GetGotoTarget(Instruction branchInstruction, List<Instruction> allInstructions, int offset)
		{
			int index = allInstructions.IndexOf(branchInstruction);
			// Forward case: sum the sizes of the following instructions until the sum matches. For
			// example, offset 0 returns the next instruction, and offset 5 with next sizes 2 and 3
			// stops at the third instruction after the branch.
			if (offset >= 0)
			{
				int forwardOffset = 0;
				int forwardIndex;
				for (forwardIndex = index + 1; forwardIndex < allInstructions.Count; forwardIndex++)
				{
					if (forwardOffset == offset)
					{
						break;
					}
					forwardOffset += allInstructions[forwardIndex].InstructionSize;
				}
				if (forwardOffset != offset)
				{
					// Reached when the running sum skips past the offset, i.e. the offset is not
					// at an instruction boundary.
					throw new InvalidOperationException("Branch destination is out of method");
				}
				return allInstructions[forwardIndex];
			}
			// Backward case: the walk starts at the branch itself because its own size lies
			// between its end and any earlier target. For example, a 2-byte branch with offset -2
			// targets itself, and with offset -7 and a preceding 5-byte instruction it targets
			// that instruction.
			int backwardOffset = 0;
			int backwardIndex;
			for (backwardIndex = index; backwardIndex >= 0; backwardIndex--)
			{
				backwardOffset -= allInstructions[backwardIndex].InstructionSize;
				if (backwardOffset == offset)
				{
					break;
				}
			}
			if (backwardOffset != offset)
			{
				throw new InvalidOperationException("Branch destination is out of method");
			}
			return allInstructions[backwardIndex];
		}
		/// <summary>
		/// Names are numbered by how many labels exist so far, giving `Label_0`, `Label_1` and so
		/// on in creation order.
		/// </summary>
		private string CreateNewLabel()
		{
			int count = _Labels.Count;
			string label = "Label_" + count;
			_Labels.Add(label);
			return label;
		}
		/// <summary>
		/// Every branch to the same target shares one `LabelInfo`. Switch flags are overwritten
		/// only when `isSwitch` is `true`, so a later plain goto does not clear a switch marking,
		/// but a later switch case can reset `IsSwitchDefault`.
		/// </summary>
		private void AddLabelInfo(Instruction branchInstruction, Instruction gotoTarget, bool isSwitch, bool isSwitchDefault)
		{
			LabelInfo labelInfo = null;
			if (_InstructionLabels.ContainsKey(gotoTarget))
			{
				labelInfo = _InstructionLabels[gotoTarget];
				if (isSwitch)
				{
					labelInfo.IsSwitch = isSwitch;
					labelInfo.IsSwitchDefault = isSwitchDefault;
				}
			}
			else
			{
				labelInfo = new LabelInfo(CreateNewLabel(), isSwitch);
				labelInfo.IsSwitchDefault = isSwitchDefault;
				_InstructionLabels.Add(gotoTarget, labelInfo);
			}
			// Each branch keeps a single label name. A switch calls this once per case, so its
			// entry ends up with the last case's label; the full list of cases lives in
			// `instruction.Data`.
			if (_BranchLabels.ContainsKey(branchInstruction))
			{
				_BranchLabels[branchInstruction] = labelInfo.Name;
			}
			else
			{
				_BranchLabels.Add(branchInstruction, labelInfo.Name);
			}
		}
		private bool IsSwitch(Instruction instruction)
		{
			return instruction != null && instruction.InstructionType == InstructionType.InlineSwitch;
		}
		/// <summary>
		/// Labels every case target of a switch and stores the targets on the instruction. If the
		/// argument is not a `List&lt;int&gt;` of offsets, nothing is labelled and `Data` is left
		/// unchanged.
		/// </summary>
		private void AddSwitchBranches(Instruction instruction, List<Instruction> allInstructions)
		{
			List<int> offsets = instruction.Argument as List<int>;
			if (offsets == null)
			{
				return;
			}
			int index = allInstructions.IndexOf(instruction);
			// A switch that is the last instruction has no follower and therefore no default
			// target.
			Instruction nextInstruction = (index >= allInstructions.Count - 1) ? null : allInstructions[index + 1];
			// The instruction right after the switch, when it is a branch, is taken as the jump to
			// the default block; any case sharing its target is marked as the default.
			Instruction defaultTarget = IsControlFlowInstruction(nextInstruction) ? GetGotoTarget(nextInstruction, allInstructions, Convert.ToInt32(nextInstruction.Argument)) : null;
			List<Instruction> targets = new List<Instruction>();
			for (int i = 0; i < offsets.Count; i++)
			{
				// Case offsets are measured from the end of the whole switch instruction, so the
				// switch itself is passed as the origin.
				Instruction target = GetGotoTarget(instruction, allInstructions, offsets[i]);
				targets.Add(target);
				AddLabelInfo(instruction, target, true, target == defaultTarget);
			}
			// Targets are kept in table order with duplicates, so case i maps to `targets[i]`.
			instruction.Data = targets;
		}
		/// <summary>
		/// A single forward pass. Labels are created in instruction order, so `Label_N` numbering
		/// follows the first branch reaching each target.
		/// </summary>
		private void ProcessControlFlow(List<Instruction> allInstructions)
		{
			for (int i = 0; i < allInstructions.Count; i++)
			{
				Instruction instruction = allInstructions[i];
				if (IsSwitch(instruction))
				{
					AddSwitchBranches(instruction, allInstructions);
				}
				else
				{
					if (IsControlFlowInstruction(instruction))
					{
						// `Convert.ToInt32` accepts whichever numeric type the operand was stored
						// as, such as the one-byte offset of short forms.
						Instruction gotoTarget = GetGotoTarget(instruction, allInstructions, Convert.ToInt32(instruction.Argument));
						AddLabelInfo(instruction, gotoTarget, false, false);
					}
				}
			}
		}
		/// <summary>
		/// Looks in `mscorlib` first and falls back to a search across the whole scope when the
		/// type is not found there.
		/// </summary>
		private ITypeInfo GetCoreType(string typeName)
		{
			ITypeInfo typeInfo = _Scope.FindType(typeName, "mscorlib");
			if (typeInfo == null)
			{
				typeInfo = _Scope.FindType(typeName);
			}
			return typeInfo;
		}
		/// <summary>
		/// `Catch`, `Exception` and `Filter` handlers all become `Catch` blocks; any other handler
		/// kind falls back to `Try`.
		/// </summary>
		private ExceptionBlockType ToExceptionBlock(ExceptionHandlerType type)
		{
			switch (type)
			{
				case ExceptionHandlerType.Catch:
				case ExceptionHandlerType.Exception:
				case ExceptionHandlerType.Filter:
					{
						return ExceptionBlockType.Catch;
					}
				case ExceptionHandlerType.Finally:
					{
						return ExceptionBlockType.Finally;
					}
				default:
					{
						return ExceptionBlockType.Try;
					}
			}
		}
		/// <summary>
		/// Walks from the method start, summing sizes to find the instruction beginning at
		/// `nodeStart`. For example, with sizes 1, 5 and 2, offset 6 returns the third instruction.
		/// An offset inside an instruction or past the last start returns `null`.
		/// </summary>
		private Instruction GetNodeByOffset(uint nodeStart, List<Instruction> instructions)
		{
			int offset = 0;
			foreach (Instruction current in instructions)
			{
				if (offset == nodeStart)
				{
					return current;
				}
				offset += current.InstructionSize;
			}
			return null;
		}
		/// <summary>
		/// Both `EndBlock` and `EndTry` close a block.
		/// </summary>
		private bool IsEndExceptionBlock(ExceptionBlockInfo info)
		{
			return info.Type == ExceptionBlockType.EndBlock || info.Type == ExceptionBlockType.EndTry;
		}
		/// <summary>
		/// Bounds are inclusive, so two blocks with identical ranges each count as nested by the
		/// other.
		/// </summary>
		private bool IsNestedBy(ExceptionBlockInfo info1, ExceptionBlockInfo info2)
		{
			return info1.BlockStart >= info2.BlockStart && info1.BlockEnd <= info2.BlockEnd;
		}
	}
}
