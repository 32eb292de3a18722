// Stands in for Magick.NET's MagickImage: one image held as a System.Drawing bitmap; it keeps reading (photos,
// PDF pages through Ghostscript), EXIF auto-orientation, resizing within a box, alpha removal and JPEG/PNG writing.
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;

namespace ImageMagick
{
    public class MagickImage : IDisposable
    {
        internal Bitmap Bitmap;
        int orientation = 1;
        ImageFormat readFormat = ImageFormat.Png;

        /// <summary>
        /// Only PDF files and the formats System.Drawing can decode are readable here; Magick.NET
        /// reads far more formats through ImageMagick's own coders.
        /// </summary>
        public MagickImage(string fileName)
        {
            if (PdfPages.IsPdf(fileName))
            {
                var pages = PdfPages.Read(fileName, null);
                for (int i = 1; i < pages.Count; i++) pages[i].Dispose();
                Bitmap = pages[0].Bitmap;
                Density = pages[0].Density;
                return;
            }
            using (var ms = new MemoryStream(File.ReadAllBytes(fileName)))
            using (var img = Image.FromStream(ms))
            {
                // Only the orientation tag is kept from the file's metadata. The rest of the EXIF
                // data goes with the source image, so written files carry none, unlike Magick.NET,
                // which keeps the profile when it writes.
                if (img.PropertyIdList.Contains(0x112))
                {
                    var p = img.GetPropertyItem(0x112);
                    // 1..8; libgdiplus hands the bytes in the file's order, GDI+ in the machine's
                    if (p.Value != null && p.Value.Length >= 2) orientation = p.Value[0] | p.Value[1] << 8;
                    if (orientation > 255) orientation >>= 8;
                }
                readFormat = img.RawFormat;
                Density = img.HorizontalResolution > 0 ? new Density(img.HorizontalResolution, img.VerticalResolution) : new Density(72, 72);
                Bitmap = new Bitmap(img.Width, img.Height, PixelFormat.Format32bppArgb);
                using (var g = Graphics.FromImage(Bitmap)) g.DrawImage(img, 0, 0, img.Width, img.Height);
            }
        }

        internal MagickImage(Bitmap bitmap, Density density)
        {
            Bitmap = bitmap;
            Density = density;
        }

        public int Width { get { return Bitmap.Width; } }
        public int Height { get { return Bitmap.Height; } }
        public Density Density { get; set; }
        // 0 until set: JPEG is then written at 92, ImageMagick's default.
        public int Quality { get; set; }
        public MagickColor BackgroundColor { get; set; } = MagickColors.White;

        // Turns the pixels as the EXIF orientation tag says, then the image counts as upright.
        public void AutoOrient()
        {
            RotateFlipType t;
            switch (orientation)
            {
                case 2: t = RotateFlipType.RotateNoneFlipX; break;
                case 3: t = RotateFlipType.Rotate180FlipNone; break;
                case 4: t = RotateFlipType.RotateNoneFlipY; break;
                case 5: t = RotateFlipType.Rotate90FlipX; break;
                case 6: t = RotateFlipType.Rotate90FlipNone; break;
                case 7: t = RotateFlipType.Rotate270FlipX; break;
                case 8: t = RotateFlipType.Rotate270FlipNone; break;
                default: return;
            }
            Bitmap.RotateFlip(t);
            orientation = 1;
        }

        // Fits the image into width x height, keeping its aspect ratio.
        public void Resize(int width, int height)
        {
            double scale = Math.Min((double)width / Bitmap.Width, (double)height / Bitmap.Height);
            int w = Math.Max(1, (int)Math.Round(Bitmap.Width * scale));
            int h = Math.Max(1, (int)Math.Round(Bitmap.Height * scale));
            if (w == Bitmap.Width && h == Bitmap.Height) return;
            var b = new Bitmap(w, h, PixelFormat.Format32bppArgb);
            using (var g = Graphics.FromImage(b))
            {
                g.InterpolationMode = InterpolationMode.HighQualityBicubic;
                g.PixelOffsetMode = PixelOffsetMode.HighQuality;
                g.DrawImage(Bitmap, 0, 0, w, h);
            }
            Bitmap.Dispose();
            Bitmap = b;
        }

        // Remove composes the image onto BackgroundColor, leaving it opaque.
        public void Alpha(AlphaOption option)
        {
            // Any option but Remove throws NotSupportedException here, whereas Magick.NET accepts
            // ImageMagick's other alpha options as well.
            if (option != AlphaOption.Remove) throw new NotSupportedException("AlphaOption." + option);
            Bitmap = Flattened(PixelFormat.Format32bppArgb, true);
        }

        public void Write(string fileName)
        {
            Write(fileName, FormatOf(fileName));
        }

        public void Write(string fileName, MagickFormat format)
        {
            using (var fs = new FileStream(fileName, FileMode.Create, FileAccess.Write)) Write(fs, format);
        }

        public void Write(Stream stream, MagickFormat format)
        {
            if (Density.X > 0 && Density.Y > 0) Bitmap.SetResolution((float)Density.X, (float)Density.Y);
            switch (format)
            {
                case MagickFormat.Jpg:
                case MagickFormat.Jpeg:
                    using (var b = Flattened(PixelFormat.Format24bppRgb, false))
                    using (var ms = new MemoryStream())
                    {
                        var codec = ImageCodecInfo.GetImageEncoders().First(c => c.FormatID == ImageFormat.Jpeg.Guid);
                        var ps = new EncoderParameters(1);
                        ps.Param[0] = new EncoderParameter(Encoder.Quality, (long)(Quality > 0 ? Quality : 92));
                        b.Save(ms, codec, ps);
                        var j = ms.ToArray();
                        // the density goes into the JFIF header (dots per inch), which libgdiplus leaves at 1:1
                        if (j.Length > 18 && j[2] == 0xFF && j[3] == 0xE0 && j[6] == 'J' && j[7] == 'F')
                        {
                            j[13] = 1;
                            j[14] = (byte)((int)Density.X >> 8); j[15] = (byte)((int)Density.X & 0xFF);
                            j[16] = (byte)((int)Density.Y >> 8); j[17] = (byte)((int)Density.Y & 0xFF);
                        }
                        stream.Write(j, 0, j.Length);
                    }
                    break;
                // Quality is used only for JPEG in this stub; ImageMagick also applies it to PNG,
                // as the zlib level and filter.
                case MagickFormat.Png: Bitmap.Save(stream, ImageFormat.Png); break;
                case MagickFormat.Bmp: Bitmap.Save(stream, ImageFormat.Bmp); break;
                case MagickFormat.Gif: Bitmap.Save(stream, ImageFormat.Gif); break;
                case MagickFormat.Tif:
                case MagickFormat.Tiff: Bitmap.Save(stream, ImageFormat.Tiff); break;
                default: throw new NotSupportedException("MagickFormat." + format);
            }
        }

        Bitmap Flattened(PixelFormat pf, bool disposeOld)
        {
            var b = new Bitmap(Bitmap.Width, Bitmap.Height, pf);
            using (var g = Graphics.FromImage(b))
            {
                g.Clear(BackgroundColor.Color);
                g.DrawImage(Bitmap, 0, 0, Bitmap.Width, Bitmap.Height);
            }
            if (disposeOld) Bitmap.Dispose();
            return b;
        }

        // The format the file name's extension names, else the format the image was read in.
        MagickFormat FormatOf(string fileName)
        {
            switch (Path.GetExtension(fileName).TrimStart('.').ToLowerInvariant())
            {
                case "jpg": return MagickFormat.Jpg;
                case "jpeg": return MagickFormat.Jpeg;
                case "png": return MagickFormat.Png;
                case "bmp": return MagickFormat.Bmp;
                case "gif": return MagickFormat.Gif;
                case "tif": return MagickFormat.Tif;
                case "tiff": return MagickFormat.Tiff;
            }
            if (readFormat.Guid == ImageFormat.Jpeg.Guid) return MagickFormat.Jpeg;
            if (readFormat.Guid == ImageFormat.Bmp.Guid) return MagickFormat.Bmp;
            if (readFormat.Guid == ImageFormat.Gif.Guid) return MagickFormat.Gif;
            if (readFormat.Guid == ImageFormat.Tiff.Guid) return MagickFormat.Tiff;
            return MagickFormat.Png;
        }

        public void Dispose()
        {
            if (Bitmap != null) Bitmap.Dispose();
        }
    }
}
