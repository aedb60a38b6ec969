using Android.Content;
using Android.Graphics;

namespace EmployeeApp.Droid
{
    /// <summary>
    /// The native view of a ShapeView: a bar in the app colour over IndicatorPercentage of its width.
    /// </summary>
    public class Shape : Android.Views.View
    {
        public Shape(float density, Context context) : base(context)
        {
            Density = density;
        }

        /// <summary>The screen density it was made for.</summary>
        public float Density { get; }

        public ShapeView ShapeView { get; set; }

        protected override void OnDraw(Canvas canvas)
        {
            base.OnDraw(canvas);
            double percentage = System.Math.Min(ShapeView?.IndicatorPercentage ?? 0, 100);
            if (percentage <= 0) return;

            using (var paint = new Paint())
            {
                paint.AntiAlias = true;
                paint.Color = Color.ParseColor("#1594d4");
                canvas.DrawRect(0, 0, (float)(Width * percentage / 100), Height, paint);
            }
        }
    }
}
