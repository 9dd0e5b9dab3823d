/*
 * A window that shows a callout with an arrow pointing at a screen point or at an edge of a target
 * element. The constructor gives the window default gradient fill and stroke brushes and makes the
 * window the data context of `root`. `ShowAtTarget` turns `Target` and `HintPosition` into a
 * screen point and hands it to `ShowAtPoint`. `ShowAtPoint` copies the brushes and shape settings
 * into `hintContainer`, shows the window, and then moves it so the arrow tip lands on that point.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;

namespace DevExpress.SolriNex.WPFUserControls
{
   public partial class NoteHint : Window
   {
      public NoteHint()
      {
         InitializeComponent();

         // These gradients replace the null defaults registered for `Fill` and `Stroke`, so a
         // caller that sets either property afterwards replaces them.
         AssignCollors();

         // Bindings under `root` resolve against this window's own dependency properties.
         root.DataContext = this;
      }
      void AssignCollors()
      {
         // The brushes keep the default start and end points, so each gradient runs from the
         // top-left corner to the bottom-right, lighter at the start and darker at the end.
         GradientStopCollection gsc = new GradientStopCollection();
         gsc.Add(new GradientStop(Color.FromRgb(255, 253, 241), 0));
         gsc.Add(new GradientStop(Color.FromRgb(255, 252, 231), 0.05));
         gsc.Add(new GradientStop(Color.FromRgb(255, 252, 231), 0.5f));
         gsc.Add(new GradientStop(Color.FromRgb(247, 244, 222), 0.95));
         gsc.Add(new GradientStop(Color.FromRgb(229, 226, 203), 1f));
         this.Fill = new LinearGradientBrush(gsc);

         GradientStopCollection gsc1 = new GradientStopCollection();
         gsc1.Add(new GradientStop(Color.FromRgb(194, 191, 161), 0));
         gsc1.Add(new GradientStop(Color.FromRgb(102, 99, 74), 1f));
         this.Stroke = new LinearGradientBrush(gsc1);
      }
      /// <summary>
      /// Returns, in screen coordinates, the midpoint of the target's edge given by `HintPosition`.
      /// Example: a target whose top-left is at (100,200), sized 80x30, gives (140,200) for Up,
      /// (140,230) for Down, (100,215) for Left and (180,215) for Right. A position value outside
      /// these four cases leaves the top-left corner.
      /// </summary>
      Point GetHintLocationForTarget()
      {
         Point p = Target.PointToScreen(new Point(0, 0));
         switch (HintPosition)
         {
            case NoteHintPosition.Up:
               p.Offset(Target.ActualWidth / 2, 0);
               break;
            case NoteHintPosition.Down:
               p.Offset(Target.ActualWidth / 2, Target.ActualHeight);
               break;
            case NoteHintPosition.Left:
               p.Offset(0, Target.ActualHeight / 2);
               break;
            case NoteHintPosition.Right:
               p.Offset(Target.ActualWidth, Target.ActualHeight / 2);
               break;
         }

         return p;
      }

      /// <summary>
      /// `location` is the screen point where the arrow tip should land. The settings are copied at
      /// every call, and no property has a change callback, so later edits to them take effect only
      /// at the next show.
      /// </summary>
      public void ShowAtPoint(Point location, FrameworkElement content)
      {
         hintContainer.Background = Fill;
         hintContainer.Stroke = Stroke;
         hintContainer.StrokeThickness = StrokeThickness;

         hintContainer.Init(HintPosition, HintOffset, CornerRadius, ArrowScale, ArrowOffsetRatio);
         hintContainer.Content = content;
         this.Show();

         // The offset is read after `Show()`. Example: a location of (140,200) with an arrow tip
         // at (30,40) inside the container puts the window at Left 110, Top 160.
         Point newLocation = new Point(location.X - hintContainer.ArrowTargetLocation.X, location.Y - hintContainer.ArrowTargetLocation.Y);
         this.Left = newLocation.X;
         this.Top = newLocation.Y;
      }
      public void ShowAtTarget(FrameworkElement content)
      {
         // Hiding comes first, so a hint already on screen disappears even when there is no
         // `Target` and nothing new is shown.
         Hide();

         if (Target == null)
            return;

         Point location = GetHintLocationForTarget();

         ShowAtPoint(location, content);
      }

      public FrameworkElement Target
      {
         get { return (FrameworkElement)GetValue(TargetProperty); }
         set { SetValue(TargetProperty, value); }
      }
      public double CornerRadius
      {
         get { return (double)GetValue(CornerRadiusProperty); }
         set { SetValue(CornerRadiusProperty, value); }
      }
      public NoteHintPosition HintPosition
      {
         get { return (NoteHintPosition)GetValue(HintPositionProperty); }
         set { SetValue(HintPositionProperty, value); }
      }
      public double ArrowScale
      {
         get { return (double)GetValue(ArrowScaleProperty); }
         set { SetValue(ArrowScaleProperty, value); }
      }
      public double ArrowOffsetRatio
      {
         get { return (double)GetValue(ArrowOffsetRatioProperty); }
         set { SetValue(ArrowOffsetRatioProperty, value); }
      }
      public double HintOffset
      {
         get { return (double)GetValue(HintOffsetProperty); }
         set { SetValue(HintOffsetProperty, value); }
      }
      public Brush Fill
      {
         get { return (Brush)GetValue(FillProperty); }
         set { SetValue(FillProperty, value); }
      }
      public Brush Stroke
      {
         get { return (Brush)GetValue(StrokeProperty); }
         set { SetValue(StrokeProperty, value); }
      }
      public double StrokeThickness
      {
         get { return (double)GetValue(StrokeThicknessProperty); }
         set { SetValue(StrokeThicknessProperty, value); }
      }


      /// <summary>
      /// Without metadata the default is null, so `ShowAtTarget` shows nothing until `Target` is
      /// set.
      /// </summary>
      public static readonly DependencyProperty TargetProperty = DependencyProperty.Register("Target", typeof(FrameworkElement), typeof(NoteHint), null);
      /// <summary>
      /// These defaults reach `hintContainer.Init` only when a hint is shown.
      /// </summary>
      public static readonly DependencyProperty CornerRadiusProperty = DependencyProperty.Register("CornerRadius", typeof(double), typeof(NoteHint), new PropertyMetadata(7d));
      public static readonly DependencyProperty HintPositionProperty = DependencyProperty.Register("HintPosition", typeof(NoteHintPosition), typeof(NoteHint), new PropertyMetadata(NoteHintPosition.Up));
      public static readonly DependencyProperty ArrowScaleProperty = DependencyProperty.Register("ArrowScale", typeof(double), typeof(NoteHint), new PropertyMetadata(0.5d));
      public static readonly DependencyProperty ArrowOffsetRatioProperty = DependencyProperty.Register("ArrowOffsetRatio", typeof(double), typeof(NoteHint), new PropertyMetadata(0.2d));
      public static readonly DependencyProperty HintOffsetProperty = DependencyProperty.Register("HintOffset", typeof(double), typeof(NoteHint), new PropertyMetadata(5d));
      public static readonly DependencyProperty FillProperty = DependencyProperty.Register("Fill", typeof(Brush), typeof(NoteHint), null);
      public static readonly DependencyProperty StrokeProperty = DependencyProperty.Register("Stroke", typeof(Brush), typeof(NoteHint), null);
      public static readonly DependencyProperty StrokeThicknessProperty = DependencyProperty.Register("StrokeThickness", typeof(double), typeof(NoteHint), new PropertyMetadata(1d));      
   }
}
