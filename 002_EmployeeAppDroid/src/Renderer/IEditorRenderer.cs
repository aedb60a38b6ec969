/*
 * Restyles the native control behind a Forms Editor as a bordered, top-aligned box that is at
 * least three lines tall.
 */
using Android.Graphics;
using Android.Graphics.Drawables;
using Android.Views;
using EmployeeApp.Droid.Renderer;
using Xamarin.Forms;
using Xamarin.Forms.Platform.Android;
using static Android.Accounts.Account;

namespace EmployeeApp.Droid.Renderer
{
    public class IEditorRenderer : EditorRenderer
    {
        public IEditorRenderer()
        {
        }

        protected override void OnElementChanged(ElementChangedEventArgs<Editor> e)
        {
            base.OnElementChanged(e);

            // Control is checked because the native view may not exist yet when the element
            // changes.
            if (Control != null)
            {
                // Back Ground
                GradientDrawable gradientDrawable = new GradientDrawable();
                gradientDrawable.SetColor(global::Android.Graphics.Color.Transparent); // Your background color here.
                gradientDrawable.SetCornerRadius(0.0f);
                // A 2-pixel light grey stroke on a transparent fill with square corners draws a
                // plain border around the field.
                gradientDrawable.SetStroke(2, global::Android.Graphics.Color.ParseColor("#C0C0C0")); // Your border color here.
                Control.SetBackground(gradientDrawable);
                // Padding is in pixels: 25 left and right, 8 top and bottom.
                Control.SetPadding(25, 8, 25, 8);
                Control.SetMinLines(3);
                Control.Gravity = GravityFlags.Top;
            }
        }
    }
}
