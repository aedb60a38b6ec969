// Stand-in for Android.Views, Android.Widget and Android.Text of Mono.Android: the members EmployeeAppDroid calls.
// Views keep the values set on them; Draw runs OnDraw and then draws the children on the canvas given; Layout sets
// the size. The default paddings of Button and EditText stand for the ones a theme's background gives.
using System;
using System.Collections.Generic;
using Android.Content;
using Android.Graphics;
using Android.Graphics.Drawables;

namespace Android.Views
{
    /// <summary>
    /// Draw here never paints the Background, which Android draws before OnDraw, and Invalidate
    /// only counts, with no redraw following.
    /// </summary>
    [Flags]
    public enum GravityFlags { Top = 0x30, Bottom = 0x50, CenterVertical = 0x10, Start = 0x800003 }

    public enum LayerType { None = 0, Software = 1, Hardware = 2 }

    public class View
    {
        public View(Context context) { Context = context; }

        public Context Context { get; }
        public Android.Content.Res.Resources Resources => Context.Resources;
        public Drawable Background { get; private set; }
        public int PaddingLeft { get; private set; }
        public int PaddingTop { get; private set; }
        public int PaddingRight { get; private set; }
        public int PaddingBottom { get; private set; }
        public int Width { get; private set; }
        public int Height { get; private set; }
        public LayerType LayerType { get; private set; }
        /// <summary>How often a redraw was asked for.</summary>
        public int InvalidateCount { get; private set; }
        public long DrawingTime => Environment.TickCount;

        public void SetBackground(Drawable background) => Background = background;

        public void SetPadding(int left, int top, int right, int bottom)
        {
            PaddingLeft = left; PaddingTop = top; PaddingRight = right; PaddingBottom = bottom;
        }

        public void SetLayerType(LayerType layerType, Paint paint) => LayerType = layerType;

        public void Layout(int l, int t, int r, int b)
        {
            // Android also runs OnLayout and keeps the four edges; here only the size is stored.
            Width = r - l; Height = b - t;
        }

        public void Invalidate() => InvalidateCount++;

        public virtual void Draw(Canvas canvas)
        {
            OnDraw(canvas);
            DispatchDraw(canvas);
        }

        protected virtual void OnDraw(Canvas canvas) { }
        protected virtual void DispatchDraw(Canvas canvas) { }

        public string Padding => $"({PaddingLeft},{PaddingTop},{PaddingRight},{PaddingBottom})";
    }

    public class ViewGroup : View
    {
        readonly List<View> children = new List<View>();

        public ViewGroup(Context context) : base(context) { }

        public int ChildCount => children.Count;
        public View GetChildAt(int index) => children[index];
        /// <summary>
        /// Android throws IllegalStateException when the child already has a parent; here a view
        /// can be added twice, or to several groups, and is then drawn once per entry.
        /// </summary>
        public void AddView(View child) => children.Add(child);
        public void RemoveView(View child) => children.Remove(child);

        protected override void DispatchDraw(Canvas canvas)
        {
            foreach (var child in children) DrawChild(canvas, child, DrawingTime);
        }

        protected virtual bool DrawChild(Canvas canvas, View child, long drawingTime)
        {
            child.Draw(canvas);
            return false;
        }
    }
}

namespace Android.Text
{
    [Flags]
    public enum InputTypes
    {
        ClassText = 0x1,
        ClassNumber = 0x2,
        NumberFlagSigned = 0x1000,
        NumberFlagDecimal = 0x2000,
        TextFlagNoSuggestions = 0x80000
    }
}

namespace Android.Widget
{
    using Android.Text;
    using Android.Views;

    public class TextView : View
    {
        public TextView(Context context) : base(context) { }

        public string Text { get; set; }
        public GravityFlags Gravity { get; set; } = GravityFlags.Top | GravityFlags.Start;
        public InputTypes InputType { get; set; } = InputTypes.ClassText;
        public PaintFlags PaintFlags { get; set; } = PaintFlags.AntiAlias;
        public int MinLines { get; private set; } = 1;

        public void SetMinLines(int minLines) => MinLines = minLines;
    }

    public class EditText : TextView
    {
        public EditText(Context context) : base(context) { SetPadding(12, 10, 12, 10); }
    }

    public class Button : TextView
    {
        public Button(Context context) : base(context) { SetPadding(16, 12, 16, 12); }
    }

    public class ImageView : View
    {
        public ImageView(Context context) : base(context) { }
    }

    public enum ToastLength { Short = 0, Long = 1 }

    /// <summary>A toast shown on this device is written to the console.</summary>
    public class Toast
    {
        readonly string text;

        Toast(string text) { this.text = text; }

        public static Toast MakeText(Context context, string text, ToastLength duration) => new Toast(text);

        public void Show() => Console.WriteLine("Toast: " + text);
    }
}
