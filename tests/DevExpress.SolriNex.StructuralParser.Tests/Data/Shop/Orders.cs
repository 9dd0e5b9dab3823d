/*
 * Counterpart of Invoice: Sum repeats Invoice.Total's loop with other names, which the normalizer
 * test renames to l0_1 and l0_2; the auto-properties yield the get and set chunks.
 */
using System;
using System.Collections.Generic;

namespace Shop {
	public class Order {
		public int Id { get; set; }
		public decimal Total { get; set; }
		public List<decimal> Lines = new List<decimal>();

		public decimal Sum() {
			decimal result = 0;
			foreach (decimal line in Lines) {
				if (line > 0)
					result = result + line;
			}
			return result;
		}
		public decimal Discounted(decimal rate) {
			return (Total * rate) + (Total - 1);
		}
	}
}
