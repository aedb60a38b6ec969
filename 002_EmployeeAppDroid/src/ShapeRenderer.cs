/*
 * Hosts a native Shape view for each ShapeView, built once on first attach from the screen
 * density, the context and the element itself. When IndicatorPercentage changes, the native view
 * is invalidated so it redraws.
 */
using System.ComponentModel;
using Android.Content;
using EmployeeApp;
using EmployeeApp.Droid;
using Xamarin.Forms;
using Xamarin.Forms.Platform.Android;

[assembly: ExportRenderer(typeof(ShapeView), typeof(ShapeRenderer))]

namespace EmployeeApp.Droid
{
    public class ShapeRenderer : ViewRenderer<ShapeView, Shape>
    {
        public ShapeRenderer() { }

        protected override void OnElementChanged(ElementChangedEventArgs<ShapeView> e)
        {
            base.OnElementChanged(e);

            // Returns early on re-attach or detach, so a Shape is built only when a new element
            // arrives with none before it.
            if (e.OldElement != null || this.Element == null) return;
            SetNativeControl(new Shape(Resources.DisplayMetrics.Density, Context) { ShapeView = Element });
        }

        protected override void OnElementPropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            base.OnElementPropertyChanged(sender, e);
            if (e.PropertyName == ShapeView.IndicatorPercentageProperty.PropertyName)
            {
                Control.Invalidate();
            }
        }
    }
}
