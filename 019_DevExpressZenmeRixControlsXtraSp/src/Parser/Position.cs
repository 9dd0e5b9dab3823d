// Missing own logic of the spell checker: the text position base that IntPosition and UndefinedPosition fill in.
namespace DevExpress.ZenmeRix.Controls.XtraSpellChecker.Parser {
	/// <summary>
	/// Represents text positions. The static Add, Subtract and IsLess methods handle null and the
	/// shared Undefined instance themselves and pass every other case to the abstract Internal
	/// members of a derived position. Undo items start with Undefined bounds, and UndoReplaceItem
	/// writes OldText back through its SearchStrategy's ReplaceWord, then asks for the word to be
	/// rechecked and for item positions to be updated.
	/// </summary>
	public abstract class Position {
		static readonly Position undefined = new UndefinedPosition();
		protected Position() { }
		protected Position(object actualPosition) { }
		public static Position Undefined { get { return undefined; } }
		protected abstract Position InternalAdd(Position position);
		protected abstract Position InternalSubtract(Position position);
		protected abstract int InternalCompare(Position position);
		protected abstract Position InternalSubtractFromNull();
		protected abstract object ActualPosition { get; set; }
		/// <summary>
		/// A null first operand returns the second unchanged, so null acts as zero in addition.
		/// </summary>
		public static Position Add(Position position1, Position position2) {
			if((object)position1 == null) return position2;
			return position1.InternalAdd(position2);
		}
		public static Position Subtract(Position position1, Position position2) {
			// Null minus null is null. Null minus p is left to p.InternalSubtractFromNull.
			if((object)position1 == null) return (object)position2 == null ? null : position2.InternalSubtractFromNull();
			return position1.InternalSubtract(position2);
		}
		// Undefined lies before every defined position.
		public static bool IsLess(Position position1, Position position2) {
			// Undefined is never less than itself. A null operand is compared through the other
			// position's InternalCompare(null).
			if((object)position1 == (object)undefined) return (object)position2 != (object)undefined;
			if((object)position2 == (object)undefined) return false;
			if((object)position1 == null) return (object)position2 != null && position2.InternalCompare(null) > 0;
			return position1.InternalCompare(position2) < 0;
		}
		/// <summary>
		/// Convert.ToString turns a null ActualPosition into an empty string.
		/// </summary>
		public override string ToString() { return System.Convert.ToString(ActualPosition); }
	}
	public interface IUndoItem {
		void DoUndo();
		bool NeedRecheckWord { get; }
		bool ShouldUpdateItemPosition { get; }
		Position StartPosition { get; set; }
		Position FinishPosition { get; set; }
	}
	public abstract class UndoItemBase : IUndoItem {
		readonly Strategies.SearchStrategy searchStrategy;
		protected UndoItemBase(Strategies.SearchStrategy searchStrategy) {
			this.searchStrategy = searchStrategy;
			// Both bounds stay Undefined, not null, until whoever creates the item sets them.
			StartPosition = Position.Undefined;
			FinishPosition = Position.Undefined;
		}
		protected Strategies.SearchStrategy SearchStrategy { get { return searchStrategy; } }
		public string OldText { get; set; }
		public Position StartPosition { get; set; }
		public Position FinishPosition { get; set; }
		public abstract bool NeedRecheckWord { get; }
		public virtual bool ShouldUpdateItemPosition { get { return false; } }
		protected abstract void DoAtomarUndoOperationCore();
		public void DoUndo() { DoAtomarUndoOperationCore(); }
	}
	// Puts the replaced word back: the text from StartPosition to FinishPosition becomes OldText again.
	public class UndoReplaceItem : UndoItemBase {
		public UndoReplaceItem(Strategies.SearchStrategy searchStrategy) : base(searchStrategy) { }
		public override bool NeedRecheckWord { get { return true; } }
		public override bool ShouldUpdateItemPosition { get { return true; } }
		protected override void DoAtomarUndoOperationCore() {
			SearchStrategy.ReplaceWord(StartPosition, FinishPosition, OldText);
		}
	}
}
