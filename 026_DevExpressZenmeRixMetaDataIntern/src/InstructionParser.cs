/*
 * Decodes a method body's IL byte array into a list of Instruction objects. OpCodeTable's static
 * constructor reflects over System.Reflection.Emit.OpCodes once and files each opcode whose field
 * name parses as an InstructionType in a one-byte or two-byte table. InstructionParser.Parse walks
 * the bytes from offset 0, looks up each opcode with OpCodeTable.Get and reads its operand by
 * OperandType. It then advances by opcode size plus operand size. String and metadata tokens are
 * resolved through the MetaDataScope unless ParseArgument is false.
 */
using System;
using System.Collections.Generic;
using System.Reflection;
using System.Reflection.Emit;
using DevExpress.ZenmeRix.MetaData.Internal.Info;
using DevExpress.ZenmeRix.MetaData.Helpers;
using DevExpress.ZenmeRix.MetaData.Internal;
using DevExpress.ZenmeRix.MetaData.Interop;
using DevExpress.ZenmeRix.MetaData.Parser;

namespace DevExpress.ZenmeRix.MetaData.Parser {
	/// <summary>
	/// One IL opcode: its InstructionType, operand kind, flow and encoded size, as the framework's
	/// System.Reflection.Emit.OpCodes describe it.
	/// </summary>
	public class OpCodeDescription {
		public OpCodeDescription(InstructionType instructionType, OperandType operandType, ControlFlowType controlFlow, int size) {
			InstructionType = instructionType;
			OperandType = operandType;
			ControlFlow = controlFlow;
			Size = size;
		}
		public InstructionType InstructionType { get; private set; }
		public OperandType OperandType { get; private set; }
		public ControlFlowType ControlFlow { get; private set; }
		public int Size { get; private set; }
	}
	public static class OpCodeTable {
		/// <summary>
		/// Indexed by the single opcode byte; _TwoByte is indexed by the byte after the 0xFE
		/// prefix. Slots no kept OpCodes field fills stay null, which Get passes on as unknown.
		/// </summary>
		static readonly OpCodeDescription[] _OneByte = new OpCodeDescription[0x100];
		static readonly OpCodeDescription[] _TwoByte = new OpCodeDescription[0x100];
		static OpCodeTable() {
			foreach (System.Reflection.FieldInfo field in typeof(OpCodes).GetFields(BindingFlags.Public | BindingFlags.Static)) {
				OpCode opCode = (OpCode)field.GetValue(null);
				// The OpCodes field for the switch instruction is named Switch, so it is renamed
				// to parse as the InstructionType member InlineSwitch.
				string name = field.Name == "Switch" ? "InlineSwitch" : field.Name;
				InstructionType type;
				try {
					// Enum.Parse without ignoreCase is case-sensitive; any name that is not an
					// InstructionType member lands in the catch and stays out of both tables.
					type = (InstructionType)Enum.Parse(typeof(InstructionType), name);
				} catch (ArgumentException) {
					continue;
				}
				OpCodeDescription description = new OpCodeDescription(type, opCode.OperandType, GetControlFlow(opCode.FlowControl), opCode.Size);
				// OpCode.Value is a short, and two-byte opcodes are negative; the unchecked cast
				// keeps the bits, so ceq, 0xFE01, goes to _TwoByte[0x01].
				ushort value = unchecked((ushort)opCode.Value);
				if (opCode.Size == 1)
					_OneByte[value] = description;
				else
					_TwoByte[value & 0xff] = description;
			}
		}
		static ControlFlowType GetControlFlow(FlowControl flow) {
			switch (flow) {
				case FlowControl.Branch: return ControlFlowType.Branch;
				case FlowControl.Cond_Branch: return ControlFlowType.CondBranch;
				case FlowControl.Break: return ControlFlowType.Break;
				case FlowControl.Call: return ControlFlowType.Call;
				case FlowControl.Return: return ControlFlowType.Return;
				case FlowControl.Throw: return ControlFlowType.Throw;
				case FlowControl.Meta: return ControlFlowType.Meta;
			}
			return ControlFlowType.Next;
		}
		/// <summary>
		/// The opcode at the start of code[offset]; 0xFE begins a two-byte one. Null for an unknown
		/// byte.
		/// </summary>
		public static OpCodeDescription Get(byte[] code, int offset) {
			// A 0xFE in the last byte has no second byte to look up, so it yields null and Parse
			// reports an unknown opcode.
			if (code[offset] == 0xfe)
				return offset + 1 < code.Length ? _TwoByte[code[offset + 1]] : null;
			return _OneByte[code[offset]];
		}
	}
}
namespace DevExpress.ZenmeRix.MetaData.Internal {
	/// <summary>
	/// Splits a method's IL into Instructions. With ParseArgument the operands are decoded: short
	/// and long branch offsets as int (relative to the next instruction), ldc.i4.s as sbyte,
	/// ldarg.s/ldloc.s/stloc.s as byte, ldarg/ldloc/stloc as ushort, ldc.i8 long, ldc.r4 float,
	/// ldc.r8 double, ldstr the string, switch a List&lt;int&gt; of offsets, and tokens the metadata
	/// infos they name. Without it, the raw operand value is kept (tokens as uint).
	/// </summary>
	internal class InstructionParser {
		MetaDataScope m_Scope;
		byte[] m_Code;
		IMethodInfo m_Method;
		public InstructionParser(MetaDataScope scope, byte[] code, IMethodInfo method) {
			m_Scope = scope;
			m_Code = code;
			m_Method = method;
			ParseArgument = true;
		}
		public bool ParseArgument { get; set; }
		public List<Instruction> Parse() {
			List<Instruction> result = new List<Instruction>();
			int offset = 0;
			while (offset < m_Code.Length) {
				OpCodeDescription opCode = OpCodeTable.Get(m_Code, offset);
				// An unmapped byte aborts the whole parse with a MetaDataException naming the byte
				// and offset; no partial list comes back.
				if (opCode == null)
					throw new MetaDataException(string.Format("Unknown IL opcode 0x{0:x2} at offset {1}.", m_Code[offset], offset));
				int operandOffset = offset + opCode.Size;
				int operandSize;
				// The next opcode is read at offset + Size + operandSize, so ReadOperand's size
				// must be exact. An operand running past the array end throws from the indexer or
				// BitConverter.
				object argument = ReadOperand(opCode, operandOffset, out operandSize);
				int size = opCode.Size + operandSize;
				result.Add(new Instruction(opCode.InstructionType, offset, size, opCode.ControlFlow, argument));
				offset += size;
			}
			return result;
		}
		object ReadOperand(OpCodeDescription opCode, int offset, out int size) {
			switch (opCode.OperandType) {
				case OperandType.InlineNone:
					size = 0;
					return null;
				case OperandType.ShortInlineBrTarget:
					size = 1;
					// Sign-extended to int so short and long branches share one operand type: byte
					// 0xFE gives -2, two bytes back from the next instruction.
					return (int)(sbyte)m_Code[offset];
				case OperandType.ShortInlineI:
					size = 1;
					// Only ldc.i4.s is read as signed; other ShortInlineI opcodes keep the
					// unsigned byte.
					if (opCode.InstructionType == InstructionType.Ldc_I4_S)
						return (sbyte)m_Code[offset];
					return m_Code[offset];
				case OperandType.ShortInlineVar:
					size = 1;
					return m_Code[offset];
				case OperandType.InlineVar:
					size = 2;
					return BitConverter.ToUInt16(m_Code, offset);
				case OperandType.InlineBrTarget:
				case OperandType.InlineI:
					size = 4;
					return BitConverter.ToInt32(m_Code, offset);
				case OperandType.InlineI8:
					size = 8;
					return BitConverter.ToInt64(m_Code, offset);
				case OperandType.ShortInlineR:
					size = 4;
					return BitConverter.ToSingle(m_Code, offset);
				case OperandType.InlineR:
					size = 8;
					return BitConverter.ToDouble(m_Code, offset);
				case OperandType.InlineSwitch: {
						// A 4-byte count N precedes N 4-byte targets, so N = 2 makes the operand 4
						// + 2*4 = 12 bytes. A negative count makes the List constructor throw.
						int count = BitConverter.ToInt32(m_Code, offset);
						List<int> targets = new List<int>(count);
						for (int i = 0; i < count; i++)
							targets.Add(BitConverter.ToInt32(m_Code, offset + 4 + i * 4));
						size = 4 + count * 4;
						return targets;
					}
				case OperandType.InlineString: {
						size = 4;
						uint token = BitConverter.ToUInt32(m_Code, offset);
						if (!ParseArgument)
							return token;
						return m_Scope.MetaData.GetUserString(token);
					}
				default: {
						size = 4;
						uint token = BitConverter.ToUInt32(m_Code, offset);
						if (!ParseArgument)
							return token;
						// Every other operand type is read as a 4-byte token and, with
						// ParseArgument set, resolved to the info it names.
						return MetaDataResolver.GetInfo(m_Scope, token, m_Method);
					}
			}
		}
	}
}
