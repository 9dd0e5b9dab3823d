/*
 * Parses and displays one local variable entry from a local variable signature. The entry holds
 * optional custom modifiers, optional pinned markers, and the variable type, which may be
 * by-reference. The parsed type and pinned flag are exposed through ILocalVariable.
 */
using System;
using System.Text;
using DevExpress.ZenmeRix.MetaData;

namespace DevExpress.ZenmeRix.MetaData.Internal.Signatures {
	using Info = DevExpress.ZenmeRix.MetaData.Internal.Info;

	internal class LocalVarElement : SignatureElement, ILocalVariable {
		private CustomModifierInfo[] m_Modifiers;
		private Boolean m_Pinned;
		private TypeElement m_Type;

		public LocalVarElement(IMetaDataScopeItem owner, SignatureParser parser)
			: base(owner, parser) {
		}

		#region Parser
		protected override void Parse(SignatureParser parser) {
			// [ CustomMod ]* 
			m_Modifiers = parser.ReadCustomMods(Owner);

			// ( [ PINNED ] [ BYREF ] Type
			UInt32 elementType = parser.PeekValue();

			// Any number of pinned tokens is accepted; repeated tokens only set the flag again.
			while (elementType == SignatureToken.ELEMENT_TYPE_PINNED) {
				parser.ReadValue(); // skip token
				m_Pinned = true;
				elementType = parser.PeekValue();
			}

			// The BYREF token was only peeked, so ReadByRefType still finds it at the current
			// position.
			if (elementType == SignatureToken.ELEMENT_TYPE_BYREF) {
				m_Type = parser.ReadByRefType(Owner);
			}
			else
				m_Type = parser.ReadType(Owner);
		}
		#endregion Parser

		/// <summary>
		/// Output order is modifiers (only with IncludeCustomModifiers), then "pinned ", then the
		/// type, for example "pinned Int32".
		/// </summary>
		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			if ((options & DisplayTextOptions.IncludeCustomModifiers) == DisplayTextOptions.IncludeCustomModifiers) {
				foreach (CustomModifierInfo mod in m_Modifiers) {
					((IDisplayableItem)mod).BuildDisplayText(builder, options);
					builder.Append(' ');
				}
			}
			if (m_Pinned)
				builder.Append("pinned ");
			((IDisplayableItem)m_Type).BuildDisplayText(builder, options);
		}

		public CustomModifierInfo[] Modifiers {
			get { return m_Modifiers; }
		}
		Boolean ILocalVariable.Pinned {
			get { return m_Pinned; }
		}
		public TypeElement Type {
			get { return m_Type; }
		}
		ITypeInfo ILocalVariable.Type {
			get { return Type; }
		}
	}
}
