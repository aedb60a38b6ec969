// Stand-in for Android.Graphics and Android.Graphics.Drawables of Mono.Android: the members EmployeeAppDroid calls.
// A canvas records what is drawn on it (Operations, one line each); a drawable keeps the values set on it.
using System;
using System.Collections.Generic;
using System.Globalization;

namespace Android.Graphics
{
    /// <summary>
    /// Nothing here holds pixels: Bitmap keeps only a size, each Dispose is empty, and Canvas, Path
    /// and RectF keep text, unlike Android, where Dispose releases the underlying Java object.
    /// </summary>
    public struct Color
    {
        readonly int argb;

        public Color(int argb) { this.argb = argb; }

        public static Color Transparent => new Color(0);
        public static Color White => new Color(unchecked((int)0xFFFFFFFF));
        public static Color LightGray => new Color(unchecked((int)0xFFD3D3D3));
        public static Color Green => new Color(unchecked((int)0xFF008000));

        // "#RRGGBB" or "#AARRGGBB"
        public static Color ParseColor(string colorString)
        {
            // Only hex is read here. Android also takes names such as "red" and throws
            // IllegalArgumentException for other text. This stub instead throws FormatException
            // for any non-hex text and OverflowException past 8 digits, and it reads a string
            // without "#" as hex.
            string hex = colorString.TrimStart('#');
            uint value = uint.Parse(hex, NumberStyles.HexNumber, CultureInfo.InvariantCulture);
            if (hex.Length == 6) value |= 0xFF000000;
            else if (hex.Length != 8) throw new ArgumentException("Unknown color");
            return new Color(unchecked((int)value));
        }

        public int ToArgb() => argb;

        public static implicit operator int(Color color) => color.argb;

        public override string ToString() => "#" + ((uint)argb).ToString("X8");
    }

    [Flags]
    public enum PaintFlags { AntiAlias = 1, UnderlineText = 8 }

    public class Paint : IDisposable
    {
        public bool AntiAlias { get; set; }
        public float StrokeWidth { get; set; }
        public Color Color { get; set; }
        public Style CurrentStyle { get; private set; } = Style.Fill;

        public void SetStyle(Style style) => CurrentStyle = style;

        public void Dispose() { }

        public override string ToString() =>
            $"{CurrentStyle} {StrokeWidth.ToString(CultureInfo.InvariantCulture)}px {Color}{(AntiAlias ? " anti-alias" : "")}";

        public sealed class Style : IDisposable
        {
            readonly string name;
            Style(string name) { this.name = name; }

            public static readonly Style Fill = new Style("Fill");
            public static readonly Style Stroke = new Style("Stroke");

            public void Dispose() { }
            public override string ToString() => name;
        }
    }

    public class Path : IDisposable
    {
        readonly List<string> shapes = new List<string>();

        public void AddRect(RectF rect, Direction dir) => shapes.Add($"rect{rect} {dir}");

        public void AddCircle(float x, float y, float radius, Direction dir) =>
            shapes.Add(FormattableString.Invariant($"circle({x},{y} r{radius}) {dir}"));

        public void Dispose() { }

        public override string ToString() => string.Join(" + ", shapes);

        public sealed class Direction : IDisposable
        {
            readonly string name;
            Direction(string name) { this.name = name; }

            public static readonly Direction Cw = new Direction("Cw");
            public static readonly Direction Ccw = new Direction("Ccw");

            public void Dispose() { }
            public override string ToString() => name;
        }
    }

    public class RectF : IDisposable
    {
        public float Left, Top, Right, Bottom;

        public RectF(float left, float top, float right, float bottom)
        {
            Left = left; Top = top; Right = right; Bottom = bottom;
        }

        public void Dispose() { }

        public override string ToString() => FormattableString.Invariant($"({Left},{Top},{Right},{Bottom})");
    }

    public class Bitmap
    {
        public Bitmap(int width, int height) { Width = width; Height = height; }

        public int Width { get; }
        public int Height { get; }
        /// <summary>The drawable it was decoded from, if any.</summary>
        public int ResourceId { get; internal set; }

        public static Bitmap CreateBitmap(int width, int height, Config config) => new Bitmap(width, height);

        public sealed class Config
        {
            public static readonly Config Argb8888 = new Config();
        }
    }

    public static class BitmapFactory
    {
        // drawables ship as blank placeholders
        public static Bitmap DecodeResource(Android.Content.Res.Resources res, int id) => new Bitmap(1, 1) { ResourceId = id };
    }

    public class Canvas
    {
        int saves;

        public Canvas(Bitmap bitmap) { Width = bitmap.Width; Height = bitmap.Height; }

        public int Width { get; }
        public int Height { get; }
        public List<string> Operations { get; } = new List<string>();

        public int Save() { Operations.Add("Save"); return ++saves; }
        /// <summary>
        /// Android throws IllegalStateException when restore outnumbers save; here the count just
        /// goes below zero.
        /// </summary>
        public void Restore() { Operations.Add("Restore"); saves--; }
        /// <summary>
        /// Always true here; Android gives false when the resulting clip is empty.
        /// </summary>
        public bool ClipPath(Path path) { Operations.Add("ClipPath " + path); return true; }
        public void DrawPath(Path path, Paint paint) => Operations.Add("DrawPath " + path + " with " + paint);
        public void DrawRect(float left, float top, float right, float bottom, Paint paint) =>
            Operations.Add("DrawRect " + new RectF(left, top, right, bottom) + " with " + paint);
    }
}

namespace Android.Graphics.Drawables
{
    public abstract class Drawable
    {
    }

    public class GradientDrawable : Drawable
    {
        public int Color { get; private set; }
        public float CornerRadius { get; private set; } = -1;
        public int StrokeWidth { get; private set; }
        public int StrokeColor { get; private set; }

        public void SetColor(int argb) => Color = argb;
        public void SetCornerRadius(float radius) => CornerRadius = radius;
        public void SetStroke(int width, int color) { StrokeWidth = width; StrokeColor = color; }

        public override string ToString() =>
            $"GradientDrawable(fill {new Color(Color)}, corner {CornerRadius}, stroke {StrokeWidth}px {new Color(StrokeColor)})";
    }
}
