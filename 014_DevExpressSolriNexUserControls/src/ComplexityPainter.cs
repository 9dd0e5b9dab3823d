/*
 * Paints a horizontal complexity bar in a cell rectangle. Its width is the complexity scaled
 * against MaxComplexityWithinSet, its gradient stops are shifted by SetColorBlend according to the
 * complexity's share of MaxComplexity, and the rest of the cell is filled with BackgroundColor.
 * Values above MaxComplexity are clamped and marked with two white arrows.
 */
using System.Collections.Generic;
using System.Linq;
using System.Drawing;
using System.Drawing.Drawing2D;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.UserControls {
  public class ComplexityPainter {
    const int INT_ArrowWidth = 4;
    const int INT_ArrowBorder = 1;

    Color _BackgroundColor = SystemColors.Window;
    int _MaxComplexity;
    int _MaxComplexityWithinSet;

    /// <summary>
    /// Draws a right-pointing arrowhead: each column starts one pixel lower and ends one pixel
    /// higher than the one before it, so height 9 gives columns spanning offsets 0–9, 1–8, 2–7 and
    /// 3–6. A horizontal line is then drawn through the middle.
    /// </summary>
    void DrawWhiteArrow(Graphics graphics, int arrowX, int arrowY, int height) {
      for (int i = 0; i < INT_ArrowWidth; i++) {
        graphics.DrawLine(Pens.White, 
          arrowX + i, 
          arrowY + i, 
          arrowX + i, 
          arrowY + height - i);
      }
      int lineY = arrowY + height / 2;
      graphics.DrawLine(Pens.White, arrowX, lineY, arrowX + INT_ArrowWidth - INT_ArrowBorder, lineY);
    }
    /// <summary>
    /// value is the fraction by which complexity falls short of MaxComplexity, and each stop below
    /// it collapses onto its predecessor. Because the stops rise, the collapsed stops form a prefix
    /// that all become 0. Example: 20 of 100 gives 0.8, turning {0, 0.35, 0.71, 0.87} into {0, 0,
    /// 0, 0.87}; 1 is then appended so there are five positions for the five colours.
    /// </summary>
    void SetColorBlend(int complexity, ColorBlend colorBlend, LinearGradientBrush complexityBrush) {
      if (colorBlend == null)
        return;
      List<float> positions = new List<float>(new float[] { 0.0f, 0.35f, 0.71f, 0.87f });
      float value = 1 - ((float)complexity / (float)_MaxComplexity);
      for (int i = 1; i < positions.Count; i++) {
        if (positions[i] < value)
          positions[i] = positions[i - 1];
      }
      positions.Add(1.0f);
      colorBlend.Positions = positions.ToArray();
      complexityBrush.InterpolationColors = colorBlend;
    }

    public void PaintComplexity(int complexity, Graphics graphics, Rectangle bounds) {
      ColorBlend colorBlend = new ColorBlend(5);
      colorBlend.Colors = new Color[] { Color.FromArgb(222, 0, 0), Color.FromArgb(248, 122, 17), Color.FromArgb(255, 255, 0), Color.FromArgb(15, 185, 255), Color.FromArgb(115, 1, 255) };
      Color startColor = Color.Red;
      Color endColor = Color.Blue;
      PaintComplexity(complexity, graphics, bounds, startColor, endColor, colorBlend);
    }

    public void PaintComplexity(int complexity, Graphics graphics, Rectangle bounds, Color startColor, Color endColor, ColorBlend colorBlend) {
      bool maxComplexityReached = false;
      if (complexity > _MaxComplexity) {
        maxComplexityReached = true;
        complexity = _MaxComplexity;
      }
      // Truncating integer division, so MaxComplexityWithinSet must be nonzero. Example:
      // complexity 30, width 100 and MaxComplexityWithinSet 60 give 3000 / 60 = 50 pixels.
      int complexityWidth = (complexity * bounds.Width) / _MaxComplexityWithinSet;
      // A bar of at most one pixel is drawn only as a dark line at the left edge, and the
      // background is not filled in this case.
      if (complexityWidth <= 1) {
        graphics.DrawLine(SystemPens.ControlDark, bounds.X, bounds.Y + 1, bounds.X, bounds.Y + bounds.Height - 2);
      } else {
        Rectangle complexityBounds = new Rectangle(bounds.X, bounds.Y + 1, complexityWidth, bounds.Height - 2);
        Rectangle backgroundBounds = new Rectangle(bounds.X + complexityWidth, bounds.Y, bounds.Width - complexityWidth, bounds.Height);
        // The brush spans the whole cell rather than just the bar, so which colours show depends
        // on how far the bar reaches.
        LinearGradientBrush complexityBrush = new System.Drawing.Drawing2D.LinearGradientBrush(bounds, endColor, startColor, 180f);
        SetColorBlend(complexity, colorBlend, complexityBrush);
        graphics.FillRectangle(complexityBrush, complexityBounds);
        using (Brush backgroundBrush = new SolidBrush(BackgroundColor)) {
          graphics.FillRectangle(backgroundBrush, backgroundBounds);
        }
        // DrawRectangle outlines one pixel beyond the given width and height, so shrinking by one
        // keeps the border on the filled bar.
        complexityBounds.Width -= 1;
        complexityBounds.Height -= 1;
        graphics.DrawRectangle(SystemPens.ControlDark, complexityBounds);
        complexityBrush.Dispose();
        if (maxComplexityReached) {
          int arrowX = complexityBounds.X + complexityBounds.Width - INT_ArrowWidth - INT_ArrowBorder;
          int arrowY = complexityBounds.Y + INT_ArrowBorder + 1;
          int height = complexityBounds.Height - INT_ArrowWidth;
          DrawWhiteArrow(graphics, arrowX, arrowY, height);
          arrowX -= (INT_ArrowWidth + 1);
          DrawWhiteArrow(graphics, arrowX, arrowY, height);
        }
      }
    }
    public int MaxComplexity {
      get { return _MaxComplexity; }
      set { _MaxComplexity = value; }
    }
    public int MaxComplexityWithinSet {
      get { return _MaxComplexityWithinSet; }
      set { _MaxComplexityWithinSet = value; }
    }
    public Color BackgroundColor {
      get { return _BackgroundColor; }
      set { _BackgroundColor = value; }
    }
  }
}
