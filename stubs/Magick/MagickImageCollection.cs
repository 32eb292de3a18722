// Stands in for Magick.NET's MagickImageCollection: the pages of one file as images; a PDF is rendered page by
// page through Ghostscript (gs) at the density of the read settings, with a transparent background.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;

namespace ImageMagick
{
    public class MagickImageCollection : IDisposable
    {
        readonly List<MagickImage> images = new List<MagickImage>();

        public MagickImage this[int index] { get { return images[index]; } }
        public int Count { get { return images.Count; } }

        public void Read(string fileName, MagickReadSettings readSettings)
        {
            Dispose();
            images.Clear();
            // A file that is not a PDF always gives one image, even a multi-frame GIF or TIFF,
            // whereas Magick.NET's collection reads every frame.
            if (PdfPages.IsPdf(fileName))
                images.AddRange(PdfPages.Read(fileName, readSettings == null ? null : readSettings.Density));
            else
                images.Add(new MagickImage(fileName));
        }

        public void Dispose()
        {
            foreach (var i in images) i.Dispose();
        }
    }

    static class PdfPages
    {
        public static bool IsPdf(string fileName)
        {
            var head = new byte[5];
            using (var fs = File.OpenRead(fileName)) fs.Read(head, 0, 5);
            return System.Text.Encoding.ASCII.GetString(head) == "%PDF-";
        }

        // Each page as a 32-bit image; 72 dpi (one pixel a PDF point) unless a density is given.
        public static List<MagickImage> Read(string fileName, Density density)
        {
            if (density == null) density = new Density(72, 72);
            string dir = Path.Combine(Path.GetTempPath(), "magick-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            try
            {
                var psi = new ProcessStartInfo(Environment.OSVersion.Platform == PlatformID.Unix ? "gs" : "gswin64c",
                    string.Format(System.Globalization.CultureInfo.InvariantCulture,
                        "-q -dSAFER -dBATCH -dNOPAUSE -sDEVICE=pngalpha -r{0}x{1} -sOutputFile=\"{2}\" \"{3}\"",
                        density.X, density.Y, Path.Combine(dir, "p%04d.png"), fileName));
                psi.UseShellExecute = false;
                psi.RedirectStandardError = true;
                psi.RedirectStandardOutput = true;
                string err;
                using (var p = Process.Start(psi))
                {
                    p.StandardOutput.ReadToEnd();
                    err = p.StandardError.ReadToEnd();
                    p.WaitForExit();
                    // A Ghostscript failure surfaces as an IOException carrying gs's error text,
                    // where Magick.NET raises its own MagickException types.
                    if (p.ExitCode != 0) throw new IOException("gs: " + err);
                }
                var files = Directory.GetFiles(dir, "p*.png");
                Array.Sort(files, StringComparer.Ordinal);
                if (files.Length == 0) throw new IOException("gs rendered no page of " + fileName);
                var pages = new List<MagickImage>();
                foreach (var f in files)
                {
                    using (var img = Image.FromFile(f))
                    {
                        var b = new Bitmap(img.Width, img.Height, PixelFormat.Format32bppArgb);
                        using (var g = Graphics.FromImage(b)) g.DrawImage(img, 0, 0, img.Width, img.Height);
                        pages.Add(new MagickImage(b, density));
                    }
                }
                return pages;
            }
            finally
            {
                try { Directory.Delete(dir, true); } catch (IOException) { }
            }
        }
    }
}
