/*
 * Checks vertical grid and property grid parts, mostly apart from a live grid: alpha style tables,
 * row option notifications, property grid repository items, the popup message hook, edit
 * providers, row view infos, scroll bar placement, the coded UI reply and saved row state. Popup
 * logs which callbacks the hook makes. Settings supplies default values that decide which rows
 * count as modified, and TestGrid feeds messages straight to WndProc.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Utils.CodedUISupport;
using DevExpress.ZenmeRix.Controls.Utils.Controls;
using DevExpress.ZenmeRix.Controls.Utils.Win;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
using DevExpress.ZenmeRix.Controls.XtraEditors.Registrator;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Blending;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Editors;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.ViewInfo;
using Xunit;

public class VerticalGridTests {
	[Fact]
	public void AlphaStylesReplaceCloneAndAskHandlersBeforeSerializing() {
		AlphaStyles styles = new AlphaStyles("grid");
		styles.AddReplace("Row", 100);
		// AddReplace keeps one entry per key, replacing 100 with 150.
		styles.AddReplace("Row", 150);
		Assert.Single(styles);
		Assert.Equal(150, ((AlphaStyles)styles.Clone())["Row"]);
		Assert.True(styles.IsNeedSerializeStyle(new DictionaryEntry("Row", 150)));
		// A NeedSerializeStyle handler overrides the default answer, here by refusing the value
		// 150.
		styles.NeedSerializeStyle += (s, e) => e.NeedSerialize = (int)e.Entry.Value != 150;
		Assert.False(styles.IsNeedSerializeStyle(new DictionaryEntry("Row", 150)));
	}

	[Fact]
	public void RowOptionsRaiseOnRealChangeAndAssignCopiesInOneUpdate() {
		VGridOptionsRow options = new VGridOptionsRow();
		List<string> changes = new List<string>();
		options.Changed += (s, e) => changes.Add(e.Name);
		options.AllowMove = false;
		// The repeated assignment changes nothing and raises nothing, so only one AllowMove change
		// is recorded.
		options.AllowMove = false;
		VGridOptionsRow copy = new VGridOptionsRow();
		copy.Changed += (s, e) => changes.Add("copy");
		// Assign copies the options and raises Changed once on the copy, and AllowSize keeps its
		// default of true.
		copy.Assign(options);
		Assert.False(copy.AllowMove);
		Assert.True(copy.AllowSize);
		Assert.Equal(new[] { "AllowMove", "copy" }, changes);
	}

	[Fact]
	public void PropertyGridEditorsRegisterOnceAndCloneKeepsTheirKind() {
		PGRepositoryItemComboBox combo = new PGRepositoryItemComboBox();
		new PGRepositoryItemComboBox();
		Assert.Equal(typeof(PGComboBoxEdit), EditorRegistrationInfo.Default.Editors["PGComboBoxEdit"].EditorType);
		int changed = 0;
		combo.PropertiesChanged += (s, e) => changed++;
		combo.TextEditStyle = TextEditStyles.DisableTextEditor;
		combo.TextEditStyle = TextEditStyles.DisableTextEditor;
		// Setting the same style a second time raises no further PropertiesChanged.
		Assert.Equal(1, changed);
		PGRepositoryItemComboBox clone = (PGRepositoryItemComboBox)combo.Clone();
		Assert.Equal(TextEditStyles.DisableTextEditor, clone.TextEditStyle);
		// The clone keeps the combo box editor kind, and a cloned text edit reports Text.
		Assert.Equal(EditorType.ComboBox, ((IAutoEditor)clone).GetEditorType());
		PGRepositoryItemPopupContainerEdit popup = new PGRepositoryItemPopupContainerEdit();
		Assert.False(popup.ShowPopupCloseButton);
		Assert.IsType<PGPopupContainerEdit>(popup.CreateEditor());
		Assert.Equal(EditorType.Text, ((IAutoEditor)new PGRepositoryItemTextEdit().Clone()).GetEditorType());
		Assert.IsType<PGRepositoryItemButtonEdit>(new PGRepositoryItemButtonEdit().Clone());
	}

	class Popup : Control, IPopupControlEx {
		public List<string> Calls = new List<string>();
		/// <summary>
		/// The popup is its own window, refuses mouse clicks and logs each callback in the order it
		/// is called.
		/// </summary>
		public Control PopupWindow { get { return this; } }
		public bool AllowMouseClick(Control control, Point mousePosition) { return false; }
		public void ClosePopup() { Calls.Add("close"); }
		public void WindowHidden(Control control) { Calls.Add("hidden"); }
		public void CheckClosePopup(Control control) { Calls.Add("check"); }
	}

	[Fact]
	public void PopupHookPassesShowAndActivateMessagesAndKeepsPopupsWithoutAnActiveForm() {
		Popup popup = new Popup();
		PGHookPopupController controller = new PGHookPopupController();
		controller.PopupShowing(popup);
		Assert.Equal(1, controller.PopupCount);
		Message hidden = Message.Create(popup.Handle, 0x18, IntPtr.Zero, IntPtr.Zero);
		Message activate = Message.Create(popup.Handle, 0x0006, new IntPtr(1), IntPtr.Zero);
		Message inactiveApp = Message.Create(popup.Handle, 0x001C, IntPtr.Zero, IntPtr.Zero);
		Message click = Message.Create(popup.Handle, 0x0201, IntPtr.Zero, IntPtr.Zero);
		// PreFilterMessage returns false for each of the four messages, so none is kept from its
		// window.
		Assert.False(controller.PreFilterMessage(ref hidden));
		Assert.False(controller.PreFilterMessage(ref activate));
		Assert.False(controller.PreFilterMessage(ref inactiveApp));
		Assert.False(controller.PreFilterMessage(ref click));
		// Across the four messages, the popup gets one WindowHidden and then one CheckClosePopup,
		// and ClosePopup is never called.
		Assert.Equal(new[] { "hidden", "check" }, popup.Calls);
	}

	[Fact]
	public void EditProvidersPostPopupValuesOnlyWhileThePopupIsOpen() {
		Assert.False(new SimpleEditProvider(new PGRepositoryItemTextEdit()).PerformEditValueAsString);
		Assert.False(new SimpleEditProvider(new PGRepositoryItemTextEdit()).AllowConversionToDisplay());
		PGRepositoryItemPopupContainerEdit item = new PGRepositoryItemPopupContainerEdit();
		PGridEditorContainerHelper helper = new PGridEditorContainerHelper(null);
		helper.ActivateEditor(item, new Rectangle(0, 0, 100, 20), "value");
		PopupEditProvider provider = new PopupEditProvider(item);
		provider.SubscribeEvents(helper, new RowProperties("Text", "Text"));
		PopupBaseEdit edit = (PopupBaseEdit)helper.ActiveEditor;
		// PostChangedValue follows the popup: false before it opens, true while it is open and
		// false once it is closed.
		Assert.False(provider.PostChangedValue);
		edit.ShowPopup();
		Assert.True(provider.PostChangedValue);
		edit.ClosePopup();
		Assert.False(provider.PostChangedValue);
		provider.UnsubscribeEvents(helper);
		// After UnsubscribeEvents, opening the popup no longer changes the provider.
		edit.ShowPopup();
		Assert.False(provider.PostChangedValue);
	}

	class Settings {
		/// <summary>
		/// Name set to changed differs from its default of none, so its row counts as modified;
		/// Size 3 equals its default.
		/// </summary>
		[DefaultValue("none")] public string Name { get; set; }
		[DefaultValue(3)] public int Size { get; set; }
	}

	[Fact]
	public void RowViewInfosLayOutCellsAndMarkModifiedDisabledAndReadOnlyRows() {
		PropertyGridControl grid = new PropertyGridControl { Bounds = new Rectangle(0, 0, 300, 200) };
		grid.PaintAppearance.ModifiedRow.ForeColor = Color.Blue;
		grid.PaintAppearance.DisabledRow.ForeColor = Color.Gray;
		grid.PaintAppearance.ModifiedRecordValue.BackColor = Color.Yellow;
		grid.PaintAppearance.ReadOnlyRecordValue.BackColor = Color.Silver;
		grid.SelectedObject = new Settings { Name = "changed", Size = 3 };
		grid.AddRow(new CategoryRow("Layout"));
		EditorRow name = (EditorRow)grid.AddRow(new EditorRow("Name"));
		EditorRow size = (EditorRow)grid.AddRow(new EditorRow("Size"));
		size.Enabled = false;
		size.Properties.ReadOnly = true;
		BaseViewInfo vi = grid.CalcViewInfo();
		// One selected object gives a single value column.
		Assert.Equal(1, vi.VisibleValuesCount);
		BaseRowViewInfo category = vi.RowsViewInfo[0], nameInfo = vi.RowsViewInfo[1], sizeInfo = vi.RowsViewInfo[2];
		// The category row's header spans the full 300 pixels, and the row has no value area.
		Assert.Equal(300, category.HeaderInfo.HeaderRect.Width);
		Assert.Equal(0, category.ValuesRect.Width);
		Assert.Equal("changed", nameInfo.ValuesInfo[0].Value);
		Assert.Equal(Color.Blue, nameInfo.HeaderInfo.Style.ForeColor);
		Assert.Equal(Color.Yellow, nameInfo.ValuesInfo[0].Style.BackColor);
		Assert.Equal(3, sizeInfo.ValuesInfo[0].Value);
		// The disabled Size row takes the DisabledRow fore colour, and its read-only value takes
		// the ReadOnlyRecordValue back colour.
		Assert.Equal(Color.Gray, sizeInfo.HeaderInfo.Style.ForeColor);
		Assert.Equal(Color.Silver, sizeInfo.ValuesInfo[0].Style.BackColor);
		// The point at 5,5 falls on the first row, the Layout category header.
		VGridHitTest ht = vi.CalcHitTest(new Point(5, 5));
		Assert.Equal(HitInfoTypeEnum.HeaderCell, ht.HitInfoType);
		Assert.Equal("Layout", ht.CaptionInfo.Caption);
	}

	[Fact]
	public void ScrollInfoUsesTheGridsScrollBarsAndPlacesThemOnTheEdges() {
		ScrollInfo info = new ScrollInfo();
		Assert.IsAssignableFrom<ScrollBarBase>(info.VScroll);
		info.VScrollVisible = true;
		info.HScrollVisible = true;
		info.UpdateScrollerLocation(new Rectangle(0, 0, 200, 100));
		int size = info.ScrollSize;
		// The horizontal bar runs along the bottom and the vertical bar down the right, each
		// shortened by the bar size so the corner stays free.
		Assert.Equal(new Rectangle(0, 100 - size, 200 - size, size), info.HScroll.Bounds);
		Assert.Equal(new Rectangle(200 - size, 0, size, 100 - size), info.VScroll.Bounds);
		info.VScroll.SetBounds(1, 1, 5, 5);
		// SetBounds does not move the vertical bar off the right edge.
		Assert.Equal(200 - size, info.VScroll.Left);
		info.scrollStyleController.BackColor = Color.Red;
		// A colour set on the shared style controller reaches the bars.
		Assert.Equal(Color.Red, info.HScroll.BackColor);
		info.VScrollArgs = new ScrollArgs { Maximum = 50, LargeChange = 10, Value = 45 };
		// The value is clamped to Maximum - LargeChange + 1, so 50 - 10 + 1 = 41.
		Assert.Equal(41, info.VScrollArgs.Value);
	}

	class TestGrid : PropertyGridControl {
		public IntPtr Send(int msg) {
			Message m = Message.Create(Handle, msg, IntPtr.Zero, IntPtr.Zero);
			WndProc(ref m);
			return m.Result;
		}
	}

	[Fact]
	public void CodedUIAsksTheGridWhatItIs() {
		TestGrid grid = new TestGrid();
		// The reply combines the vertical grid family with the property grid type.
		Assert.Equal((int)DXControlsSupported.ControlFamilyVGRID | (int)VGridControlTypesSupported.PropertyGridControl, grid.Send(CodedUIUtils.IdentifyControlMessage).ToInt32());
		// Another message id gets a zero result.
		Assert.Equal(IntPtr.Zero, grid.Send(0x0400 + 7));
	}

	[Fact]
	public void OneRowStateKeepsTheStoredTopRow() {
		PropertyGridControl grid = new PropertyGridControl();
		for(int i = 0; i < 5; i++) grid.AddRow(new EditorRow("R" + i));
		grid.TopVisibleRowIndex = 3;
		OneRowState state = new OneRowState(grid.Rows[1]);
		state.Save(grid);
		grid.TopVisibleRowIndex = 0;
		state.Restore(grid);
		// Restore brings back the top row index 3 that Save stored, not the index of row 1, which
		// the state was built with.
		Assert.Equal(3, grid.TopVisibleRowIndex);
	}
}
