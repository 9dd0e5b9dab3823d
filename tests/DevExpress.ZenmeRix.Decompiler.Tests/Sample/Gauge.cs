/*
 * Gives the sample type whose compiled members the tests read back through metadata, one method
 * for each construct under test. The constructs include loops, switch, try/catch/finally, a
 * conditional, short-circuit logic, ref and out arguments, a generic method, a field-like event
 * and a property that raises it. Method names are unique, so the tests can pick a method by name
 * alone.
 */
using System;
using System.Collections.Generic;
using System.Text;

namespace DecompilerSample {
	public class Gauge {
		int _Level;
		/// <summary>
		/// A public field, so Total's foreach reads it through this.Marks.
		/// </summary>
		public List<int> Marks = new List<int>();
		public event EventHandler Changed;

		public int Level {
			get { return _Level; }
			set {
				_Level = value;
				// Raises Changed only when a handler is attached, after the new value is stored.
				if (Changed != null)
					Changed(this, EventArgs.Empty);
			}
		}
		public int Sum(int[] values) {
			int sum = 0;
			// Sum({1, 2, 3}): i runs 0, 1, 2, so sum runs 1, 3, 6 and the method returns 6.
			for (int i = 0; i < values.Length; i++)
				sum += values[i];
			return sum;
		}
		public string Describe(int level) {
			if (level > 10)
				return "high";
			return "low";
		}
		public string Grade(int level) {
			string text;
			if (level > 10)
				text = "high";
			else
				text = "low";
			return text.ToUpper();
		}
		public int Count(int limit) {
			int count = 0;
			// Count(10) steps 0, 2, 4, 6, 8, 10 and returns 10; an odd limit such as 9 also
			// returns 10.
			while (count < limit)
				count = count + 2;
			return count;
		}
		public int Halve(int n) {
			// The body runs before the test: Halve(100) gives 50, 25, 12, 6 and returns 6, and
			// Halve(8) still halves once, to 4.
			do {
				n = n / 2;
			} while (n > 10);
			return n;
		}
		public int Total() {
			int total = 0;
			foreach (int mark in Marks)
				total += mark;
			return total;
		}
		public string Name(int code) {
			switch (code) {
				case 1: return "one";
				case 2: return "two";
				case 3: return "three";
				default: return "many";
			}
		}
		public int Parse(string text) {
			try {
				return int.Parse(text);
			} catch (FormatException) {
				// Only a FormatException turns into -1; other exceptions from int.Parse, such as
				// on null, pass through.
				return -1;
			}
		}
		public int Guarded(int[] values) {
			int result = 0;
			try {
				result = values[0];
			} finally {
				// Runs whether or not values[0] throws, so _Level grows on every call.
				_Level++;
			}
			return result;
		}
		public int Max(int a, int b) {
			return a > b ? a : b;
		}
		public bool Between(int value, int low, int high) {
			return value >= low && value <= high;
		}
		public string Join(int a) {
			StringBuilder builder = new StringBuilder(a.ToString());
			builder.Append(';');
			return builder.ToString();
		}
		public int[] Pair(int a) {
			int[] pair = new int[2];
			pair[0] = a;
			pair[1] = a + 1;
			return pair;
		}
		public static Gauge Make(int level) {
			Gauge gauge = new Gauge();
			gauge.Level = level;
			return gauge;
		}
		public int Check(int level) {
			bool high = level > 10;
			if (high)
				return 1;
			return 0;
		}
		public long Widen(object value) {
			// Unboxes to int and then widens, so value must hold a boxed int.
			return (long)(int)value;
		}
		public string Joined(string a, string b) {
			string[] parts = new string[3];
			parts[0] = a;
			parts[1] = "-";
			parts[2] = b;
			// Concat joins the three parts in array order, so Joined("x", "y") returns "x-y".
			return string.Concat(parts);
		}
		public int Pairs(int n) {
			int sum = 0;
			// j starts at i + 3 and steps with i, so Pairs(2) adds 3 and 4 and returns 7.
			for (int i = 0, j = i + 3; i < n; i++, j++)
				sum += j;
			return sum;
		}
		public bool Read(string text, int value) {
			// value is an ordinary parameter, so TryParse writes through the address of the
			// method's own copy.
			return int.TryParse(text, out value);
		}
		public int Bump(int n) {
			Add(ref n);
			return n;
		}
		static void Add(ref int value) {
			value++;
		}
		public bool ReadLevel(string text) {
			// TryParse writes straight into the field _Level, through its address.
			return int.TryParse(text, out _Level);
		}
		public string Text<T>(T item) {
			return item.ToString();
		}
	}
}
