/*
 * Defines two IFlag value types: EmptyFlag, which holds no data and ties with any flag, and
 * StringFlag, which wraps a string and compares it under invariant-culture rules.
 */
using System;
namespace DevExpress.ZenmeRix.Controls.XtraSpellChecker {
	public struct EmptyFlag : IFlag
	{
		/// <summary>
		/// Returns 0 for any argument, so ordering treats it as tied with every flag.
		/// </summary>
		public int CompareTo(IFlag other)
		{
			return 0;
		}
		public override bool Equals(object obj)
		{
			return obj is EmptyFlag;
		}
		public override int GetHashCode()
		{
			return 0;
		}

		public static EmptyFlag Instance = new EmptyFlag();

	}
	public struct StringFlag : IFlag, IComparable<StringFlag> {
		readonly string value;
		public StringFlag(string value) { this.value = value; }
		#region IFlag Members
		/// <summary>
		/// Precondition: flag must be a boxed StringFlag, since the unboxing cast throws
		/// InvalidCastException otherwise.
		/// </summary>
		public int CompareTo(IFlag flag) { return CompareTo((StringFlag)flag); }
		public override int GetHashCode() { return value.GetHashCode(); }
		#endregion
		public override string ToString() { return value; }
		public override bool Equals(object obj) {
			return obj is StringFlag && Equals((StringFlag)obj);
		}
		#region IEquatable<StringFlag> Members
		public bool Equals(StringFlag flag) {
			// Uses the same invariant-culture rules as CompareTo below.
			return string.Equals(value, flag.value, StringComparison.InvariantCulture);
		}
		public static bool operator ==(StringFlag flag1, StringFlag flag2) {
			return flag1.Equals(flag2);
		}
		public static bool operator !=(StringFlag flag1, StringFlag flag2) {
			return !flag1.Equals(flag2);
		}
		#endregion
		#region IComparable<StringFlag> Members
		public int CompareTo(StringFlag other) {
			return string.Compare(value, other.value, StringComparison.InvariantCulture);
		}
		#endregion
	}
}
