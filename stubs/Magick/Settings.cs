// Stands in for Magick.NET's read settings, density, colours and enums: only the values that GUI names.
using System.Drawing;

namespace ImageMagick
{
    public class MagickReadSettings
    {
        public Density Density { get; set; }
    }

    public class Density
    {
        public Density(double x, double y)
        {
            X = x;
            Y = y;
        }

        public double X { get; private set; }
        public double Y { get; private set; }
    }

    public class MagickColor
    {
        internal MagickColor(Color color) { Color = color; }
        internal Color Color { get; private set; }
    }

    public static class MagickColors
    {
        public static MagickColor White { get { return new MagickColor(Color.White); } }
    }

    public enum MagickFormat { Bmp, Gif, Jpeg, Jpg, Png, Tif, Tiff }

    public enum AlphaOption { Remove }
}
