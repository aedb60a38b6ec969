using Xamarin.Forms;

namespace EmployeeApp
{
    /// <summary>A Frame that the Android renderer outlines with a thin light-grey line.</summary>
    public class ExtendedFrame : Frame
    {
    }

    /// <summary>An indicator that fills IndicatorPercentage (0 to 100) of its width.</summary>
    public class ShapeView : View
    {
        public static readonly BindableProperty IndicatorPercentageProperty =
            BindableProperty.Create(nameof(IndicatorPercentage), typeof(double), typeof(ShapeView), 0.0);

        public double IndicatorPercentage
        {
            get { return (double)GetValue(IndicatorPercentageProperty); }
            set { SetValue(IndicatorPercentageProperty, value); }
        }
    }
}
