/*
 * Drives the code-viewing and settings controls directly, then checks their state or the pixels
 * they paint. Painting tests render a control, or a bare Graphics, into a bitmap and then count or
 * sample pixels with small colour predicates. Their assertions therefore depend on the sizes and
 * colours each test sets up. Tests that touch stored options first redirect the settings folder
 * through the registry. They remove the key and the folder again in a finally block.
 */
using System;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.UserControls;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.XtraTreeList;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes;
using DevExpress.ZenmeRix.Platform;
using Microsoft.Win32;
using Xunit;

namespace DevExpress.SolriNex.UserControls.Tests {
	public class UserControlsTests {
		/// <summary>
		/// Resolves a test data file from the Data folder beside the test assembly, so the tests
		/// don't depend on the working directory.
		/// </summary>
		static string Data(string name) { return Path.Combine(Path.GetDirectoryName(typeof(UserControlsTests).Assembly.Location), "Data", name); }

		/// <summary>The text window of a viewer, painted into a bitmap.</summary>
		static Bitmap PaintText(TextViewer viewer) {
			// Single throws unless the viewer holds exactly one WheelPanel; that panel is the part
			// whose pixels the tests inspect.
			WheelPanel text = viewer.Controls.OfType<WheelPanel>().Single();
			Bitmap bitmap = new Bitmap(text.Width, text.Height);
			text.DrawToBitmap(bitmap, new Rectangle(Point.Empty, text.Size));
			return bitmap;
		}
		/// <summary>
		/// Counts the matching pixels inside area, clipped to the bitmap; an area of zero size, or
		/// one wholly outside the bitmap, gives 0.
		/// </summary>
		static int CountPixels(Bitmap bitmap, Rectangle area, Func<Color, bool> match) {
			int count = 0;
			for (int x = area.Left; x < Math.Min(area.Right, bitmap.Width); x++)
				for (int y = area.Top; y < Math.Min(area.Bottom, bitmap.Height); y++)
					if (match(bitmap.GetPixel(x, y)))
						count++;
			return count;
		}
		/// <summary>
		/// Matches saturated blue only. The lowered blue of a 50 percent blend, (64, 64, 191),
		/// fails here because its red is not below 40.
		/// </summary>
		static bool IsKeywordBlue(Color c) { return c.B > 200 && c.R < 40 && c.G < 40; }

		[Fact]
		public void CodeViewPaintsKeywordsInTheirColourAndLowersTheTextOutsideTheEmphasis() {
			using (CodeView view = new CodeView { Size = new Size(400, 200) }) {
				view.ShowCode(SourcePoint.Empty, "public class Orders {\n\tint count;\n}", LanguageService.CSharp, new SourceRange(2, 2, 2, 12));

				Assert.Equal(3, view.LineCount);
				Assert.Equal(new SourceRange(2, 2, 2, 12), view.EmphasisRange);
				using (Bitmap bitmap = PaintText(view)) {
					// Each band checked below is one line tall: the band at y = 0 is the first
					// source line, and the band at y = lineHeight is the second.
					int lineHeight = view.LineHeight;
					// "int" in the emphasised line keeps the keyword blue; "public class" outside it is lowered toward grey
					Assert.True(CountPixels(bitmap, new Rectangle(0, lineHeight, bitmap.Width, lineHeight), IsKeywordBlue) > 0);
					Assert.Equal(0, CountPixels(bitmap, new Rectangle(0, 0, bitmap.Width, lineHeight), IsKeywordBlue));
					// Lowered keywords still lean blue; (64, 64, 191) passes this test because 191
					// > 64 + 60.
					Assert.True(CountPixels(bitmap, new Rectangle(0, 0, bitmap.Width, lineHeight), c => c.B > c.R + 60) > 0);
				}
			}
		}

		[Fact]
		public void TextViewerKeepsItsTopLineInsideTheText() {
			using (TextViewer viewer = new TextViewer { Size = new Size(300, 100) }) {
				// Forty lines joined with newlines and no trailing one, so LineCount is exactly
				// 40.
				viewer.Text = string.Join("\n", Enumerable.Range(1, 40).Select(i => "line " + i));
				viewer.TopLine = 1000;

				Assert.Equal(40, viewer.LineCount);
				// A top line past the end is clamped; with 5 visible lines, 1000 becomes 40 - 5 +
				// 1 = 36.
				Assert.Equal(40 - viewer.VisibleLineCount + 1, viewer.TopLine);
				// A negative value is clamped to the first line, index 0.
				viewer.TopLine = -5;
				Assert.Equal(0, viewer.TopLine);
			}
		}

		/// <summary>
		/// Minimal node description that gives the visualizer a file, a range and the C# language
		/// id.
		/// </summary>
		class NodeInfo : INodeInfo {
			public SourceFile File { get; set; }
			public SourceRange Range { get; set; }
			public string LanguageID { get { return LanguageService.CSharp; } }
		}
		[Fact]
		public void CodeVisualizerShowsTheMemberAroundANodeWithTheNodeEmphasised() {
			ProjectElement project = new ProjectElement("Shop", Data("Shop.csproj"));
			SourceFile file = project.AddFile(Data("Orders.cs"));
			NodeInfo node = new NodeInfo { File = file, Range = new SourceRange(6, 4, 6, 28) };
			using (CodeView view = new CodeView { Size = new Size(400, 200) }) {
				new CodeVisualizer().ShowNodeInCodeView(view, node);

				string[] lines = System.IO.File.ReadAllLines(Data("Orders.cs"));
				// The view holds the file's fifth to eighth lines; trailing whitespace is ignored
				// on both sides of the comparison.
				Assert.Equal(lines.Skip(4).Take(4).Select(l => l.TrimEnd()), view.Lines.Select(l => l.TrimEnd()));
				Assert.Equal(node.Range.OffsetRange(-1, 0), view.EmphasisRange);
			}
		}

		[Fact]
		public void ComplexityBarFillsItsShareOfTheBounds() {
			// With MaxComplexityWithinSet at 10, a value of 5 ends the bar near x = 50. The
			// samples at 10 and 45 fall inside it and the one at 60 falls outside.
			ComplexityPainter painter = new ComplexityPainter { MaxComplexity = 20, MaxComplexityWithinSet = 10 };
			using (Bitmap bitmap = new Bitmap(100, 10))
			using (Graphics graphics = Graphics.FromImage(bitmap)) {
				// The bitmap is cleared to black first, so the background colour found at x = 60
				// must have been painted by the painter itself.
				graphics.Clear(Color.Black);
				painter.PaintComplexity(5, graphics, new Rectangle(0, 0, 100, 10));

				// half of the bounds (5 of 10) in the bar's colours, the rest in the background
				int background = painter.BackgroundColor.ToArgb();
				Assert.NotEqual(background, bitmap.GetPixel(10, 5).ToArgb());
				Assert.NotEqual(background, bitmap.GetPixel(45, 5).ToArgb());
				Assert.Equal(background, bitmap.GetPixel(60, 5).ToArgb());
			}
		}

		[Fact]
		public void ContrastBlendsTowardGreyByTheEmphasisSettings() {
			// At 50 percent each channel of Blue moves halfway toward 128: 0 becomes 64 and 255
			// becomes 191.
			CodeEmphasisSettings.Instance.LowContrastBlendPercent = 50;
			Assert.Equal(Color.FromArgb(255, 64, 64, 191), Contrast.Lower(Color.Blue));
			CodeBrush brush = new CodeBrush(Color.Blue);
			// The decreased-emphasis brush uses Contrast.Lower of the brush's colour, while the
			// increased-emphasis brush keeps the colour unchanged.
			Assert.Equal(Contrast.Lower(Color.Blue), brush.GetDecreasedEmphasisBrush(TextLayer.Foreground).Color);
			Assert.Equal(Color.Blue, brush.GetIncreasedEmphasisBrush(TextLayer.Foreground).Color);
		}

		[Fact]
		public void ColorSwatchNamesTheColourAndRaisesItsChange() {
			// The platform engine is initialised from the GDI drawing assembly before any swatch
			// is created.
			PlatformEngine.Initialize(typeof(DevExpress.ZenmeRix.Platform.Gdi.Drawing.GdiDrawingSurfaceContext).Assembly);
			using (ColorSwatch swatch = new ColorSwatch()) {
				int changes = 0;
				swatch.ColorChange += (s, e) => changes++;
				// One assignment raises ColorChange once. The name is the colour's name followed
				// by its ARGB value in hex.
				swatch.Color = Color.Red;

				Assert.Equal(1, changes);
				Assert.Equal("Red (ARGB: FFFF0000)", swatch.ColorName);
			}
		}

		[Fact]
		public void ColorSettingSwatchEditsItsColourOptionOnTheOptionsPage() {
			const string RegistryRoot = @"SOFTWARE\Developer Express\SolriNex for VS";
			// A unique folder per run keeps these saved options apart from any others.
			string folder = Path.Combine(Path.GetTempPath(), "swatch-" + Guid.NewGuid().ToString("N"));
			using (RegistryKey key = Registry.CurrentUser.CreateSubKey(RegistryRoot))
				key.SetValue("SettingsPath", folder);
			try {
				DevExpress.SolriNex.Core.SolriNex.Options.ReloadAll();
				ColorSettingGroup group = new ColorSettingGroup("Review");
				group.Items.Add(new ColorSetting { Name = "Frame", DefaultColor = Color.Red });
				// The group is saved with its red default, so the swatch has a stored value to
				// load.
				DevExpress.SolriNex.Core.SolriNex.Color.Save(group);
				using (OptionsPage page = new OptionsPage())
				using (ColorSettingSwatch swatch = new ColorSettingSwatch { BindingGroup = "Review", BindingSetting = "Frame" }) {
					page.Controls.Add(swatch);
					swatch.EndInit();

					// PreparePage loads the stored red into the swatch, which has been added to
					// the page and has had EndInit called.
					page.OnPreparePage(null);
					Assert.Equal(Color.Red, swatch.Color);
					swatch.Color = Color.Blue;
					// CommitChanges writes the swatch's blue back to the stored option.
					page.OnCommitChanges(null);
				}
				ColorSettingGroup read = new ColorSettingGroup("Review");
				ColorSetting frame = new ColorSetting { Name = "Frame", DefaultColor = Color.Red };
				read.Items.Add(frame);
				// A fresh group with the same names reads the committed blue as soon as its
				// setting is added, not the red default.
				Assert.Equal(Color.Blue.ToArgb(), frame.Color.ToArgb());
			}
			finally {
				// The false argument means no exception is thrown when the key is already gone.
				Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
				if (Directory.Exists(folder))
					Directory.Delete(folder, true);
			}
		}

		class HoverLink : DoubleLineLink {
			/// <summary>
			/// Exposes the protected OnMouseMove, so the test can move the pointer without a real
			/// mouse.
			/// </summary>
			public void MoveMouseTo(int x, int y) { OnMouseMove(new MouseEventArgs(MouseButtons.None, 0, x, y, 0)); }
		}
		[Fact]
		public void LinkIsUnderlinedTwiceWhileThePointerIsOverItsText() {
			using (HoverLink link = new HoverLink { Text = "Options", Size = new Size(200, 20) }) {
				// Counts the rows, in the column just inside the text's left edge, whose pixel
				// equals ForeColor. ForeColor is read at call time, so it follows each hover
				// change.
				Func<Bitmap, int> underlines = bitmap => Enumerable.Range(0, bitmap.Height).Count(y => bitmap.GetPixel(link.ViewInfo.TextRect.Left + 1, y).ToArgb() == link.ForeColor.ToArgb());
				// The point (5, 5) lies over the text, so the link becomes Selected and takes its
				// SelectedForeColor.
				link.MoveMouseTo(5, 5);
				Assert.True(link.Selected);
				using (Bitmap selected = new Bitmap(200, 20)) {
					link.DrawToBitmap(selected, new Rectangle(0, 0, 200, 20));
					Assert.Equal(link.SelectedForeColor.ToArgb(), link.ForeColor.ToArgb());
					Assert.Equal(2, underlines(selected));
				}
				// The point (190, 5) lies past the text in the 200-pixel-wide link, so selection
				// ends and only one underline row is drawn.
				link.MoveMouseTo(190, 5);
				Assert.False(link.Selected);
				using (Bitmap plain = new Bitmap(200, 20)) {
					link.DrawToBitmap(plain, new Rectangle(0, 0, 200, 20));
					Assert.Equal(1, underlines(plain));
				}
			}
		}

		/// <summary>
		/// A tag that supplies the node's text and state image; the static helpers below read both
		/// from it.
		/// </summary>
		class OrderTag : AbstractTreeListNodeTag {
			public OrderTag(TreeListNode node) : base(node) { }
			public override int StateImageIndex { get { return 3; } }
			public override string DisplayText { get { return "Orders"; } }
		}
		[Fact]
		public void TreeListNodeIsDrawnThroughItsTag() {
			TreeListNode node = new TreeListNode(1, null);
			node.Tag = new OrderTag(node);
			AppearanceObject appearance = new AppearanceObject { BackColor = Color.Yellow, ForeColor = Color.Black };
			using (Bitmap bitmap = new Bitmap(100, 20))
			using (Graphics graphics = Graphics.FromImage(bitmap)) {
				CustomDrawNodeCellEventArgs args = new CustomDrawNodeCellEventArgs(graphics, new Rectangle(0, 0, 100, 20), appearance, node, false);
				AbstractTreeListNodeTagBase.DrawTreeListNode(args);
				// Copies the tag's StateImageIndex, 3, onto the node.
				AbstractTreeListNodeTagBase.UpdateStateImageIndex(node);

				Assert.True(args.Handled);
				// The appearance's yellow back colour reaches the cell's right end, and the dark
				// text lies within the left 60 pixels.
				Assert.Equal(Color.Yellow.ToArgb(), bitmap.GetPixel(95, 2).ToArgb());
				Assert.True(CountPixels(bitmap, new Rectangle(0, 0, 60, 20), c => c.R < 100 && c.G < 100) > 0);
				Assert.Equal(3, node.StateImageIndex);
			}
		}
	}
}
