/*
 * Test data for the duplicate search: InvoiceTotal's discount-and-tax body is repeated token for
 * token as OrderTotal in Orders.cs, giving one clone pair. The tool's output test expects this
 * method's name on the file's seventh line, so shifting or editing it changes what the tests see.
 */
using System.Collections.Generic;

namespace Billing {
	public class Invoices {
		public string Number { get; set; }

		public decimal InvoiceTotal(IEnumerable<decimal> prices, decimal rate) {
			decimal total = 0;
			decimal discount = 0;
			int count = 0;
			foreach (decimal price in prices) {
				if (price <= 0)
					continue;
				count = count + 1;
				total = total + price;
				if (price > 100)
					discount = discount + price / 10;
				else if (price > 50)
					discount = discount + price / 20;
				else
					discount = discount + price / 50;
			}
			if (count > 10)
				discount = discount + total / 100;
			if (discount > total / 2)
				discount = total / 2;
			// Worked example: prices 120 and 60 with rate 10 give total 180 and discount 12 + 3 =
			// 15. Tax is then 165 * 10 / 100 = 16.5, and the result is 181.5.
			decimal tax = (total - discount) * rate / 100;
			decimal result = total - discount + tax;
			if (result < 0)
				result = 0;
			System.Console.WriteLine("{0} items, total {1}, discount {2}, tax {3}", count, total, discount, tax);
			return result;
		}
	}
}
