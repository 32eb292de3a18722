// Stands in for Magick.NET.SystemDrawing (not served): ToBitmap writes the image as BMP and reads it back through
// System.Drawing. It takes any image, whatever the quantum type named (the caller names UShort with the Q8 package).
using System.Drawing;
using System.IO;

namespace ImageMagick
{
    public static class IMagickImageExtentions
    {
        public static Bitmap ToBitmap<TQuantumType>(this IMagickImage image) where TQuantumType : struct
        {
            using (var ms = new MemoryStream())
            {
                image.Write(ms, MagickFormat.Bmp);
                ms.Position = 0;
                using (var b = new Bitmap(ms)) return new Bitmap(b);
            }
        }
    }
}
