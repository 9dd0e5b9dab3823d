// ECMA-335 metadata constants and token arithmetic used by the metadata reader (DevExpress.ZenmeRix.MetaData.Interop).
using System;

namespace DevExpress.ZenmeRix.MetaData.Internal {
	// Token and element-type constants: the readers in every Internal namespace use them unqualified.
	public class CorTokenType {
		/// <summary>
		/// Each token type is a table number shifted into the top byte, so MethodDef table 0x06
		/// gives 0x06000000; a rid goes in the low 24 bits.
		/// </summary>
		public const uint mdtModule = 0x00000000;
		public const uint mdtTypeRef = 0x01000000;
		public const uint mdtTypeDef = 0x02000000;
		public const uint mdtFieldDef = 0x04000000;
		public const uint mdtMethodDef = 0x06000000;
		public const uint mdtParamDef = 0x08000000;
		public const uint mdtInterfaceImpl = 0x09000000;
		public const uint mdtMemberRef = 0x0a000000;
		public const uint mdtCustomAttribute = 0x0c000000;
		public const uint mdtPermission = 0x0e000000;
		public const uint mdtSignature = 0x11000000;
		public const uint mdtEvent = 0x14000000;
		public const uint mdtProperty = 0x17000000;
		public const uint mdtModuleRef = 0x1a000000;
		public const uint mdtTypeSpec = 0x1b000000;
		public const uint mdtAssembly = 0x20000000;
		public const uint mdtAssemblyRef = 0x23000000;
		public const uint mdtFile = 0x26000000;
		public const uint mdtExportedType = 0x27000000;
		public const uint mdtManifestResource = 0x28000000;
		public const uint mdtGenericParam = 0x2a000000;
		public const uint mdtMethodSpec = 0x2b000000;
		public const uint mdtGenericParamConstraint = 0x2c000000;
	}
	/// <summary>
	/// Token helpers. A token is the table number in the top byte and the 1-based rid below it; a
	/// coded index is decoded by its kind (the MdToken ...Bits values).
	/// </summary>
	public class MetaDataToken : CorTokenType {
		public const uint TYPE_Module = mdtModule;
		public const uint TYPE_Assembly = mdtAssembly;
		/// <summary>
		/// The rid must fit in 24 bits, because it is OR-ed in unmasked and a larger value would
		/// change the type byte. TokenFromRid(5, mdtTypeDef) is 0x02000005.
		/// </summary>
		public static uint TokenFromRid(uint rid, uint tokenType) {
			return rid | tokenType;
		}
		/// <summary>
		/// Keeps the low 24 bits: token 0x06000012 gives rid 0x12, and TypeFromToken gives
		/// 0x06000000.
		/// </summary>
		public static uint RidFromToken(uint token) {
			return token & 0x00ffffff;
		}
		public static uint TypeFromToken(uint token) {
			return token & 0xff000000;
		}
		/// <summary>
		/// Only the rid is tested, so a zero rid in any table counts as nil, whatever the type byte
		/// holds.
		/// </summary>
		public static bool IsNilToken(uint token) {
			return RidFromToken(token) == 0;
		}
		public static uint TokenFromCodedToken(uint codedToken, uint codedKind) {
			uint[] tables = MdToken.GetCodedTokenTables(codedKind);
			int bits = MdToken.GetCodedTokenTagBits(tables.Length);
			// The tag sits in the low bits and the rid above them. For TypeDefOrRefOrSpec (3
			// tables, 2 bits), coded 0x2A gives tag 2, TypeSpec, and rid 0x2A >> 2 = 10, hence
			// token 0x1B00000A.
			uint tag = codedToken & ((1u << bits) - 1);
			// A tag past the kind's table list, such as 3 for the three-table TypeDefOrRefOrSpec,
			// yields 0 instead of a token.
			if (tag >= tables.Length)
				return 0;
			return TokenFromRid(codedToken >> bits, tables[tag]);
		}
		/// <summary>
		/// Tokens for the rids from start up to, not including, end; null when the run is empty.
		/// </summary>
		public static uint[] TokensFromRids(uint tokenType, uint start, uint end) {
			// Rid 0 means no run and end is exclusive. For example, start 3 and end 6 with
			// mdtMethodDef give 0x06000003, 0x06000004 and 0x06000005.
			if (start == 0 || end <= start)
				return null;
			uint[] result = new uint[end - start];
			for (uint rid = start; rid < end; rid++)
				result[rid - start] = TokenFromRid(rid, tokenType);
			return result;
		}
	}
	public class MdToken : CorTokenType {
		/// <summary>
		/// Each tk name aliases the mdt constant of the same table, so the two name sets compare
		/// equal and can be mixed.
		/// </summary>
		public const uint tkTypeRef = mdtTypeRef;
		public const uint tkTypeDef = mdtTypeDef;
		public const uint tkFieldDef = mdtFieldDef;
		public const uint tkMethodDef = mdtMethodDef;
		public const uint tkParamDef = mdtParamDef;
		public const uint tkInterfaceImpl = mdtInterfaceImpl;
		public const uint tkMemberRef = mdtMemberRef;
		public const uint tkCustomAttribute = mdtCustomAttribute;
		public const uint tkEvent = mdtEvent;
		public const uint tkProperty = mdtProperty;
		public const uint tkModuleRef = mdtModuleRef;
		public const uint tkAssemblyRef = mdtAssemblyRef;
		public const uint tkFile = mdtFile;
		public const uint tkExportedType = mdtExportedType;
		public const uint tkManifestResource = mdtManifestResource;
		public const uint tkGenericParam = mdtGenericParam;
		public const uint tkGenericParamConstraint = mdtGenericParamConstraint;

		// Coded index kinds, numbered 65 on in the order ECMA-335 II.24.2.6 lists them.
		public const uint TypeDefOrRefOrSpecBits = 65;
		public const uint HasConstantBits = 66;
		public const uint HasCustomAttributeBits = 67;
		/// <summary>
		/// Kinds 68 and 69 get no named constant here, but their rows stay in CodedTokenTables so
		/// that kind minus 65 still indexes the right row.
		/// </summary>
		public const uint MemberRefParentBits = 70;
		public const uint HasSemanticsBits = 71;
		public const uint MethodDefOrRefBits = 72;
		public const uint MemberForwardedBits = 73;
		public const uint ImplementationBits = 74;
		public const uint CustomAttributeTypeBits = 75;
		public const uint ResolutionScopeBits = 76;
		public const uint TypeOrMethodDefBits = 77;

		/// <summary>
		/// Row i lists the tables of coded kind 65 + i in tag order, and a table's position is its
		/// tag, so reordering a row changes every value encoded for that kind. The five-entry
		/// CustomAttributeType row holds MethodDef and MemberRef at tags 2 and 3 and 0xff000000
		/// elsewhere, which keeps its tags at three bits.
		/// </summary>
		static readonly uint[][] CodedTokenTables = new uint[][] {
			new uint[] { mdtTypeDef, mdtTypeRef, mdtTypeSpec },
			new uint[] { mdtFieldDef, mdtParamDef, mdtProperty },
			new uint[] { mdtMethodDef, mdtFieldDef, mdtTypeRef, mdtTypeDef, mdtParamDef, mdtInterfaceImpl, mdtMemberRef, mdtModule,
				mdtPermission, mdtProperty, mdtEvent, mdtSignature, mdtModuleRef, mdtTypeSpec, mdtAssembly, mdtAssemblyRef, mdtFile,
				mdtExportedType, mdtManifestResource, mdtGenericParam, mdtGenericParamConstraint, mdtMethodSpec },
			new uint[] { mdtFieldDef, mdtParamDef },
			new uint[] { mdtTypeDef, mdtMethodDef, mdtAssembly },
			new uint[] { mdtTypeDef, mdtTypeRef, mdtModuleRef, mdtMethodDef, mdtTypeSpec },
			new uint[] { mdtEvent, mdtProperty },
			new uint[] { mdtMethodDef, mdtMemberRef },
			new uint[] { mdtFieldDef, mdtMethodDef },
			new uint[] { mdtFile, mdtAssemblyRef, mdtExportedType },
			new uint[] { 0xff000000, 0xff000000, mdtMethodDef, mdtMemberRef, 0xff000000 },
			new uint[] { mdtModule, mdtModuleRef, mdtAssemblyRef, mdtTypeRef },
			new uint[] { mdtTypeDef, mdtMethodDef }
		};
		public static uint[] GetCodedTokenTables(uint codedKind) {
			// Only kinds 65 through 77 are valid; anything else throws before the row array is
			// indexed.
			if (codedKind < TypeDefOrRefOrSpecBits || codedKind > TypeOrMethodDefBits)
				throw new ArgumentOutOfRangeException("codedKind");
			return CodedTokenTables[codedKind - TypeDefOrRefOrSpecBits];
		}
		public static int GetCodedTokenTagBits(int tableCount) {
			int bits = 0;
			// Finds the smallest bit count whose power of two covers tableCount: 2 tables give 1
			// bit, 3 give 2, 5 give 3 and 22 give 5.
			while ((1 << bits) < tableCount)
				bits++;
			return bits;
		}
		/// <summary>
		/// The coded index of a token, the inverse of MetaDataToken.TokenFromCodedToken.
		/// </summary>
		public static uint CodedTokenFromToken(uint token, uint codedKind) {
			uint[] tables = GetCodedTokenTables(codedKind);
			int bits = GetCodedTokenTagBits(tables.Length);
			uint type = MetaDataToken.TypeFromToken(token);
			// The first row entry equal to the token's type supplies the tag. TypeSpec rid 10
			// under TypeDefOrRefOrSpec becomes (10 << 2) | 2 = 0x2A, which TokenFromCodedToken
			// turns back into the same token.
			for (uint tag = 0; tag < tables.Length; tag++)
				if (tables[tag] == type)
					return (MetaDataToken.RidFromToken(token) << bits) | tag;
			// A token whose table is not in the kind's row encodes as 0, the same value a nil
			// token of the row's first table gives.
			return 0;
		}
	}
	public class CorElementType {
		public const uint ELEMENT_TYPE_VOID = 0x01;
		public const uint ELEMENT_TYPE_BOOLEAN = 0x02;
		public const uint ELEMENT_TYPE_CHAR = 0x03;
		public const uint ELEMENT_TYPE_I1 = 0x04;
		public const uint ELEMENT_TYPE_U1 = 0x05;
		public const uint ELEMENT_TYPE_I2 = 0x06;
		public const uint ELEMENT_TYPE_U2 = 0x07;
		public const uint ELEMENT_TYPE_I4 = 0x08;
		public const uint ELEMENT_TYPE_U4 = 0x09;
		public const uint ELEMENT_TYPE_I8 = 0x0a;
		public const uint ELEMENT_TYPE_U8 = 0x0b;
		public const uint ELEMENT_TYPE_R4 = 0x0c;
		public const uint ELEMENT_TYPE_R8 = 0x0d;
		public const uint ELEMENT_TYPE_STRING = 0x0e;
		public const uint ELEMENT_TYPE_PTR = 0x0f;
		public const uint ELEMENT_TYPE_BYREF = 0x10;
		public const uint ELEMENT_TYPE_VALUETYPE = 0x11;
		public const uint ELEMENT_TYPE_CLASS = 0x12;
		public const uint ELEMENT_TYPE_VAR = 0x13;
		public const uint ELEMENT_TYPE_ARRAY = 0x14;
		public const uint ELEMENT_TYPE_GENERICINST = 0x15;
		public const uint ELEMENT_TYPE_TYPEDBYREF = 0x16;
		public const uint ELEMENT_TYPE_I = 0x18;
		public const uint ELEMENT_TYPE_U = 0x19;
		public const uint ELEMENT_TYPE_FNPTR = 0x1b;
		public const uint ELEMENT_TYPE_OBJECT = 0x1c;
		public const uint ELEMENT_TYPE_SZARRAY = 0x1d;
		public const uint ELEMENT_TYPE_MVAR = 0x1e;
		public const uint ELEMENT_TYPE_CMOD_REQ = 0x1f;
		public const uint ELEMENT_TYPE_CMOD_OPT = 0x20;
		/// <summary>
		/// These two carry the 0x40 modifier bit, so they sit apart from the 0x01 to 0x20 run of
		/// element types.
		/// </summary>
		public const uint ELEMENT_TYPE_SENTINEL = 0x41;
		public const uint ELEMENT_TYPE_PINNED = 0x45;
		/// <summary>
		/// Void is a second name for ELEMENT_TYPE_VOID, 0x01.
		/// </summary>
		public const uint Void = ELEMENT_TYPE_VOID;
	}
	public class SignatureToken : CorElementType {
	}
}
namespace DevExpress.ZenmeRix.MetaData.Interop {
	using DevExpress.ZenmeRix.MetaData.Internal;

	public class MetaDataTableConstants {
		/// <summary>
		/// Each value is a metadata table number, the same as the top byte of the matching mdt
		/// token: TYPEDEF 0x02 pairs with mdtTypeDef 0x02000000.
		/// </summary>
		public const int GLOBALTABLE_TYPEREF = 0x01;
		public const int GLOBALTABLE_TYPEDEF = 0x02;
		public const int GLOBALTABLE_FIELD = 0x04;
		public const int GLOBALTABLE_METHODDEF = 0x06;
		public const int GLOBALTABLE_EVENT = 0x14;
		public const int GLOBALTABLE_PROPERTY = 0x17;
		/// <summary>
		/// 0x2d is one past 0x2c, the GenericParamConstraint table number, so it can size an array
		/// indexed by table number.
		/// </summary>
		public const int GLOBALTABLE_COUNT = 0x2d;
	}
	public class CorToken : CorElementType {
		/// <summary>
		/// Custom attribute blob markers: 0x53 and 0x54 start a named field or property argument,
		/// 0x50 a type value, 0x51 a boxed object and 0x55 an enum. A 0xff length marks a null
		/// string.
		/// </summary>
		public const byte SERIALIZATION_TYPE_TYPE = 0x50;
		public const byte SERIALIZATION_TYPE_TAGGED_OBJECT = 0x51;
		public const byte IMAGE_CEE_CS_SERIALIZATION_FIELD = 0x53;
		public const byte IMAGE_CEE_CS_SERIALIZATION_PROPERTY = 0x54;
		public const byte SERIALIZATION_TYPE_ENUM = 0x55;
		public const byte SERIALIZATION_TYPE_STRING_NULL = 0xff;
	}
	public class CorCallingConvention {
		/// <summary>
		/// The low four bits of a signature's first byte hold its kind (DEFAULT, VARARG, FIELD,
		/// LOCAL_SIG); GENERIC, HASTHIS and EXPLICITTHIS are single flag bits above that field.
		/// </summary>
		public const uint IMAGE_CEE_CS_CALLCONV_DEFAULT = 0x0;
		public const uint IMAGE_CEE_CS_CALLCONV_VARARG = 0x5;
		public const uint IMAGE_CEE_CS_CALLCONV_FIELD = 0x6;
		public const uint IMAGE_CEE_CS_CALLCONV_LOCAL_SIG = 0x7;
		public const uint IMAGE_CEE_CS_CALLCONV_MASK = 0x0f;
		public const uint IMAGE_CEE_CS_CALLCONV_GENERIC = 0x10;
		public const uint IMAGE_CEE_CS_CALLCONV_HASTHIS = 0x20;
		public const uint IMAGE_CEE_CS_CALLCONV_EXPLICITTHIS = 0x40;
		public static uint GetCallingConvention(uint value) {
			// Drops the flag bits: 0x20 (HASTHIS with DEFAULT) gives 0, and 0x25 gives VARARG, 5.
			return value & IMAGE_CEE_CS_CALLCONV_MASK;
		}
	}
	public class CorMethodAttr {
		/// <summary>
		/// Access is a three-bit number, not a flag, so GetVisibility masks and compares it rather
		/// than testing single bits.
		/// </summary>
		public const uint mdMemberAccessMask = 0x0007;
		public const uint mdStatic = 0x0010;
		public const uint mdFinal = 0x0020;
		public const uint mdVirtual = 0x0040;
		public const uint mdHideBySig = 0x0080;
		public const uint mdNewSlot = 0x0100;
		public const uint mdAbstract = 0x0400;
		public const uint mdPinvokeImpl = 0x2000;
		public const uint mdRTSpecialName = 0x1000;
		/// <summary>
		/// The access values of fields and methods (ECMA-335 II.23.1.10) in Visibility terms.
		/// </summary>
		public static Visibility GetVisibility(uint flags) {
			// After masking, value 0 and value 7 have no case and fall through to
			// NotReferenceable.
			switch (flags & mdMemberAccessMask) {
				case 1: return Visibility.Private;
				case 2: return Visibility.ProtectedAndInternal;
				case 3: return Visibility.Internal;
				case 4: return Visibility.Protected;
				case 5: return Visibility.ProtectedOrInternal;
				case 6: return Visibility.Public;
			}
			return Visibility.NotReferenceable;
		}
		public static bool IsMdStatic(uint flags) { return (flags & mdStatic) != 0; }
		public static bool IsMdFinal(uint flags) { return (flags & mdFinal) != 0; }
		public static bool IsMdVirtual(uint flags) { return (flags & mdVirtual) != 0; }
		public static bool IsMdHideBySig(uint flags) { return (flags & mdHideBySig) != 0; }
		public static bool IsMdNewSlot(uint flags) { return (flags & mdNewSlot) != 0; }
		public static bool IsMdAbstract(uint flags) { return (flags & mdAbstract) != 0; }
		public static bool IsMdPinvokeImpl(uint flags) { return (flags & mdPinvokeImpl) != 0; }
		public static bool IsMdRTSpecialName(uint flags) { return (flags & mdRTSpecialName) != 0; }
		public static bool IsMdInstanceInitializer(uint flags, string name) {
			// Both the RTSpecialName flag and the exact name are required; a method named .ctor
			// without the flag is not an initializer here.
			return IsMdRTSpecialName(flags) && name == ".ctor";
		}
		public static bool IsMdClassConstructor(uint flags, string name) {
			return IsMdRTSpecialName(flags) && name == ".cctor";
		}
	}
	public class CorFieldAttr {
		public const uint fdStatic = 0x0010;
		public const uint fdInitOnly = 0x0020;
		public const uint fdLiteral = 0x0040;
		public static bool IsFdStatic(uint flags) { return (flags & fdStatic) != 0; }
		public static bool IsFdInitOnly(uint flags) { return (flags & fdInitOnly) != 0; }
		public static bool IsFdLiteral(uint flags) { return (flags & fdLiteral) != 0; }
	}
	public class CorParamAttr {
		public const uint pdIn = 0x0001;
		public const uint pdOut = 0x0002;
		public const uint pdOptional = 0x0010;
		public const uint pdHasDefault = 0x1000;
	}
	public class CorMethodImplAttr {
		/// <summary>
		/// The code type is a two-bit field, so the IsCIL to IsRuntime tests mask and compare. miIL
		/// is 0, so IsCIL holds whenever both bits are clear, whatever other flags are set.
		/// </summary>
		public const uint miCodeTypeMask = 0x0003;
		public const uint miIL = 0x0000;
		public const uint miNative = 0x0001;
		public const uint miOPTIL = 0x0002;
		public const uint miRuntime = 0x0003;
		public const uint miForwardRef = 0x0010;
		public const uint miPreserveSig = 0x0080;
		public const uint miInternalCall = 0x1000;
		public const uint miSynchronized = 0x0020;
		public const uint miNoInlining = 0x0008;
		public static bool IsCIL(uint flags) { return (flags & miCodeTypeMask) == miIL; }
		public static bool IsNative(uint flags) { return (flags & miCodeTypeMask) == miNative; }
		public static bool IsOPTIL(uint flags) { return (flags & miCodeTypeMask) == miOPTIL; }
		public static bool IsRuntime(uint flags) { return (flags & miCodeTypeMask) == miRuntime; }
		public static bool IsForwardRef(uint flags) { return (flags & miForwardRef) != 0; }
		public static bool IsPreserveSig(uint flags) { return (flags & miPreserveSig) != 0; }
		public static bool IsInternalCall(uint flags) { return (flags & miInternalCall) != 0; }
		public static bool IsSynchronized(uint flags) { return (flags & miSynchronized) != 0; }
		public static bool IsNoInlining(uint flags) { return (flags & miNoInlining) != 0; }
	}
	public class CorImplMapFlags {
		public const uint pmNoMangle = 0x0001;
		/// <summary>
		/// CharSet is a two-bit field at 0x0006 and CallConv a three-bit field at 0x0700; both are
		/// masked before comparing, while NoMangle and SupportsLastError are single bits.
		/// </summary>
		public const uint pmCharSetMask = 0x0006;
		public const uint pmCharSetAnsi = 0x0002;
		public const uint pmCharSetUnicode = 0x0004;
		public const uint pmCharSetAuto = 0x0006;
		public const uint pmSupportsLastError = 0x0040;
		public const uint pmCallConvMask = 0x0700;
		public const uint pmCallConvCdecl = 0x0200;
		public const uint pmCallConvStdcall = 0x0300;
		public const uint pmCallConvThiscall = 0x0400;
		public const uint pmCallConvFastcall = 0x0500;
		public static bool IsNoMangle(uint flags) { return (flags & pmNoMangle) != 0; }
		/// <summary>
		/// Example: flags 0x0346 give CharSet Auto (0x0346 &amp; 0x6 = 0x6), Stdcall (&amp; 0x700 =
		/// 0x300) and SupportsLastError (&amp; 0x40 = 0x40).
		/// </summary>
		public static bool IsCharSetAnsi(uint flags) { return (flags & pmCharSetMask) == pmCharSetAnsi; }
		public static bool IsCharSetUnicode(uint flags) { return (flags & pmCharSetMask) == pmCharSetUnicode; }
		/// <summary>
		/// pmCharSetAuto equals the mask and so needs both bits set. Flags with neither bit set
		/// pass none of the Ansi, Unicode or Auto tests.
		/// </summary>
		public static bool IsCharSetAuto(uint flags) { return (flags & pmCharSetMask) == pmCharSetAuto; }
		public static bool IsSupportsLastError(uint flags) { return (flags & pmSupportsLastError) != 0; }
		public static bool IsCallConvCdecl(uint flags) { return (flags & pmCallConvMask) == pmCallConvCdecl; }
		public static bool IsCallConvStdcall(uint flags) { return (flags & pmCallConvMask) == pmCallConvStdcall; }
		public static bool IsCallConvThiscall(uint flags) { return (flags & pmCallConvMask) == pmCallConvThiscall; }
		public static bool IsCallConvFastcall(uint flags) { return (flags & pmCallConvMask) == pmCallConvFastcall; }
	}
	public class CorTypeAttr {
		public const uint tdVisibilityMask = 0x0007;
		/// <summary>
		/// Layout is two bits at 0x0018: with both clear the type is auto layout, and the value
		/// 0x18 passes none of the three layout tests.
		/// </summary>
		public const uint tdLayoutMask = 0x0018;
		public const uint tdAutoLayout = 0x0000;
		public const uint tdSequentialLayout = 0x0008;
		public const uint tdExplicitLayout = 0x0010;
		public const uint tdInterface = 0x0020;
		public const uint tdAbstract = 0x0080;
		public const uint tdSealed = 0x0100;
		public const uint tdImport = 0x1000;
		public const uint tdSerializable = 0x2000;
		public static bool IsTdAutoLayout(uint flags) { return (flags & tdLayoutMask) == tdAutoLayout; }
		public static bool IsTdSequentialLayout(uint flags) { return (flags & tdLayoutMask) == tdSequentialLayout; }
		public static bool IsTdExplicitLayout(uint flags) { return (flags & tdLayoutMask) == tdExplicitLayout; }
		public static bool IsTdInterface(uint flags) { return (flags & tdInterface) != 0; }
		public static bool IsTdAbstract(uint flags) { return (flags & tdAbstract) != 0; }
		public static bool IsTdSealed(uint flags) { return (flags & tdSealed) != 0; }
		public static bool IsTdImport(uint flags) { return (flags & tdImport) != 0; }
		public static bool IsTdSerializable(uint flags) { return (flags & tdSerializable) != 0; }
		/// <summary>
		/// Type visibility (ECMA-335 II.23.1.15) in Visibility terms; nested values map to the member
		/// accesses they stand for.
		/// </summary>
		public static Visibility GetVisibility(uint flags) {
			// Values 0 and 1 are top-level types (not public, public). Values 2 to 7 are nested
			// types mapped to the access their kind grants, so 3 (nested private) gives Private
			// and 7 gives ProtectedOrInternal.
			switch (flags & tdVisibilityMask) {
				case 0: return Visibility.Internal;
				case 1: return Visibility.Public;
				case 2: return Visibility.Public;
				case 3: return Visibility.Private;
				case 4: return Visibility.Protected;
				case 5: return Visibility.Internal;
				case 6: return Visibility.ProtectedAndInternal;
				case 7: return Visibility.ProtectedOrInternal;
			}
			return Visibility.NotReferenceable;
		}
	}
	public class CorMethodSemanticsAttr {
		/// <summary>
		/// These are independent bits of a method-semantics value, so one method can carry several;
		/// each IsMs test checks a single bit.
		/// </summary>
		public const uint msSetter = 0x0001;
		public const uint msGetter = 0x0002;
		public const uint msOther = 0x0004;
		public const uint msAddOn = 0x0008;
		public const uint msRemoveOn = 0x0010;
		public const uint msFire = 0x0020;
		public static bool IsMsSetter(uint flags) { return (flags & msSetter) != 0; }
		public static bool IsMsGetter(uint flags) { return (flags & msGetter) != 0; }
		public static bool IsMsAddOn(uint flags) { return (flags & msAddOn) != 0; }
		public static bool IsMsRemoveOn(uint flags) { return (flags & msRemoveOn) != 0; }
		public static bool IsMsFire(uint flags) { return (flags & msFire) != 0; }
	}
}
