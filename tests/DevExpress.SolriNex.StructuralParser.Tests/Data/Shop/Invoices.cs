/*
 * Parser test data: Total's loop summing positive amounts matches Order.Sum in Orders.cs, giving
 * the duplicate search its one cluster; Describe has no counterpart there.
 */
using System;
using System.Collections.Generic;

namespace Shop {
	public class Invoice {
		public List<decimal> Amounts = new List<decimal>();

		public decimal Total() {
			decimal sum = 0;
			foreach (decimal amount in Amounts) {
				if (amount > 0)
					sum = sum + amount;
			}
			return sum;
		}
		public string Describe(int count) {
			string text = "Invoice";
			for (int i = 0; i < count; i++)
				text = text + "!";
			return text;
		}
	}
}
