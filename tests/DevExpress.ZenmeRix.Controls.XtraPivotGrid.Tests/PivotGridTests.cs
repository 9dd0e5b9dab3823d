/*
 * Exercises pivot grid parts that need no live control: prefilter text, prefilter panel buttons,
 * print line options, print measuring and the legend label image. CreateData supplies three
 * fields, and their captions and value formats appear in the expected strings and widths.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Data.Filtering;
using DevExpress.ZenmeRix.Controls.LookAndFeel;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Drawing;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.FilterPopup.SummaryFilter;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Printing;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo;
using Xunit;

public class PivotGridTests {
	static PivotGridViewInfoData CreateData() {
		PivotGridViewInfoData data = new PivotGridViewInfoData();
		data.Fields.Add(new PivotGridField("Country", "Country"));
		// Dates are grouped by DateTime and formatted year-month-day, and prices get two decimals.
		data.Fields.Add(new PivotGridField("OrderDate", "Order Date") { GroupInterval = PivotGroupInterval.DateTime, ValueFormat = "{0:yyyy-MM-dd}" });
		data.Fields.Add(new PivotGridField("Price", "Price") { ValueFormat = "{0:0.00}" });
		return data;
	}

	[Fact]
	public void PrefilterTextShowsFieldCaptionsAndDisplayTexts() {
		CriteriaOperator criteria = new GroupOperator(GroupOperatorType.And,
			new BinaryOperator("fieldCountry", "USA", BinaryOperatorType.Equal),
			new BetweenOperator("OrderDate", new DateTime(2020, 1, 1), new DateTime(2020, 12, 31)),
			new InOperator("Price", 1.5, 2),
			new BinaryOperator("Other", "x", BinaryOperatorType.NotEqual));
		// Operands show as field captions, and values go through each field's ValueFormat, so 1.5
		// and 2 print as 1.50 and 2.00 and the dates print quoted. Other matches no field, so it
		// keeps its name and a quoted value. Null criteria gives an empty string.
		Assert.Equal("[Country] = USA And [Order Date] Between(\"2020-01-01\", \"2020-12-31\") And [Price] In (1.50, 2.00) And [Other] <> 'x'",
			PivotCriteriaProcessor.ToString(criteria, CreateData()));
		Assert.Equal(string.Empty, PivotCriteriaProcessor.ToString(null, CreateData()));
	}

	[Fact]
	public void PrefilterButtonClicksOnceAndCheckBoxTogglesOnPress() {
		PivotPrefilterPanelViewInfoBase panel = new PivotPrefilterPanelViewInfoBase();
		PrefilterButton button = new PrefilterButton(ButtonPredefines.Ellipsis, panel);
		int clicks = 0;
		button.Click += (s, e) => clicks++;
		button.State = ObjectState.Pressed;
		button.State = ObjectState.Pressed;
		button.State = ObjectState.Normal;
		// Setting Pressed twice and then Normal yields a single click.
		Assert.Equal(1, clicks);
		PrefilterCheckBox check = new PrefilterCheckBox(panel);
		int changes = 0;
		check.Changed += (s, e) => changes++;
		check.State = ObjectState.Pressed;
		Assert.Equal(CheckState.Checked, check.CheckState);
		check.State = ObjectState.Normal;
		// Each press toggles the check box, so this second press returns it to Unchecked.
		check.State = ObjectState.Pressed;
		Assert.Equal(CheckState.Unchecked, check.CheckState);
		check.SetCheckState(true);
		// Changed counts only the two toggles made by pressing, so SetCheckState is expected not
		// to raise it.
		Assert.Equal(2, changes);
		// Every state assignment, repeats included, and the SetCheckState call each invalidate the
		// panel once: three button states plus three check box states plus one call gives 7.
		Assert.Equal(7, panel.InvalidateCount);
	}

	[Fact]
	public void PrintedGridLinesFollowPrintOptionsOrTheView() {
		PivotGridViewInfoData data = CreateData();
		data.OptionsView.ShowHorzLines = false;
		PivotPrintCellsViewInfo cells = new PivotPrintCellsViewInfo(new PivotGridPrintViewInfo(data));
		// Print options left at their defaults follow the view: vertical lines are shown,
		// horizontal lines are off as the view set them, and the focused cell frame is not
		// printed.
		Assert.True(cells.ShowVertLines);
		Assert.False(cells.ShowHorzLines);
		Assert.False(cells.ShowFocusedCellRect);
		data.OptionsPrint.PrintVertLines = DefaultBoolean.False;
		data.OptionsPrint.PrintHorzLines = DefaultBoolean.True;
		// Explicit print options override the view and are read on each call, because the cells
		// object was built before they changed.
		Assert.False(cells.ShowVertLines);
		Assert.True(cells.ShowHorzLines);
	}

	[Fact]
	public void PrintedHeadersHaveNoOffsetsAndMeasureLikeGdi() {
		PivotGridViewInfoData data = CreateData();
		PivotGridField country = data.Fields[0];
		country.Appearance.Header.Font = new Font(FontFamily.GenericSansSerif, 20);
		FieldMeasuresPrinting measures = new FieldMeasuresPrinting(data, data.PaintAppearancePrint);
		Assert.Equal(0, measures.HeaderWidthOffset);
		// The header height is the 20-point font's height rounded up.
		Assert.Equal((int)Math.Ceiling(country.Appearance.Header.Font.GetHeight()), measures.GetHeaderHeight(new PivotFieldItem(country)));
		Assert.Equal(measures.DefaultFieldValueHeight, measures.DefaultHeaderHeight);
		data.PaintAppearancePrint.FieldHeader.Font = new Font(FontFamily.GenericSerif, 30);
		data.ActiveLookAndFeel.Style = LookAndFeelStyle.WindowsXP;
		PivotPrintFieldsAreaCellViewInfo cell = new PivotPrintFieldsAreaCellViewInfo(new PivotGridPrintViewInfo(data), new PivotFieldValueItem(data.Fields[2], 1234.5));
		using(Bitmap bitmap = new Bitmap(1, 1))
		using(Graphics g = Graphics.FromImage(bitmap)) {
			// The text 1234.50 comes from the Price format and is measured in the print header
			// font. ToSize truncates the width before the 2 pixels are added.
			int expected = g.MeasureString("1234.50", data.PaintAppearancePrint.FieldHeader.Font).ToSize().Width + 2;
			Assert.Equal(expected, cell.GetBestWidth(new GraphicsCache(g)));
		}
	}

	[Fact]
	public void LegendLabelDrawsItsColourSquareAtTheTextBaseline() {
		LegendLabelControl label = new LegendLabelControl { Height = 20, BackColor = Color.White };
		label.LegendColor = Color.Red;
		Bitmap image = (Bitmap)label.Appearance.Image;
		Assert.Equal(new Size(8, 20), image.Size);
		// At y, two pixels above the baseline, the square is red. The baseline row itself is
		// white, so the square ends above the baseline.
		int y = label.GetTextBaselineY() - 2;
		Assert.Equal(Color.Red.ToArgb(), image.GetPixel(4, y).ToArgb());
		Assert.Equal(Color.White.ToArgb(), image.GetPixel(4, y + 2).ToArgb());
	}
}
