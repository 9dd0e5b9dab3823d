/*
 * A list box of `ColorFrame` items. Selecting one publishes its color through `SelectedColor` and
 * raises `ColorChanged`, and `SetColor` selects a matching item from code.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;

namespace DevExpress.SolriNex.WPFUserControls
{
   public class PredefinedColorsSet : ListBox
   {
      public PredefinedColorsSet()
      {
         DefaultStyleKey = typeof(PredefinedColorsSet);
      }

      protected override void OnSelectionChanged(SelectionChangedEventArgs e)
      {
         base.OnSelectionChanged(e);

         // A selection that is not a `ColorFrame`, or a cleared selection, leaves `SelectedColor`
         // unchanged and raises no event.
         if (SelectedItem is ColorFrame colorFrame)
         {
            SelectedColor = colorFrame.Color;
            ColorChanged?.Invoke(this, EventArgs.Empty);
         }
      }
      /// <summary>
      /// Every item must be a `ColorFrame` for the loop's cast. Selecting the first item whose
      /// color matches goes through `OnSelectionChanged`, so `ColorChanged` fires. If no item
      /// matches, the first item is selected instead.
      /// </summary>
      internal void SetColor(Color color)
      {
         foreach(ColorFrame colorFrame in Items)
            if (colorFrame.Color == color)
            {
               SelectedItem = colorFrame;
               return;
            }

         SelectedIndex = 0;
      }

      public static readonly DependencyProperty SelectedColorProperty = DependencyProperty.Register("SelectedColor", typeof(Color), typeof(PredefinedColorsSet), null);
      /// <summary>
      /// The private setter means only a selection change updates this value.
      /// </summary>
      public Color SelectedColor { get { return (Color)GetValue(SelectedColorProperty); } private set { SetValue(SelectedColorProperty, value); } }

      public ColorFrame FirstItem { get { return (Items.Count > 0) ? Items[0] as ColorFrame : null; }  }

      public event EventHandler ColorChanged;
   }
}
