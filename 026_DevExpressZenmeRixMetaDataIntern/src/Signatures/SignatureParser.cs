/*
 * Decodes CLI metadata signature blobs held in a byte array, using a cursor over that array:
 * compressed integers, coded tokens, type elements, constants and custom attribute argument blobs.
 * Peek methods decode at the cursor and leave it in place, while Read methods decode and then
 * advance it. Type dispatch peeks the element-type code and builds an element object, passing it
 * this parser. A nested subclass is picked by framework major version, and only the version-2
 * parser accepts generic element kinds. Instances come from a locked static queue through New,
 * which rebinds the data, and go back to it through Release.
 */
using System;
using System.Text;
using System.Collections;
using Debug = System.Diagnostics.Debug;
using DevExpress.ZenmeRix.MetaData.Interop;
using DevExpress.ZenmeRix.MetaData.Internal.Signatures;
using DevExpress.ZenmeRix.MetaData.Internal;
using System.Runtime.InteropServices;
using DevExpress.ZenmeRix.MetaData.Helpers;
using DevExpress.ZenmeRix.MetaData.Internal.Info;
using DevExpress.ZenmeRix.MetaData.Internal.Rows;
using DevExpress.ZenmeRix.MetaData.Signatures;

namespace DevExpress.ZenmeRix.MetaData.Internal.Signatures {
    /// <summary>
    /// Abstract base that holds the cursor and all decoding logic; the two nested subclasses differ
    /// only in which element-type codes ReadType and ReadTypeSpec accept. The private constructor
    /// means only nested classes can derive, and callers obtain instances through New.
    /// </summary>
    internal abstract class SignatureParser {
		#region Abstract Methods
        /// <summary>
        /// Implementations peek the element-type code without advancing and pass this parser to the
        /// constructed element; codes they do not accept throw InvalidOperationException.
        /// </summary>
        public abstract TypeElement ReadTypeSpec(IMetaDataScopeItem owner);
		public abstract TypeElement ReadType(IMetaDataScopeItem owner);
		#endregion
		#region Class1
		/// <summary>
		/// Created when the framework major version is 1; it has no generic element kinds, so
		/// GENERICINST, VAR and MVAR codes fall to the throwing default.
		/// </summary>
		private class SignatureParser1 : SignatureParser {
			#region Methods
			public override TypeElement ReadType(IMetaDataScopeItem owner) {
				// PeekValue leaves the cursor on the element-type code, so the element built below
				// starts reading at that code.
				uint token = PeekValue();
				switch (token) {
					case CorElementType.ELEMENT_TYPE_BOOLEAN:
					case CorElementType.ELEMENT_TYPE_CHAR:
					case CorElementType.ELEMENT_TYPE_I1:
					case CorElementType.ELEMENT_TYPE_U1:
					case CorElementType.ELEMENT_TYPE_I2:
					case CorElementType.ELEMENT_TYPE_U2:
					case CorElementType.ELEMENT_TYPE_I4:
					case CorElementType.ELEMENT_TYPE_U4:
					case CorElementType.ELEMENT_TYPE_I8:
					case CorElementType.ELEMENT_TYPE_U8:
					case CorElementType.ELEMENT_TYPE_R4:
					case CorElementType.ELEMENT_TYPE_R8:
					case CorElementType.ELEMENT_TYPE_I:
					case CorElementType.ELEMENT_TYPE_U:
						return new PrimitiveTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_ARRAY:
						return new ArrayTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_CLASS:
						return new ClassTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_FNPTR:
						return new FunctionPtrTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_OBJECT:
						return new ObjectTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_PTR:
						return new PtrTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_STRING:
						return new StringTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_SZARRAY:
						return new SZArrayTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_VALUETYPE:
						return new ValueTypeElement(owner, this);
					default:
						throw new InvalidOperationException("Next element in signature is not a type.");
				}
			}
			/// <summary>
			/// Only the four constructed kinds are valid type specs here; primitives, class, value
			/// type, object and string are rejected.
			/// </summary>
			public override TypeElement ReadTypeSpec(IMetaDataScopeItem owner) {
				uint token = PeekValue();
				switch (token) {
					case CorElementType.ELEMENT_TYPE_PTR:
						return new PtrTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_FNPTR:
						return new FunctionPtrTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_ARRAY:
						return new ArrayTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_SZARRAY:
						return new SZArrayTypeElement(owner, this);
					default:
						throw new InvalidOperationException("Next element in signature is not a type spec.");
				}
			}
			#endregion
		}
		#endregion
		#region Class2
		/// <summary>
		/// Used for framework major version 2 and for any other version; it adds generic instances
		/// and generic type and method parameters to both dispatch tables.
		/// </summary>
		private class SignatureParser2 : SignatureParser1 {
            #region Methods
			public override TypeElement ReadType(IMetaDataScopeItem owner) {
				uint token = PeekValue();
				switch (token) {
					case CorElementType.ELEMENT_TYPE_BOOLEAN:
					case CorElementType.ELEMENT_TYPE_CHAR:
					case CorElementType.ELEMENT_TYPE_I1:
					case CorElementType.ELEMENT_TYPE_U1:
					case CorElementType.ELEMENT_TYPE_I2:
					case CorElementType.ELEMENT_TYPE_U2:
					case CorElementType.ELEMENT_TYPE_I4:
					case CorElementType.ELEMENT_TYPE_U4:
					case CorElementType.ELEMENT_TYPE_I8:
					case CorElementType.ELEMENT_TYPE_U8:
					case CorElementType.ELEMENT_TYPE_R4:
					case CorElementType.ELEMENT_TYPE_R8:
					case CorElementType.ELEMENT_TYPE_I:
					case CorElementType.ELEMENT_TYPE_U:
						return new PrimitiveTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_ARRAY:
						return new ArrayTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_CLASS:
						return new ClassTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_FNPTR:
						return new FunctionPtrTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_GENERICINST:
						return new GenericInstanceTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_MVAR:
						return new GenericMVarTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_OBJECT:
						return new ObjectTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_PTR:
						return new PtrTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_STRING:
						return new StringTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_SZARRAY:
						return new SZArrayTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_VALUETYPE:
						return new ValueTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_VAR:
						return new GenericVarTypeElement(owner, this);
					default:
						throw new InvalidOperationException("Next element in signature is not a type.");
				}
			}
			/// <summary>
			/// Extends the type-spec set with the generic instance and the two generic parameter
			/// kinds.
			/// </summary>
			public override TypeElement ReadTypeSpec(IMetaDataScopeItem owner) {
				uint token = PeekValue();
				switch (token) {
					case CorElementType.ELEMENT_TYPE_PTR:
						return new PtrTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_FNPTR:
						return new FunctionPtrTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_ARRAY:
						return new ArrayTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_SZARRAY:
						return new SZArrayTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_GENERICINST:
						return new GenericInstanceTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_VAR:
						return new GenericVarTypeElement(owner, this);
					case CorElementType.ELEMENT_TYPE_MVAR:
						return new GenericMVarTypeElement(owner, this);
					default:
						throw new InvalidOperationException("Next element in signature is not a type spec.");
				}
			}
        	#endregion
        }
		#endregion
		#region Private Methods
		/// <summary>
		/// Called by New on every reuse of a pooled parser, so the cursor from an earlier blob is
		/// reset to zero here.
		/// </summary>
		private void Init(byte[] data) {
			if (data == null) {
				throw new ArgumentNullException("data");
			}

			if (data.Length == 0) {
				throw new ArgumentException("Array contains no elements.", "data");
			}

			m_Data = data;
			m_DataSize = m_Data.Length;
			Reset();
		}

		/// <summary>
		/// Decodes a compressed unsigned integer at the cursor without moving it; the lead byte's
		/// high bits pick a width of 1, 2 or 4 bytes, stored big-endian. Example: bytes 0x81 0x23
		/// give ((0x81 &amp; 0x3F) &lt;&lt; 8) | 0x23 = 0x123 with DataSize.Word. The returned
		/// DataSize doubles as the number of bytes to skip.
		/// </summary>
		private DataSize UncompressData(out uint data) {
			data = 0;

			int RemainingSize = RemainingDataSize;
			if (RemainingSize <= 0) {
				return DataSize.BadData;
			}

			byte Value = m_Data[m_Position];
			// The one-byte form carries 7 bits, values 0 to 0x7F.
			if ((Value & 0x80) == 0x00) { // 0??? ????
				if (RemainingSize < 1) {
					return DataSize.BadData;
				}

				data = Value;
				return DataSize.Byte;
			}
			else if ((Value & 0xC0) == 0x80) { // 10?? ????
				if (RemainingSize < 2) {
					return DataSize.BadData;
				}

				data = ((uint)Value & 0x3F) << 8 | m_Data[m_Position + 1];
				return DataSize.Word;
			}
			else if ((Value & 0xE0) == 0xC0) { // 110? ????
				if (RemainingSize < 4) {
					return DataSize.BadData;
				}

				data = ((uint)Value & 0x1F) << 24 | (uint)m_Data[m_Position + 1] << 16 | (uint)m_Data[m_Position + 2] << 8 | m_Data[m_Position + 3];
				return DataSize.DWord;
			}

            // A lead byte with its top three bits all set matches no form.
            return DataSize.BadData;
		}

		/// <summary>
		/// The low bit of the decoded value is the sign; after shifting it out, a set sign fills
		/// the bits above the payload width (6, 13 or 28 bits) with ones. Example: byte 0x7B gives
		/// 0x7B &gt;&gt; 1 = 0x3D, and 0x3D | 0xFFFFFFC0 = 0xFFFFFFFD, which is -3.
		/// </summary>
		private DataSize UncompressSignedData(out int value) {
			value = 0;

			uint data;
			DataSize dataSize = UncompressData(out data);
            if (dataSize != DataSize.BadData) {
				uint Sign = data & 0x01;
				data >>= 1;
                if (Sign > 0) {
                    switch (dataSize) {
                        case DataSize.Byte:
                            data |= 0xffffffc0;
                            break;
                        case DataSize.Word:
                            data |= 0xffffe000;
                            break;
                        case DataSize.DWord:
                            data |= 0xf0000000;
                            break;
                    }
                }
				value = (int)data;
			}

			return dataSize;
		}

		/// <summary>
		/// Decodes a compressed TypeDefOrRef token: the two low bits select the table from
		/// g_tkCorEncodeToken and the rest is the row id. Example: 0x49 has low bits 01, giving
		/// mdtTypeRef, and row id 0x49 &gt;&gt; 2 = 0x12.
		/// </summary>
		private DataSize UncompressToken(out uint token) {
			token = 0;

			uint data;
			DataSize dataSize = UncompressData(out data);
			if (dataSize != DataSize.BadData) {
				uint TableType = g_tkCorEncodeToken[data & 3];
				token = MetaDataToken.TokenFromRid((data >> 2), TableType);
			}

			return dataSize;
		}

		/// <summary>
		/// The enum's numeric value is the byte count; callers check for BadData first, and its -1
		/// would be rejected by the int overload anyway.
		/// </summary>
		private void IncrementPosition(DataSize value) {
			IncrementPosition((int)value);
		}

		/// <summary>
		/// Refuses zero, negative or past-the-end steps, which keeps the cursor within
		/// 0..m_DataSize for every Read method that advances through here.
		/// </summary>
		private void IncrementPosition(int value) {
			if (value <= 0) {
				throw new ArgumentOutOfRangeException("value", value, "Argument is out of range.");
			}

			if (value > RemainingDataSize) {
				throw new ArgumentException("Cannot incremenet position past end of data.", "value");
			}

			m_Position += value;
		}
		#endregion
		#region Variables
		/// <summary>
		/// Indexed by the two low bits of a coded token, so its four entries cover every possible
		/// index.
		/// </summary>
		private static readonly uint[] g_tkCorEncodeToken = new uint[] {
			CorTokenType.mdtTypeDef, CorTokenType.mdtTypeRef, CorTokenType.mdtTypeSpec, 0x72000000
		};

        /// <summary>
        /// The bound blob, replaced on each Init; m_DataSize caches its length.
        /// </summary>
        private byte[] m_Data;
        private int m_DataSize;
        /// <summary>
        /// Offset of the next unread byte; the string, value and attribute readers below move it
        /// directly rather than through IncrementPosition.
        /// </summary>
        private int m_Position;
        #endregion
		#region Constructor
		private SignatureParser() {
		}
		#endregion                
		#region Methods
		private void Reset() {
			m_Position = 0;
		}
		#endregion
		#region Properties
		/// <summary>
		/// Bytes left after the cursor; zero or less makes UncompressData return BadData.
		/// </summary>
		private int RemainingDataSize {
			get {
                return (m_DataSize - m_Position);
			}
		}
		#endregion
		#region Methods
		/// <summary>
		/// GetCallingConvention extracts the convention kind from the first byte without advancing,
		/// so the signature object built next still sees that byte. Default and vararg conventions
		/// are method signatures, the field convention is a field signature, and anything else
		/// throws.
		/// </summary>
		public SignatureElement ReadMemberRefSig(IMetaDataScopeItem owner) {
			uint CallingConvention = CorCallingConvention.GetCallingConvention(PeekValue());
			switch (CallingConvention) {
				case CorCallingConvention.IMAGE_CEE_CS_CALLCONV_DEFAULT:
				case CorCallingConvention.IMAGE_CEE_CS_CALLCONV_VARARG:
					return ReadMethodSig(owner);
				case CorCallingConvention.IMAGE_CEE_CS_CALLCONV_FIELD:
					return ReadFieldSig(owner);
				default:
					throw new InvalidOperationException("Invalid signature type for member ref.");
			}
		}
		
		/// <summary>
		/// Method signatures go through the MethodSig.New factory, while the other signature kinds
		/// are constructed directly.
		/// </summary>
		public MethodSig ReadMethodSig(IMetaDataScopeItem owner) {
			return MethodSig.New(owner, this);
		}

		public FieldSig ReadFieldSig(IMetaDataScopeItem owner) {
			return new FieldSig(owner, this);
		}

		public LocalVarSig ReadLocalVarSig(IMetaDataScopeItem owner) {
			return new LocalVarSig(owner, this);
		}

		public PropertySig ReadPropertySig(IMetaDataScopeItem owner) {
			return new PropertySig(owner, this);
		}

		public MethodSpecSig ReadMethodSpecSig(IMetaDataScopeItem owner) {
			return new MethodSpecSig(owner, this);
		}

		/// <summary>
		/// Returns an empty array, not null, when the next value is not a modifier marker. The loop
		/// peeks again after each item, so it stops at the first non-marker value; it ends only if
		/// building a CustomModifierInfo moves the cursor. The pooled list is released in finally,
		/// even when decoding throws.
		/// </summary>
		public CustomModifierInfo[] ReadCustomMods(IMetaDataScopeItem owner) {
			uint Data = PeekValue();
			if (Data != CorToken.ELEMENT_TYPE_CMOD_OPT && Data != CorToken.ELEMENT_TYPE_CMOD_REQ) {
				return new CustomModifierInfo[0];
			}

			ArrayList Items = MemoryHelper.RequestArrayList();
			try {
				while (Data == CorToken.ELEMENT_TYPE_CMOD_OPT || Data == CorToken.ELEMENT_TYPE_CMOD_REQ) {
					Items.Add(new CustomModifierInfo(owner, this));
					Data = PeekValue();
				}
				return (CustomModifierInfo[])Items.ToArray(typeof(CustomModifierInfo));
			}
			finally {
				MemoryHelper.ReleaseArrayList(Items);
			}
		}

		public ParamElement ReadParam(IMetaDataScopeItem owner) {
			return new ParamElement(owner, this);
		}
		
		public RetTypeElement ReadRetType(IMetaDataScopeItem owner) {
			return new RetTypeElement(owner, this);
		}

		public TypedByRefElement ReadTypedByRef(IMetaDataScopeItem owner) {
			return new TypedByRefElement(owner, this);
		}

		public VoidElement ReadVoid(IMetaDataScopeItem owner) {
			return new VoidElement(owner, this);
		}

		public LocalVarElement ReadLocalVar(IMetaDataScopeItem owner) {
			return new LocalVarElement(owner, this);
		}

		public ByRefType ReadByRefType(IMetaDataScopeItem owner) {
			return new ByRefType(owner, this);
		}

		/// <summary>
		/// Peek methods surface BadData, including an empty remainder, as InvalidOperationException
		/// and never move the cursor.
		/// </summary>
		public uint PeekValue() {
			uint Value;
			DataSize dataSize = UncompressData(out Value);
			if (dataSize == DataSize.BadData) {
				throw new InvalidOperationException("Signature contains invalid data.");
			}

			return Value;
		}

        /// <summary>
        /// Same sign handling as UncompressSignedData, so the byte 0x7B peeks as -3.
        /// </summary>
        public int PeekSignedData() {
			int Value;
			DataSize dataSize = UncompressSignedData(out Value);
			if (dataSize == DataSize.BadData) {
				throw new InvalidOperationException("Signature contains invalid data.");
			}

            return Value;
        }

		public uint PeekToken() {
			uint Value;
			DataSize dataSize = UncompressToken(out Value);
			if (dataSize == DataSize.BadData) {
				throw new InvalidOperationException("Signature contains invalid data.");
			}

            return Value;
        }

		/// <summary>
		/// Advances by exactly the encoded width, 1, 2 or 4 bytes, so consecutive calls walk a
		/// sequence of compressed values.
		/// </summary>
		public uint ReadValue() {
			uint Value;
			DataSize dataSize = UncompressData(out Value);
			if (dataSize == DataSize.BadData) {
				throw new InvalidOperationException("Signature contains invalid data.");
			}
			
			IncrementPosition(dataSize);
			return Value;
		}

		public int ReadSignedData() {
			int Value;
			DataSize dataSize = UncompressSignedData(out Value);
			if (dataSize == DataSize.BadData) {
				throw new InvalidOperationException("Signature contains invalid data.");
			}

			IncrementPosition(dataSize);
			return Value;
		}

		public uint ReadToken() {
			uint Value;
			DataSize dataSize = UncompressToken(out Value);
			if (dataSize == DataSize.BadData) {
				throw new InvalidOperationException("Signature contains invalid data.");
			}

			IncrementPosition(dataSize);
			return Value;
		}

		/// <summary>
		/// Reads a SerString length prefix. The null-string marker yields -1, and other lead bytes
		/// use 1-, 2- or 4-byte forms, where any byte with both top bits set takes the 4-byte
		/// branch. The finally block advances past the prefix on every path, including the -1 case,
		/// which consumes one byte.
		/// </summary>
		private int ReadStringLength() {
			int IncrementValue = 1;
			try {
				if (m_Data[m_Position] == CorToken.SERIALIZATION_TYPE_STRING_NULL) {
					return -1;
				}

				if ((m_Data[m_Position] & 0x80) == 0x00) {
					return m_Data[m_Position];
				}
				else if ((m_Data[m_Position] & 0xC0) == 0x80) {
					IncrementValue = 2;
					return (m_Data[m_Position] & 0x3F) << 8 | m_Data[m_Position + 1];
				}
				else {
					IncrementValue = 4;
					return (m_Data[m_Position] & 0x3F) << 24 | m_Data[m_Position + 1] << 16 | m_Data[m_Position + 2] << 8 | m_Data[m_Position + 3];
				}
			}
			finally {
                m_Position += IncrementValue;
			}
		}
        
        /// <summary>
        /// A negative length stands for the null marker and gives null. Each byte is widened
        /// straight to a char, so bytes 0x80 to 0xFF become U+0080 to U+00FF rather than being
        /// UTF-8 decoded. The loop also stops at the array end, which yields a shorter string
        /// instead of throwing.
        /// </summary>
        private string ReadString(int length) {
			if (length < 0) {
				return null;
			}

			StringBuilder Builder = new StringBuilder();
			int EndPosition = m_Position + length;
            while ((m_Position < EndPosition) && (m_Data.Length > m_Position)) {
				byte CharValue = m_Data[m_Position];
				char Character = (char)CharValue;
                Builder.Append(Character);
                m_Position += sizeof(byte);
            }
            return Builder.ToString();
        }
        
        /// <summary>
        /// At or past the end it returns an empty string without reading any length prefix.
        /// </summary>
        private string ReadSerString() {
            if (m_Data.Length <= m_Position) {
                return string.Empty;
            }
            
            int Length = ReadStringLength();
            return ReadString(Length);
        }

		/// <summary>
		/// UnicodeEncoding defaults to little-endian UTF-16 and here decodes every remaining byte,
		/// so it suits blobs where the string runs to the end, as with ReadConstantValue.
		/// </summary>
		private string ReadUnicodeString() {
			System.Text.UnicodeEncoding Encoding = new System.Text.UnicodeEncoding();
			string Value = Encoding.GetString(m_Data, m_Position, (m_Data.Length - m_Position));
			m_Position += String.IsNullOrEmpty(Value) ? 0 : (Value.Length) * sizeof(int);
			return Value;
		}

		private string ReadStringValue(bool useUnicode) {
			return useUnicode ? ReadUnicodeString() : ReadSerString();
		}

		/// <summary>
		/// Reads fixed-width values with BitConverter, which uses the machine's byte order. An
		/// element type not listed here (for example STRING) returns null and leaves the cursor
		/// unchanged. Reading past the array end throws, and the custom-attribute readers turn that
		/// into a null result.
		/// </summary>
		private Object ReadPrimitiveValue(uint primitiveType) {
			Object Value = null;
			switch (primitiveType) {
				case CorToken.ELEMENT_TYPE_BOOLEAN:
					Value = (m_Data[m_Position] == 0) ? false : true;
					m_Position += sizeof(byte);
					break;

				case CorToken.ELEMENT_TYPE_CHAR:
					Value = BitConverter.ToChar(m_Data, m_Position);
					m_Position += sizeof(ushort);
					break;

				case CorToken.ELEMENT_TYPE_I1 :
                    Value = (sbyte)m_Data[m_Position];
                    m_Position += sizeof(byte);
                    break;

				case CorToken.ELEMENT_TYPE_I2:
					Value = BitConverter.ToInt16(m_Data, m_Position);
					m_Position += sizeof(ushort);
					break;

				case CorToken.ELEMENT_TYPE_I4:
					Value = BitConverter.ToInt32(m_Data, m_Position);
					m_Position += sizeof(uint);
					break;

				case CorToken.ELEMENT_TYPE_I8:
					Value = BitConverter.ToInt64(m_Data, m_Position);
					m_Position += sizeof(ulong);
					break;

				case CorToken.ELEMENT_TYPE_U1:
					Value = m_Data[m_Position];
					m_Position += sizeof(byte);
					break;

				case CorToken.ELEMENT_TYPE_U2:
					Value = BitConverter.ToUInt16(m_Data, m_Position);
					m_Position += sizeof(ushort);
					break;

				case CorToken.ELEMENT_TYPE_U4:
					Value = BitConverter.ToUInt32(m_Data, m_Position);
					m_Position += sizeof(uint);
					break;

				case CorToken.ELEMENT_TYPE_U8:
					Value = BitConverter.ToUInt64(m_Data, m_Position);
					m_Position += sizeof(ulong);
					break;

				case CorToken.ELEMENT_TYPE_R4:
					Value = BitConverter.ToSingle(m_Data, m_Position);
					m_Position += sizeof(float);
					break;

				case CorToken.ELEMENT_TYPE_R8:
					Value = BitConverter.ToDouble(m_Data, m_Position);
					m_Position += sizeof(double);
					break;
            }
			return Value;
		}

		private object ReadValue(TypeElement typeElement, bool useUnicode) {
			CustomAttributeArgumentType type;
			return ReadValue(typeElement, useUnicode, out type);
		}

		/// <summary>
		/// Chooses a decoder by the element's runtime class; type starts as PrimitiveValue and
		/// changes only for the class and enum cases. A class element stands for a typeof argument:
		/// its type name is skipped and null is returned.
		/// </summary>
		private Object ReadValue(TypeElement typeElement, bool useUnicode, out CustomAttributeArgumentType type) {
			type = CustomAttributeArgumentType.PrimitiveValue;
			StringTypeElement StringElement = typeElement as StringTypeElement;
			if (StringElement != null) {
				return ReadStringValue(useUnicode);
			}

			PrimitiveTypeElement PrimitiveElement = typeElement as PrimitiveTypeElement;
			if (PrimitiveElement != null) {
				return ReadPrimitiveValue(PrimitiveElement.PrimitiveElementType);
			}

			ClassTypeElement ClassElement = typeElement as ClassTypeElement;
			if (ClassElement != null) {
                type = CustomAttributeArgumentType.TypeOfExpression;
				ReadSerString(); // System type name
				return null; // Not used
			}

			ValueTypeElement ValueElement = typeElement as ValueTypeElement;
			// Only enums are decoded. The type is resolved if needed, and other value types return
			// null without consuming bytes.
			if (ValueElement != null) {
				ITypeInfo ValueType = ValueElement.RealType;
				if (ValueType.IsUnresolved) {
					ValueType = ValueType.Resolve();
				}
				if ((ValueType == null) || !ValueType.IsEnum) {
					return null;
				}

				IFieldInfo[] Fields = ValueType.Fields;
				if (Fields == null || Fields.Length == 0) {
					return null;
				}

				IFieldInfo Field = Fields[0];
				if (Field == null) {
					return null;
				}

				// The first field's type is taken as the underlying type, with I4 used when it is
				// not a primitive element.
				PrimitiveTypeElement EnumValueType = (Field.Type as PrimitiveTypeElement);
				Object FieldValue = ReadValue(EnumValueType ?? new PrimitiveTypeElement(CorToken.ELEMENT_TYPE_I4), useUnicode);

				IFieldInfo EnumField = null;
				// Object.Equals on boxed numbers is true only when both boxes hold the same type
				// (an int 1 does not equal a byte 1), so a match needs the field constant boxed as
				// the type just read. With no match the result is null, but type still becomes
				// EnumElement.
				foreach (IFieldInfo Item in Fields) {
					if (Item != null && Item.Value != null && Item.Value.Equals(FieldValue)) {
						EnumField = Item;
						break;
					}
				}
				type = CustomAttributeArgumentType.EnumElement;
				return EnumField;
			}

			// Consumes one tag byte. A tagged object is followed by an element-type byte and a
			// primitive value; an enum tag skips the type name and yields null; any other tag
			// yields null after the tag alone.
			ObjectTypeElement ObjectElement = typeElement as ObjectTypeElement;
			if (ObjectElement != null) {
				byte Identifer = m_Data[m_Position];
				++m_Position;

				// Value Type boxed into object
				if (Identifer == CorToken.SERIALIZATION_TYPE_TAGGED_OBJECT) {

					uint ElementType = m_Data[m_Position];
					m_Position += sizeof(byte);

					return ReadPrimitiveValue(ElementType);
				}
				else if (Identifer == CorToken.SERIALIZATION_TYPE_ENUM) {
					ReadSerString();  // Type name
					return null;
				}
			}
                
            return null;
		}
		#endregion
		#region Public Methods
		/// <summary>
		/// Strings are read as UTF-16 here, while attribute blobs pass false and read SerStrings.
		/// </summary>
		public object ReadConstantValue(IMetaDataScopeItem owner) {
			TypeElement Element = ReadType(owner);
            return ReadValue(Element, true);
		}

		/// <summary>
		/// The prolog is read from offset 0, not from the cursor, and must be the little-endian
		/// value 1, i.e. bytes 01 00. Fixed arguments are then read in parameter order; a null
		/// parameter leaves a null slot and consumes nothing. Any exception during decoding makes
		/// the whole result null.
		/// </summary>
		public CustomAttributeArgument[] ReadCustomAttributeArguments(MethodSig signature) {
			
			ushort PrologLength = BitConverter.ToUInt16(m_Data, 0);
			if (PrologLength != 1) {
				return null;
			}

			m_Position += sizeof(ushort);

			if (signature == null || signature.Parameters == null) {
				return null;
			}

			CustomAttributeArgument[] Arguments;
			try {
				int SignatureCount = signature.Parameters.Length;
				Arguments = new CustomAttributeArgument[SignatureCount];

				for (int i = 0; i < SignatureCount; i++) {
					IParameterSignature Signature = signature.Parameters[i];
					if (Signature != null) {
						CustomAttributeArgumentType argType;
						Object Value = ReadValue(Signature.Type as TypeElement, false, out argType);
						Arguments[i] = new CustomAttributeArgument(argType, Value);
					}
				}
			}
			catch {
				return null;
			}

			return Arguments;
		}

		/// <summary>
		/// Enum-tagged and Type-tagged argument types return null after consuming their bytes,
		/// which makes ReadCustomAttributeNamedArguments give up on the whole set.
		/// </summary>
		public TypeElement ReadAttributeArgumentType(IMetaDataScopeItem owner) {
			if (m_Data[m_Position] == CorToken.SERIALIZATION_TYPE_ENUM) {
				++m_Position;
				ReadSerString();
				return null;
			}
			else if (m_Data[m_Position] == CorToken.SERIALIZATION_TYPE_TYPE) {
				++m_Position;
				return null;
			}

			return ReadType(owner);
		}

		/// <summary>
		/// Reads from the current cursor, so it expects to be called after
		/// ReadCustomAttributeArguments on the same parser, when the cursor sits on the
		/// named-argument count. Every entry must decode and resolve to a field or property of the
		/// attribute type, or the whole result is null.
		/// </summary>
		public CustomAttributeArgument[] ReadCustomAttributeNamedArguments(MetaDataCustomAttributeRow owner) {

			TypeInfo AttributeType = CustomAttributeInfo.GetCustomAttributeType(owner, owner.Scope);
			if (AttributeType == null) {
				return null;
			}

			CustomAttributeArgument[] NamedArguments;
			try {
				ushort NumNamedArgs = BitConverter.ToUInt16(m_Data, m_Position);
				m_Position += sizeof(ushort);

				// Read NamedArgs
				NamedArguments = new CustomAttributeArgument[NumNamedArgs];
				for (int i = 0; i < NumNamedArgs; i++) {
					byte TargetIdentifier = m_Data[m_Position];
					m_Position++;
					if ((TargetIdentifier != CorToken.IMAGE_CEE_CS_SERIALIZATION_FIELD)
                    && (TargetIdentifier != CorToken.IMAGE_CEE_CS_SERIALIZATION_PROPERTY)) {
                        return null;
					}

					TypeElement ElementType = null;
					string fieldOrPropName = string.Empty;

					// In the tagged-object branch the name is read before the type; in the other
					// branch the type comes first.
					if (m_Data[m_Position] == CorToken.SERIALIZATION_TYPE_TAGGED_OBJECT) {
						m_Position++;

						fieldOrPropName = ReadSerString();

						ElementType = ReadAttributeArgumentType(owner);
					}
					else {
						ElementType = ReadAttributeArgumentType(owner);
						fieldOrPropName = ReadSerString();
					}

					if (ElementType == null || string.IsNullOrEmpty(fieldOrPropName)) {
						return null;
					}

					IMetaDataInfo IdentifierInfo = null;
					// Find property or field by name...
					if (TargetIdentifier == CorToken.IMAGE_CEE_CS_SERIALIZATION_FIELD) {
						// Matches by exact name and keeps the first field or property found,
						// chosen by the target tag read above.
						IdentifierInfo = AttributeType.FindField(
							delegate(IFieldInfo field) {
								return field.Name == fieldOrPropName;
							});
					}
					else if (TargetIdentifier == CorToken.IMAGE_CEE_CS_SERIALIZATION_PROPERTY) {
						IdentifierInfo = AttributeType.FindProperty(
							delegate(IPropertyInfo property) {
								return property.Name == fieldOrPropName;
							});
					}

					if (IdentifierInfo == null) {
						return null;
					}

                    CustomAttributeArgumentType argType;
					Object TargetValue = ReadValue(ElementType, false, out argType);
                    // A null value, as from typeof, enum or unmatched enum arguments, discards
                    // every named argument, not just this one.
                    if (TargetValue == null) {
                        return null;
                    }
					CustomAttributeArgument Argument = new CustomAttributeArgument(argType, TargetValue);
					Argument.Info = IdentifierInfo;
					NamedArguments[i] = Argument;
				}
			}
			catch {
                return null;
			}
			return NamedArguments;
		}

        #endregion
        #region Properties
        /// <summary>
        /// True only when the cursor sits exactly on the blob's length.
        /// </summary>
        public bool AtEndOfSignature {
            get {
                return m_Position == m_DataSize;
            }
        }
        #endregion
		#region Pool
		/// <summary>
		/// Any major version other than 1 gets the generic-aware parser.
		/// </summary>
		private static SignatureParser CreateNewParser() {
			switch(ScopeManager.FrameworkVersion.Major) {
				case 1:
					return new SignatureParser1();
				case 2:
					return new SignatureParser2();
				default:
					return new SignatureParser2();
			}
        }

		private static readonly object m_ParsersLock = new object();
		/// <summary>
		/// Created lazily inside New, and accessed only under m_ParsersLock.
		/// </summary>
		private static Queue m_Parsers;

		/// <summary>
		/// Reuses a queued parser or creates one, then rebinds it to data under the lock. The
		/// caller owns the result until Release; after that another New may rebind it, so it must
		/// not be used again.
		/// </summary>
		public static SignatureParser New(byte[] data) {
			lock (m_ParsersLock) {
				if (m_Parsers == null) {
					m_Parsers = new Queue();
				}

				if (m_Parsers.Count == 0) {
					m_Parsers.Enqueue(CreateNewParser());
				}

				SignatureParser Parser = (SignatureParser)m_Parsers.Dequeue();
				Parser.Init(data);
				return Parser;
			}
		}

		/// <summary>
		/// Puts the parser back with no check; releasing the same instance twice would let two
		/// later callers share one cursor.
		/// </summary>
		public static void Release(SignatureParser parser) {
			lock (m_ParsersLock) {
				m_Parsers.Enqueue(parser);
			}
		}
        #endregion
		/// <summary>
		/// Each member's value is the number of encoded bytes, and IncrementPosition relies on
		/// this.
		/// </summary>
		private enum DataSize {
			BadData = -1,
			Byte = 1,
			Word = 2,
			DWord = 4,
		}
	}
}
