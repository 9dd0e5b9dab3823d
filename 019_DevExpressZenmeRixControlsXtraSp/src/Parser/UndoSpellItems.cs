/*
 * Undo records for spell-check actions, plus a composite that replays them as one step. Each item
 * variant reports through NeedRecheckWord whether the checker should revisit the word after undo;
 * the silent variants and UndoAddWordItem report false. CompositeUndoItem undoes its items newest
 * first inside a transaction. It tracks the furthest start position among items needing a recheck,
 * then moves the strategy's CurrentPosition there. UpdateItemPositionsByChangeAll shifts stored
 * ranges after a change-all edit.
 */
using System.Collections.Generic;
using DevExpress.ZenmeRix.Controls.XtraSpellChecker.Parser;
using DevExpress.ZenmeRix.Controls.XtraSpellChecker.Strategies;
namespace DevExpress.ZenmeRix.Controls.XtraSpellChecker.Parser {
	#region UndoIgnoreItem
	public class UndoIgnoreItem : UndoItemBase {
		public UndoIgnoreItem(SearchStrategy searchStrategy) : base(searchStrategy) { }
		protected override void DoAtomarUndoOperationCore() {
			// Removes the ignore-list entry that matches this item's range and original text.
			SearchStrategy.IgnoreList.Remove(StartPosition, FinishPosition, OldText);
		}
		public override bool NeedRecheckWord { get { return true; } }
	}
	#endregion
	#region UndoSilentReplaceItem
	public class UndoSilentReplaceItem : UndoReplaceItem {
		public UndoSilentReplaceItem(SearchStrategy searchStrategy) : base(searchStrategy) { }
		public override bool NeedRecheckWord { get { return false; } }
	}
	#endregion
	#region UndoAddWordItem
	public class UndoAddWordItem : UndoItemBase {
		public UndoAddWordItem(SearchStrategy searchStrategy) : base(searchStrategy) { }
		public override bool NeedRecheckWord { get { return false; } }
		protected override void DoAtomarUndoOperationCore() { }
	}
	#endregion
	#region UndoSilentIgnoreItem
	public class UndoSilentIgnoreItem : UndoIgnoreItem {
		public UndoSilentIgnoreItem(SearchStrategy searchStrategy) : base(searchStrategy) { }
		public override bool NeedRecheckWord { get { return false; } }
	}
	#endregion
	#region CompositeUndoItem
	public class CompositeUndoItem {
		bool needRecheckWord;
		SearchStrategy searchStrategy;
		List<IUndoItem> undoItems = new List<IUndoItem>();
		Position position = Position.Undefined;
		public CompositeUndoItem(SearchStrategy searchStrategy) {
			this.searchStrategy = searchStrategy;
		}
		protected virtual SearchStrategy SearchStrategy { get { return searchStrategy; } }
		protected List<IUndoItem> UndoItems { get { return undoItems; } }
		public virtual void AddUndoItem(IUndoItem item) {
			undoItems.Add(item);
		}
		public virtual void RemoveUndoItem(UndoItemBase item) {
			undoItems.Remove(item);
		}
		public virtual bool NeedRecheckWord {
			get { return needRecheckWord; }
			// Works as a latch: any assignment that differs from the current value sets it to
			// true. Once true, it stays true until StartTransaction clears it.
			set {
				if(value != NeedRecheckWord) {
					needRecheckWord = true;
				}
			}
		}
		public Position Position {
			get { return position; }
			set {
				// Undefined values are ignored, and only a later position replaces the stored one,
				// so over several items the largest start wins.
				if((object)value == (object)Position.Undefined) return;
				if(Position.IsLess(Position, value)) {
					position = value;
				}
			}
		}
		protected virtual void StartTransaction() {
			needRecheckWord = false;
			position = Position.Undefined;
		}
		protected virtual void EndTransaction() {
			if(NeedRecheckWord) SearchStrategy.CurrentPosition = Position;
		}
		protected virtual void DoCompositeUndoOperationCore() {
			// Items are taken from the end of the list, so the most recently added action is
			// undone first.
			while(UndoItems.Count > 0) {
				IUndoItem item = UndoItems[UndoItems.Count - 1];
				UndoItems.RemoveAt(UndoItems.Count - 1);
				item.DoUndo();
				if(item.NeedRecheckWord) Position = item.StartPosition;
				NeedRecheckWord = item.NeedRecheckWord;
			}
		}
		public virtual void DoCompositeUndoOperation() {
			StartTransaction();
			try {
				DoCompositeUndoOperationCore();
			} finally {
				// Runs in finally so CurrentPosition is still moved when an item's undo throws.
				EndTransaction();
			}
		}
		public virtual bool HasUndoItems() {
			return UndoItems.Count > 0;
		}
		protected virtual bool ShouldUpdateItemPosition(IUndoItem item) {
			return item.NeedRecheckWord || item.ShouldUpdateItemPosition;
		}
		public virtual void UpdateItemPositionsByChangeAll() {
			foreach(IUndoItem item in UndoItems) {
				// Only ranges that begin after the changed word move. Example: word start 10,
				// delta 3, item 15–20 becomes 18–23.
				if(ShouldUpdateItemPosition(item) && Position.IsLess(SearchStrategy.WordStartPosition, item.StartPosition)) {
					item.StartPosition = Position.Add(item.StartPosition, SearchStrategy.DeltaPosition);
					item.FinishPosition = Position.Add(item.FinishPosition, SearchStrategy.DeltaPosition);
				}
			}
		}
	}
	#endregion
}
