/*
 * A sample class whose Add adds a quantity to the public Count and returns the new total.
 */
namespace Shop {
	public class Orders {
		public int Count;

		public int Add(int quantity) {
			Count = Count + quantity;
			return Count;
		}
	}
}
