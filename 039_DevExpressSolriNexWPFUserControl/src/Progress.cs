/*
 * A bar control that sets the width of its `progressLine` template part to `ProgressPercent`
 * percent of its own width. The width is recomputed when the percent changes, when the template is
 * applied, on first load, and after that on every size change.
 */
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.SolriNex.WPFUserControls
{
   [TemplatePart(Name=ProgressLineName, Type=typeof(FrameworkElement))]
   public class Progress : Control
   {
      public Progress()
      {
         DefaultStyleKey = typeof(Progress);
         Loaded += Progress_Loaded;
      }

      #region Dependency Properties
      /// <summary>
      /// No default value is given, so the percent starts at 0.
      /// </summary>
      public static readonly DependencyProperty ProgressPercentProperty = DependencyProperty.Register("ProgressPercent", typeof(double), typeof(Progress), new PropertyMetadata(OnProgressPercentChanged));
      static void OnProgressPercentChanged(DependencyObject obj, DependencyPropertyChangedEventArgs args)
      {
         ((Progress)obj).OnProgressPercentChanged((double)args.OldValue, (double)args.NewValue);
      }
      #endregion

      #region Methods (private)
      /// <summary>
      /// The control's explicit `Width` is used when set, otherwise `ActualWidth`. Example: a width
      /// of 200 and 35 percent give a bar 70 wide. The percent is not clamped.
      /// </summary>
      void UpdateUI(double progressPercent)
      {
         // Before the template is applied, or with a template that lacks the part, this does
         // nothing.
         if (_ProgressLine == null)
            return;

         double width = Width;
         if (double.IsNaN(width))
            width = ActualWidth;

         double progressWidth = width * progressPercent / 100;
         _ProgressLine.Width = progressWidth;
      }
      #endregion

      #region Handles
      void Progress_Loaded(object sender, RoutedEventArgs e)
      {
         // Unsubscribing keeps the `SizeChanged` handler from being attached twice if `Loaded`
         // fires again.
         Loaded -= Progress_Loaded;
         SizeChanged += ehSizeChanged;
         UpdateUI(ProgressPercent);
      }

      void ehSizeChanged(object sender, SizeChangedEventArgs e)
      {
         UpdateUI(ProgressPercent);
      }
      #endregion

      #region Overrides
      public override void OnApplyTemplate()
      {
         base.OnApplyTemplate();

         // A missing part, or one that is not a `FrameworkElement`, leaves the field null.
         _ProgressLine = GetTemplateChild(ProgressLineName) as FrameworkElement;

         UpdateUI(ProgressPercent);         
      }
      #endregion

      #region protected methods
      protected void OnProgressPercentChanged(double oldValue, double newValue)
      {
         UpdateUI(newValue);
      }
      #endregion

      #region Properties
      public double ProgressPercent
      {
         get { return (double)GetValue(ProgressPercentProperty); }
         set { SetValue(ProgressPercentProperty, value); }
      }
      #endregion

      #region Fields (public)
      public const string ProgressLineName = "progressLine";
      #endregion

      #region Fileds (private)
      private FrameworkElement _ProgressLine;
      #endregion

   }
}
