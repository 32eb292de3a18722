// Stands in for what the Office programs share on a desktop: the running object table that GetObject reads,
// the printers that PrintOut sends to (PDF files in a folder) and a plain text-to-PDF writer (PDFsharp).
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;

namespace OfficeHosts
{
    /// <summary>The running programs, one per ProgId, kept in the AppDomain so that every assembly sees them.</summary>
    public static class RunningObjects
    {
        static string Key(string progId) => "ROT:" + progId.ToLowerInvariant();
        public static void Register(string progId, object instance) => AppDomain.CurrentDomain.SetData(Key(progId), instance);
        public static void Revoke(string progId, object instance)
        {
            if (ReferenceEquals(AppDomain.CurrentDomain.GetData(Key(progId)), instance)) AppDomain.CurrentDomain.SetData(Key(progId), null);
        }
        public static object Get(string progId) => AppDomain.CurrentDomain.GetData(Key(progId));
    }

    /// <summary>The printers: a printout is a PDF in the folder PELVETOR_PRINT_DIR (default: temp/pelvetor-print),
    /// unless a PDF printer stand-in has taken over that printer's jobs.</summary>
    public static class Spooler
    {
        static readonly Dictionary<string, Func<string, IList<string>, string>> drivers = new Dictionary<string, Func<string, IList<string>, string>>(StringComparer.OrdinalIgnoreCase);
        static int jobs;

        /// <summary>The default printer (WScript.Network.SetDefaultPrinter sets it).</summary>
        public static string DefaultPrinter { get; set; } = "Standarddrucker";

        public static string PrintDirectory
        {
            get
            {
                var d = Environment.GetEnvironmentVariable("PELVETOR_PRINT_DIR");
                if (string.IsNullOrEmpty(d)) d = Path.Combine(Path.GetTempPath(), "pelvetor-print");
                Directory.CreateDirectory(d);
                return d;
            }
        }

        /// <summary>A PDF printer driver takes the jobs of its printer: it gets title and lines and answers the file it wrote.</summary>
        public static void Attach(string printer, Func<string, IList<string>, string> driver) { lock (drivers) drivers[printer] = driver; }
        public static void Detach(string printer) { lock (drivers) drivers.Remove(printer); }

        /// <summary>Prints lines of text on the printer named (or the default printer); answers the file written.</summary>
        public static string Print(string printer, string title, IEnumerable<string> lines, int copies = 1)
        {
            printer = string.IsNullOrEmpty(printer) ? DefaultPrinter : printer;
            var all = new List<string>();
            for (int i = 0; i < Math.Max(1, copies); i++) all.AddRange(lines);
            Func<string, IList<string>, string> driver;
            lock (drivers) drivers.TryGetValue(printer, out driver);
            string file;
            if (driver != null) file = driver(title, all);
            else
            {
                lock (drivers) file = Path.Combine(PrintDirectory, string.Format("{0:D4}_{1}_{2}.pdf", ++jobs, Safe(printer), Safe(title)));
                TextPdf.Write(file, all);
            }
            Trace.WriteLine("Spooler: " + printer + " -> " + file);
            return file;
        }

        static string Safe(string s)
        {
            s = Path.GetFileNameWithoutExtension(s ?? "");
            foreach (var c in Path.GetInvalidFileNameChars()) s = s.Replace(c, '_');
            return s.Replace('\\', '_').Replace(' ', '_');
        }
    }

    /// <summary>Writes lines of text as A4 PDF pages through PDFsharp.</summary>
    public static class TextPdf
    {
        public static void EnsureFonts()
        {
            if (GlobalFontSettings.FontResolver == null) GlobalFontSettings.FontResolver = new SystemFontResolver();
        }

        /// <summary>PDFsharp under Mono writes Flate streams whose checksum readers reject; so nothing is compressed.</summary>
        public static void Uncompressed(PdfDocument doc)
        {
            doc.Options.NoCompression = true;
            doc.Options.CompressContentStreams = false;
        }

        public static void Write(string file, IEnumerable<string> lines)
        {
            EnsureFonts();
            var dir = Path.GetDirectoryName(Path.GetFullPath(file));
            if (!string.IsNullOrEmpty(dir)) Directory.CreateDirectory(dir);
            var doc = new PdfDocument();
            Uncompressed(doc);
            var font = new XFont("Arial", 10);
            PdfPage page = null; XGraphics g = null; double y = 0;
            foreach (var raw in lines)
            {
                foreach (var line in (raw ?? "").Replace("\r\n", "\n").Replace('\r', '\n').Split('\n'))
                {
                    if (g == null || y > page.Height.Point - 50 || line == "\f")
                    {
                        g?.Dispose();
                        page = doc.AddPage();
                        g = XGraphics.FromPdfPage(page);
                        y = 50;
                        if (line == "\f") continue;
                    }
                    g.DrawString(line.Replace('\t', ' ').Replace("\f", ""), font, XBrushes.Black, new XPoint(50, y));
                    y += 14;
                }
            }
            if (g == null) doc.AddPage(); else g.Dispose();
            doc.Save(file);
        }
    }

    /// <summary>Maps every font that is asked for to a TrueType face that fontconfig finds (DejaVu Sans if none).</summary>
    public class SystemFontResolver : IFontResolver
    {
        readonly Dictionary<string, string> files = new Dictionary<string, string>();

        public FontResolverInfo ResolveTypeface(string familyName, bool isBold, bool isItalic)
        {
            var key = familyName + (isBold ? ":bold" : "") + (isItalic ? ":italic" : "");
            lock (files)
            {
                if (!files.ContainsKey(key))
                {
                    var f = Match(familyName + ":style=" + (isBold ? (isItalic ? "Bold Oblique" : "Bold") : (isItalic ? "Oblique" : "Book")));
                    if (f == null || !f.EndsWith(".ttf", StringComparison.OrdinalIgnoreCase)) f = Match("DejaVu Sans:style=" + (isBold ? "Bold" : "Book"));
                    if (f == null || !File.Exists(f)) f = "/usr/share/fonts/truetype/dejavu/DejaVuSans" + (isBold ? "-Bold" : "") + ".ttf";
                    files[key] = f;
                }
            }
            return new FontResolverInfo(key);
        }

        public byte[] GetFont(string faceName)
        {
            lock (files) return File.ReadAllBytes(files[faceName]);
        }

        static string Match(string pattern)
        {
            try
            {
                var psi = new ProcessStartInfo("fc-match", "-f %{file} \"" + pattern + "\"") { UseShellExecute = false, RedirectStandardOutput = true, CreateNoWindow = true };
                using (var p = Process.Start(psi))
                {
                    var s = p.StandardOutput.ReadToEnd().Trim();
                    p.WaitForExit();
                    return s.Length > 0 ? s : null;
                }
            }
            catch (Exception) { return null; }
        }
    }

    /// <summary>A bag of named values with a default indexer, for MAPI fields and program options.</summary>
    public class ValueBag
    {
        readonly Dictionary<string, object> values = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
        public object this[object name]
        {
            get { object v; return values.TryGetValue(Convert.ToString(name), out v) ? v : null; }
            set { values[Convert.ToString(name)] = value; }
        }
    }
}
