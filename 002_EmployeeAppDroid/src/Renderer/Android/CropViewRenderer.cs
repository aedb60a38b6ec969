/*
 * Declares a page renderer with no overrides, so pages it renders behave exactly as they do with
 * the base PageRenderer.
 */
using Android.Content;
using Android.Media;
using Xamarin.Forms.Platform.Android;
using Xamarin.Forms;
using Android.Graphics;
using Android.Util;
using Android.Media.Effect;
using Android.Provider;
using EmployeeApp.Droid.Renderer;
using EmployeeApp.Helpers;

namespace EmployeeApp.Droid.Renderer.Android
{
    public class CropViewRenderer : PageRenderer
    {
        public CropViewRenderer()
        {
        }

    }
 }
