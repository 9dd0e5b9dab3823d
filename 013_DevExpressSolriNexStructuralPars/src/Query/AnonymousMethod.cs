/*
 * Method element created with a given name, used by query code.
 */
namespace DevExpress.SolriNex.StructuralParser.Query {
	internal class AnonymousMethod : Method {

		public AnonymousMethod(string name) {
			this.Name = name;
		}
	}
}
