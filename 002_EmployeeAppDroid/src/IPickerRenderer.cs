/*
 * Restyles every Picker on Android once its native control exists: a white fill with a 2-pixel
 * square #E6E7E9 border in place of the default background, 25-pixel left and right padding, and
 * vertically centred text.
 */
using Android.Content.Res;
using EmployeeApp.Droid;
using Plugin.CurrentActivity;
using Xamarin.Forms;
using Android.Graphics;
using Xamarin.Forms.Platform.Android;
using Android.Views;
using AView = Android.Views.View;
using Android.Graphics.Drawables;


[assembly: ExportRendererAttribute(typeof(Picker), typeof(IPickerRenderer))]
namespace EmployeeApp.Droid
{
    public class IPickerRenderer : PickerRenderer
    {
        protected override void OnElementChanged(ElementChangedEventArgs<Picker> e)
        {
            base.OnElementChanged(e);
            if (Control != null)
            {
                GradientDrawable border = new GradientDrawable();

                // White rather than transparent, unlike the Entry renderers, so the field is
                // opaque over any page colour.
                border.SetColor(Android.Graphics.Color.White);
                border.SetCornerRadius(0);
                int borderWidth = 2;
                border.SetStroke(borderWidth, Android.Graphics.Color.ParseColor("#E6E7E9"));
                Control.SetBackground(border);

                Control.SetPadding(25, 0, 25, 0);
                Control.Gravity = GravityFlags.CenterVertical;
            }
        }

    }
}
