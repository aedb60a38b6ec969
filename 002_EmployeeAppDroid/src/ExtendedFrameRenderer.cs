/*
 * Draws a light-gray rectangular outline over each ExtendedFrame on Android. Draw lets the base
 * frame render first, then DrawOutline strokes a rectangle covering the whole canvas, so the line
 * sits on top of the frame's content.
 */
using Android.Content;
using Android.Graphics;
using EmployeeApp;
using EmployeeApp.Droid;
using Xamarin.Forms;
using Xamarin.Forms.Platform.Android;

[assembly: ExportRenderer(typeof(ExtendedFrame), typeof(EmployeeApp.Droid.ExtendedFrameRenderer))]

namespace EmployeeApp.Droid
{
    public class ExtendedFrameRenderer : FrameRenderer
    {
        public override void Draw(Android.Graphics.Canvas canvas)
        {
            base.Draw(canvas);
            DrawOutline(canvas, canvas.Width, canvas.Height, 4.0f);
        }

        /// <summary>
        /// Method used to draw the border around the Element
        /// </summary>
        private void DrawOutline(Canvas canvas, int width, int height, float cornerRadius)
        {
            Android.Graphics.Paint paint = new Android.Graphics.Paint();
            paint.AntiAlias = true;

            // Each Java-backed object here (paint, path, direction, style, rectangle) is disposed
            // when its block ends, releasing the native peer right after the single DrawPath call.
            using (Paint strokePaint = paint)
            {
                using (Path path = new Path())
                {
                    using (Path.Direction direction = Path.Direction.Cw)
                    {
                        using (Paint.Style stroke = Android.Graphics.Paint.Style.Stroke)
                        {
                            using (RectF rectF = new RectF(0, 0, width, height))
                            {
                                float radiusX = Xamarin.Forms.Forms.Context.ToPixels(cornerRadius);
                                float radiusY = Xamarin.Forms.Forms.Context.ToPixels(cornerRadius);
                                // AddRect gives square corners; the 0.8-pixel stroke is centred on
                                // the rectangle's edge, which runs along the canvas bounds.
                                path.AddRect(rectF, direction);
                                strokePaint.StrokeWidth = 0.8f;
                                strokePaint.SetStyle(stroke);
                                strokePaint.Color = Android.Graphics.Color.LightGray; // border color                            
                                canvas.DrawPath(path, strokePaint);
                            }
                        }
                    }
                }
            }

        }
    }
}
