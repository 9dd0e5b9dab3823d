/*
 * Type declaration built from a given name, with a SplitOnMembers flag that starts as true.
 */
namespace DevExpress.SolriNex.StructuralParser.Query {
	public class AnonymousType : TypeDeclaration {
		public const string AnonymousTypeName = "<$AnonymousTypeElement$>";

		public AnonymousType(string name) {
			this.Name = name;
		}

		bool _SplitOnMembers = true;

		public bool SplitOnMembers {
			get {
				return _SplitOnMembers;
			}
			set {
				_SplitOnMembers = value;
			}
		}
	}
}
