// The add-in's IL instruction model (DevExpress.ZenmeRix.MetaData): one Instruction per IL opcode, named as the
// framework's System.Reflection.Emit.OpCodes fields name them (switch is InlineSwitch).
using System;

namespace DevExpress.ZenmeRix.MetaData {
	/// <summary>
	/// Members get positional values: None is 0 and each later name is one more than the one
	/// before, so inserting or reordering a member shifts every value after it, including the
	/// aliases at the end.
	/// </summary>
	public enum InstructionType {
		None,
		Nop, Break, Ldarg_0, Ldarg_1, Ldarg_2, Ldarg_3, Ldloc_0, Ldloc_1,
		Ldloc_2, Ldloc_3, Stloc_0, Stloc_1, Stloc_2, Stloc_3, Ldarg_S, Ldarga_S,
		Starg_S, Ldloc_S, Ldloca_S, Stloc_S, Ldnull, Ldc_I4_M1, Ldc_I4_0, Ldc_I4_1,
		Ldc_I4_2, Ldc_I4_3, Ldc_I4_4, Ldc_I4_5, Ldc_I4_6, Ldc_I4_7, Ldc_I4_8, Ldc_I4_S,
		Ldc_I4, Ldc_I8, Ldc_R4, Ldc_R8, Dup, Pop, Jmp, Call,
		Calli, Ret, Br_S, Brfalse_S, Brtrue_S, Beq_S, Bge_S, Bgt_S,
		Ble_S, Blt_S, Bne_Un_S, Bge_Un_S, Bgt_Un_S, Ble_Un_S, Blt_Un_S, Br,
		Brfalse, Brtrue, Beq, Bge, Bgt, Ble, Blt, Bne_Un,
		Bge_Un, Bgt_Un, Ble_Un, Blt_Un, InlineSwitch, Ldind_I1, Ldind_U1, Ldind_I2,
		Ldind_U2, Ldind_I4, Ldind_U4, Ldind_I8, Ldind_I, Ldind_R4, Ldind_R8, Ldind_Ref,
		Stind_Ref, Stind_I1, Stind_I2, Stind_I4, Stind_I8, Stind_R4, Stind_R8, Add,
		Sub, Mul, Div, Div_Un, Rem, Rem_Un, And, Or,
		Xor, Shl, Shr, Shr_Un, Neg, Not, Conv_I1, Conv_I2,
		Conv_I4, Conv_I8, Conv_R4, Conv_R8, Conv_U4, Conv_U8, Callvirt, Cpobj,
		Ldobj, Ldstr, Newobj, Castclass, Isinst, Conv_R_Un, Unbox, Throw,
		Ldfld, Ldflda, Stfld, Ldsfld, Ldsflda, Stsfld, Stobj, Conv_Ovf_I1_Un,
		Conv_Ovf_I2_Un, Conv_Ovf_I4_Un, Conv_Ovf_I8_Un, Conv_Ovf_U1_Un, Conv_Ovf_U2_Un, Conv_Ovf_U4_Un, Conv_Ovf_U8_Un, Conv_Ovf_I_Un,
		Conv_Ovf_U_Un, Box, Newarr, Ldlen, Ldelema, Ldelem_I1, Ldelem_U1, Ldelem_I2,
		Ldelem_U2, Ldelem_I4, Ldelem_U4, Ldelem_I8, Ldelem_I, Ldelem_R4, Ldelem_R8, Ldelem_Ref,
		Stelem_I, Stelem_I1, Stelem_I2, Stelem_I4, Stelem_I8, Stelem_R4, Stelem_R8, Stelem_Ref,
		Ldelem, Stelem, Unbox_Any, Conv_Ovf_I1, Conv_Ovf_U1, Conv_Ovf_I2, Conv_Ovf_U2, Conv_Ovf_I4,
		Conv_Ovf_U4, Conv_Ovf_I8, Conv_Ovf_U8, Refanyval, Ckfinite, Mkrefany, Ldtoken, Conv_U2,
		Conv_U1, Conv_I, Conv_Ovf_I, Conv_Ovf_U, Add_Ovf, Add_Ovf_Un, Mul_Ovf, Mul_Ovf_Un,
		Sub_Ovf, Sub_Ovf_Un, Endfinally, Leave, Leave_S, Stind_I, Conv_U, Prefix7,
		Prefix6, Prefix5, Prefix4, Prefix3, Prefix2, Prefix1, Prefixref, Arglist,
		Ceq, Cgt, Cgt_Un, Clt, Clt_Un, Ldftn, Ldvirtftn, Ldarg,
		Ldarga, Starg, Ldloc, Ldloca, Stloc, Localloc, Endfilter, Unaligned,
		Volatile, Tailcall, Initobj, Constrained, Cpblk, Initblk, Rethrow, Sizeof,
		Refanytype, Readonly,
		/// <summary>
		/// Ldind_U8 comes after Readonly rather than beside the other Ldind members, so adding it
		/// at the end left all earlier values unchanged.
		/// </summary>
		Ldind_U8,
		/// <summary>
		/// Each name from here on is an alias sharing the value of its underscored counterpart, so
		/// a switch can list only one of each pair and ToString may print either name.
		/// </summary>
		LdelemI = Ldelem_I,
		LdelemI1 = Ldelem_I1,
		LdelemI2 = Ldelem_I2,
		LdelemI4 = Ldelem_I4,
		LdelemI8 = Ldelem_I8,
		LdelemR4 = Ldelem_R4,
		LdelemR8 = Ldelem_R8,
		LdelemRef = Ldelem_Ref,
		LdelemU1 = Ldelem_U1,
		LdelemU2 = Ldelem_U2,
		LdelemU4 = Ldelem_U4,
		StelemI1 = Stelem_I1,
		StelemI2 = Stelem_I2,
		StelemI4 = Stelem_I4,
		StelemI8 = Stelem_I8,
		StelemR4 = Stelem_R4,
		StelemR8 = Stelem_R8,
		StelemRef = Stelem_Ref
	}
	/// <summary>
	/// Next is 0 and therefore the value a default ControlFlowType holds.
	/// </summary>
	public enum ControlFlowType {
		Next,
		Branch,
		CondBranch,
		Break,
		Call,
		Return,
		Throw,
		Meta
	}
	/// <summary>
	/// One IL instruction: Offset and InstructionSize in bytes, Argument its decoded operand (branch
	/// offsets relative to the next instruction, tokens resolved to metadata infos), Data free for
	/// the reader's own use.
	/// </summary>
	public class Instruction {
		/// <summary>
		/// Type, offset, size and control flow are fixed here behind private setters; only Argument
		/// and Data can change after construction.
		/// </summary>
		public Instruction(InstructionType instructionType, int offset, int instructionSize, ControlFlowType controlFlow, object argument) {
			InstructionType = instructionType;
			Offset = offset;
			InstructionSize = instructionSize;
			ControlFlow = controlFlow;
			Argument = argument;
		}
		public InstructionType InstructionType { get; private set; }
		public int Offset { get; private set; }
		/// <summary>
		/// Offset plus InstructionSize gives the offset just past this instruction, the base that
		/// relative branch offsets in Argument count from.
		/// </summary>
		public int InstructionSize { get; private set; }
		public ControlFlowType ControlFlow { get; private set; }
		public object Argument { get; set; }
		public object Data { get; set; }
		/// <summary>
		/// Offset prints as at least four lowercase hex digits, so 26 gives IL_001a and 70000 gives
		/// IL_11170; a null Argument prints as empty, leaving a trailing space after the
		/// instruction name.
		/// </summary>
		public override string ToString() {
			return string.Format("IL_{0:x4}: {1} {2}", Offset, InstructionType, Argument);
		}
	}
}
