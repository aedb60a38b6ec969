/*
 * Renders every Xamarin.Forms Image on Android clipped to a circle and can spin it continuously.
 * Spin state lives in two static fields shared by all instances: image holds the most recently
 * attached element and IsRun gates the loop, so StartRotate and StopRotate act on whichever image
 * was set last. OnElementChanged records the element and enters the loop, which exits at once
 * unless IsRun is already true.
 */
using System;
using EmployeeApp;
using EmployeeApp.Droid;
using Xamarin.Forms;
using Xamarin.Forms.Platform.Android;
using Android.Graphics;
using Android.Content;
using System.Threading.Tasks;
using Android.Views;
using AView = Android.Views.View;

[assembly: ExportRenderer(typeof(Image), typeof(ImageRotateRenderer))]
namespace EmployeeApp.Droid
{
    public class ImageRotateRenderer : ImageRenderer
    {
        public static Xamarin.Forms.Image image;
        public static bool IsRun;

        protected override async void OnElementChanged(ElementChangedEventArgs<Image> e)
        {
            base.OnElementChanged(e);

            if (e.OldElement == null)
            {
                // Before API 18 canvas.ClipPath is not supported with hardware acceleration, so
                // older devices draw this view in software.
                if (Android.OS.Build.VERSION.SdkInt < Android.OS.BuildVersionCodes.JellyBeanMr2)
                {
                    SetLayerType(Android.Views.LayerType.Software, null);
                }
            }

            try
            {
                image = Element;
                await RotateElement(image);
            }
            catch(Exception ex)
            {
                Console.WriteLine(""+ex);
            }

        }

        public async Task StartRotate()
        {
            IsRun = true;
            // Running is not awaited, so StartRotate returns while the loop keeps going on its
            // own.
            Running(); 
        }

        public async Task StopRotate()
        {
            IsRun = false;
        }

        public async Task Running()
        {
           await RotateElement(image);
        }

        async Task RotateElement(Xamarin.Forms.Image e)
        {
           while(IsRun == true)
            {
                // Each turn takes 2000 ms at constant speed, then snaps back to 0 instantly so the
                // next RotateTo(360) again covers a full turn; IsRun is checked only between
                // turns.
                await e.RotateTo(360, 2000, Easing.Linear);
                await e.RotateTo(0, 0);
            } 
        }


        protected override bool DrawChild(Canvas canvas, AView child, long drawingTime)
        {
            try
            {
                int strokeWidth = 10;
                // For a 200×100 view: radius 50, innerCircle 50 - 10/2 = 45, so the child is
                // clipped to a 45-pixel circle centred at (100, 50).
                int radius = Math.Min(Width, Height) / 2;
                int innerCircle = radius - strokeWidth / 2;
                Android.Graphics.Path path = new Android.Graphics.Path();
                path.AddCircle(Width / 2, Height / 2, innerCircle, Android.Graphics.Path.Direction.Ccw);
                canvas.Save();
                canvas.ClipPath(path);

                bool result = base.DrawChild(canvas, child, drawingTime);

                canvas.Restore();

                path = new Android.Graphics.Path();
                path.AddCircle(Width / 2, Height / 2, innerCircle, Android.Graphics.Path.Direction.Ccw);
                var paint = new Paint();
                paint.AntiAlias = true;
                paint.StrokeWidth = 5;
                paint.SetStyle(Paint.Style.Stroke);
                paint.Color = Android.Graphics.Color.Transparent;
                
                canvas.DrawPath(path, paint);
                paint.Dispose();
                path.Dispose();

                return result;
            }
            catch (Exception)
            {

            }
            // If clipping or drawing throws, the child is drawn unclipped instead.
            return base.DrawChild(canvas, child, drawingTime);
        }

    }
}
