/*
 * Wraps a member reference row that the constructor finds by token and links back to this object.
 * The parent and the signature are read lazily from the row on first access. The parent token
 * resolves to a type or a module reference, and the assembly comes from that parent when it is an
 * assembly item. Resolving to a concrete member is handed to MemberRefHelper.
 */
using System.Text;

using DevExpress.ZenmeRix.MetaData.Internal.Rows;
using DevExpress.ZenmeRix.MetaData.Internal.Signatures;
using DevExpress.ZenmeRix.MetaData.Internal;
using DevExpress.ZenmeRix.MetaData.Interop;
using DevExpress.ZenmeRix.MetaData.Signatures;

namespace DevExpress.ZenmeRix.MetaData.Internal.Info {
	internal class MemberRefInfo : ModuleItem, IMemberRefInfo {
		private MetaDataMemberRefRow m_Row;
		private BaseInfo m_Parent;
		private SignatureElement m_Signature;
		private TypeInfo m_Owner;

		public MemberRefInfo(MetaDataScope scope, uint token, ModuleInfo module)
			: base(scope, token, module) {
			m_Row = (MetaDataMemberRefRow)Scope.FindRowByToken(Token);
			m_Row.ParentInfo = this;
		}

		/// <summary>
		/// Picks the resolver by the token's table kind. A MethodDef parent throws, and any other
		/// kind leaves m_Parent null, so Parent retries this on every access.
		/// </summary>
		void LoadParent() {
			switch(MetaDataToken.TypeFromToken(m_Row.Parent)) {
				case MetaDataToken.mdtTypeRef :
				case MetaDataToken.mdtTypeDef :
				case MetaDataToken.mdtTypeSpec :
					m_Parent = Module.GetType(m_Row.Parent);
					break;
				case MetaDataToken.mdtModuleRef :
					m_Parent = Module.GetModuleReference(m_Row.Parent);
					break;
				case MetaDataToken.mdtMethodDef :
					throw new MetaDataException("MethodDef tokens not understood as parent of MemberRef.");
			}
		}

		void LoadSignature() {
			if(m_Signature != null) return;

			// The parser comes from New and is handed back with Release once the signature has
			// been read.
			SignatureParser parser = SignatureParser.New(m_Row.Blob);
			m_Signature = parser.ReadMemberRefSig(this);
			SignatureParser.Release(parser);
		}

		internal override int GetTotalMemory() {
			int result = base.GetTotalMemory();

			if(m_Signature != null) result += m_Signature.GetTotalMemory();

			return result;
		}

		internal void SetOwner(TypeInfo owner) {
			m_Owner = owner;
		}

		internal SignatureElement Signature {
			get {
				if(m_Signature == null) LoadSignature();
				return m_Signature;
			}
		}

		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			builder.Append(m_Row.Name);
			// Only field signatures get a " : " before their type text; other signatures follow
			// the name directly.
			if(Signature is FieldSig) builder.Append(" : ");
			((IDisplayableItem)Signature).BuildDisplayText(builder, options);
		}

		public IMemberInfo GetMemberInfo(ITypeInfo parentType) {
			return MemberRefHelper.GetMemberByMemberRef(this, parentType) as IMemberInfo;
		}

		public IMemberInfo GetMemberInfo() {
			return MemberRefHelper.GetMemberByMemberRef(this, Parent as ITypeInfo) as IMemberInfo;
		}

		public override string Name {
			get {
				return m_Row.Name;
			}
		}

		public IMetaDataInfo Parent {
			get {
				if(m_Parent == null) LoadParent();
				return m_Parent;
			}
		}

		IMetaDataSignature IMemberRefInfo.Signature {
			get { return Signature; }
		}
		/// <summary>
		/// Reading Parent here may trigger its lazy load; without an assembly-item parent the base
		/// lookup decides.
		/// </summary>
		protected override IAssemblyInfo GetAssembly() {
			IAssemblyItem asitem = Parent as IAssemblyItem;
			return asitem == null ? base.GetAssembly() : asitem.Assembly;
		}
	}
}
