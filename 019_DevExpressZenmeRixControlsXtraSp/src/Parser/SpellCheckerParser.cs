/*
 * Two Position kinds for the spell-check parser. UndefinedPosition throws on every arithmetic
 * operation, every comparison and every value access. IntPosition wraps an int offset and adds,
 * subtracts and compares it. IntPosition only works with other IntPositions, and it treats a null
 * reference as its shared zero position.
 */
using System;
using System.Collections;
namespace DevExpress.ZenmeRix.Controls.XtraSpellChecker.Parser {
	public class UndefinedPosition : Position {
		public UndefinedPosition() : base() { }
		protected override Position InternalAdd(Position position) { throw new Exception("Cannot Add to Undefined"); }
		protected override Position InternalSubtract(Position position) { throw new Exception("Cannot Subtract from Undefined"); }
		protected override int InternalCompare(Position position) { throw new Exception("Cannot Compare the Undefined"); }
		protected override object ActualPosition {
			get { throw new Exception("Cannot get the ActualPosition of Undefined"); }
			set { throw new Exception("Cannot set the ActualPosition of Undefined."); }
		}
		protected override Position InternalSubtractFromNull() { throw new Exception("Cannot Subtract from Undefined"); }
	}
	public class IntPosition : Position {
		/// <summary>
		/// Shared zero-valued instance returned by Null. GetIntPositionFromPosition uses it in
		/// place of a null argument, so adding null to 5 gives a new IntPosition of 5.
		/// </summary>
		static IntPosition nullPosition = CreateNullPosition();
		private static IntPosition CreateNullPosition() {
			return new IntPosition(0);
		}
		int actualIntPosition = -1;
		public IntPosition(int actualValue)
			: base(actualValue){
			actualIntPosition = actualValue;
		}
		protected virtual IntPosition GetIntPositionFromPosition(Position position) {
			if((object)position == null) return Null;
			IntPosition intValue = position as IntPosition;
			// Any other Position subclass, UndefinedPosition included, is rejected here rather
			// than mixed with integer offsets.
			if((object)intValue == null) throw new NotSupportedException("Incompatible Position class");
			return intValue;
		}
		protected override Position InternalAdd(Position position) {
			IntPosition intPosition = GetIntPositionFromPosition(position);
			return new IntPosition(ActualIntPosition + intPosition.ActualIntPosition);
		}
		protected override Position InternalSubtract(Position position) {
			IntPosition intPosition = GetIntPositionFromPosition(position);
			return new IntPosition(ActualIntPosition - intPosition.ActualIntPosition);
		}
		protected override int InternalCompare(Position position) {
			IntPosition intPosition = GetIntPositionFromPosition(position);
			// The result comes from the default int comparer, e.g. comparing 3 with 8 gives a
			// negative value.
			return System.Collections.Generic.Comparer<int>.Default.Compare(ActualIntPosition, intPosition.ActualIntPosition);
		}
		protected override object ActualPosition {
			get { return ActualIntPosition; }
			// Convert.ToInt32 accepts boxed numbers or numeric strings; a non-numeric string
			// throws FormatException.
			set { ActualIntPosition = Convert.ToInt32(value); }
		}
		public int ActualIntPosition {
			get { return actualIntPosition; }
			set { actualIntPosition = value; }
		}
		public static IntPosition Null { get { return nullPosition; } }
		/// <summary>
		/// Computes zero minus this value, e.g. 5 becomes -5.
		/// </summary>
		protected override Position InternalSubtractFromNull() { return new IntPosition(-ActualIntPosition); }
	}
}
