/*
 * Restyles every Xamarin.Forms Entry on Android once its native control is created: a thin square
 * border on a transparent fill, horizontal padding, vertically centred text, and keyboard
 * suggestions turned off unless the keyboard is numeric.
 */
using Android.Content.Res;
using EmployeeApp.Droid;
using Plugin.CurrentActivity;
using System;
using Xamarin.Forms;
using Android.Graphics;
using Xamarin.Forms.Platform.Android;
using Android.Views;
using AView = Android.Views.View;
using Android.Graphics.Drawables;


[assembly: ExportRendererAttribute(typeof(Entry), typeof(EntryField))]
namespace EmployeeApp.Droid
{
    [Obsolete]
    public class EntryField : EntryRenderer
    {
        protected override void OnElementChanged(ElementChangedEventArgs<Entry> e)
        {
            base.OnElementChanged(e);
            if (Control != null)
            {
                // The drawable replaces the control's default background, leaving only a 2-pixel
                // #E6E7E9 stroke with square corners around a transparent fill.
                GradientDrawable border = new GradientDrawable();
                border.SetColor(Android.Graphics.Color.Transparent);
                border.SetCornerRadius(0);
                int borderWidth = 2;
                border.SetStroke(borderWidth, Android.Graphics.Color.ParseColor("#E6E7E9"));
                Control.SetBackground(border);

                // Padding is in pixels: 25 left and right, none top and bottom, so vertical
                // placement comes from Gravity alone.
                Control.SetPadding(25, 0, 25, 0);
                Control.Gravity = GravityFlags.CenterVertical;

                // Suggestions stay on only for Numeric. This text-only flag is not meant to
                // apply to the number input type.
                if (Element.Keyboard != Keyboard.Numeric)
                {
                    Control.InputType = Control.InputType | Android.Text.InputTypes.TextFlagNoSuggestions;
                }
            }
        }
    }
}
