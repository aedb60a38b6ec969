/*
 * Draws Forms labels with underlined text by changing the paint flags of the native TextView once
 * it exists.
 */
using Android.App;
using Android.Content;
using Android.Graphics;
using Android.Graphics.Drawables;
using Android.Media;
using Android.OS;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using EmployeeApp.Helpers.DependencyService;
using EmployeeApp.Helpers.etc;
using FFImageLoading;
using FFImageLoading.Forms.Platform;
using Naxam.Controls.Forms;
using Naxam.Controls.Platform.Droid.Popup;
using Rg.Plugins.Popup.Enums;
using System.Timers;
using Xamarin.Forms;
using Xamarin.Forms.Platform.Android;
using static Android.Gms.Common.Apis.Api;
using static Android.Provider.MediaStore.Images;
using static Android.Renderscripts.ScriptIntrinsicBlur;

namespace EmployeeApp.Droid.Renderer
{
    public class ILabelRenderer : LabelRenderer
    {
        protected override void OnElementChanged(ElementChangedEventArgs<Label> e)
        {
            base.OnElementChanged(e);

            if (Control != null)
            {
                // Assignment replaces the TextView's existing paint flags with the underline flag
                // alone, rather than adding the flag to them.
                Control.PaintFlags = global::Android.Graphics.PaintFlags.UnderlineText;
            }
        }
    }
}
