// Stands in for Magick.NET.SystemDrawing: ToBitmap answers a System.Drawing copy of the image. It takes any
// image, whatever the quantum type named (the caller names UShort with the Q8 package).
using System.Drawing;

namespace ImageMagick
{
    public static class IMagickImageExtentions
    {
        public static Bitmap ToBitmap<TQuantumType>(this MagickImage image) where TQuantumType : struct
        {
            var b = new Bitmap(image.Bitmap);
            if (image.Density.X > 0 && image.Density.Y > 0) b.SetResolution((float)image.Density.X, (float)image.Density.Y);
            return b;
        }
    }
}
