// Stands in for the PDF printer drivers (ProgIds bioPDF.PDFPrinterSettings, Bullzip.PDFPrinterSettings, Bullzip.PDFSettings,
// PDFcreator.JobQueue, PDFCreator.clsPDFCreator): each takes the jobs printed on its printer (through the Spooler) and
// writes them as PDF where its settings say.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Threading;
using OfficeHosts;

namespace ComHosts
{
    /// <summary>bioPDF and Bullzip: settings name the output file; WriteSettings(True) writes a run-once file that the
    /// printer removes when it has written the job.</summary>
    public abstract class PdfPrinterSettings
    {
        readonly Dictionary<string, string> values = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        protected abstract string Printer { get; }

        public string GetPrinterName() => Printer;
        public void SetValue(string Name, object Value) => values[Name] = Convert.ToString(Value);
        public string GetValue(string Name) { string v; return values.TryGetValue(Name, out v) ? v : ""; }

        public string GetSettingsFilePath(object RunOnce = null)
        {
            var d = Path.Combine(Path.GetTempPath(), "pelvetor-pdfprinter", Printer.Replace(' ', '_'));
            Directory.CreateDirectory(d);
            return d;
        }

        public string GetSettingsFileName(object RunOnce = null) => Path.Combine(GetSettingsFilePath(), (RunOnce is bool b && b ? "runonce" : "settings") + ".ini");

        public void WriteSettings(object RunOnce = null)
        {
            var once = RunOnce is bool b && b;
            var file = GetSettingsFileName(once);
            File.WriteAllLines(file, new[] { "[PDF Printer]" }.Concat(values.Select(v => v.Key + "=" + v.Value)));
            var output = GetValue("Output");
            Spooler.Attach(Printer, (title, lines) =>
            {
                var target = output.Length > 0 ? output : Path.Combine(Spooler.PrintDirectory, title + ".pdf");
                TextPdf.Write(target, lines);
                if (once) { File.Delete(file); Spooler.Detach(Printer); }
                return target;
            });
        }
    }

    [ComVisible(true), ProgId("bioPDF.PDFPrinterSettings")]
    public class BioPdfPrinterSettings : PdfPrinterSettings { protected override string Printer => "PDF Writer - bioPDF"; }

    [ComVisible(true), ProgId("Bullzip.PDFPrinterSettings")]
    public class BullzipPrinterSettings : PdfPrinterSettings { protected override string Printer => "Bullzip PDF Printer"; }

    [ComVisible(true), ProgId("Bullzip.PDFSettings")]
    public class BullzipSettings : PdfPrinterSettings { protected override string Printer => "Bullzip PDF Printer"; }

    /// <summary>PDFCreator 2: after Initialize the jobs printed on "PDFCreator" wait in the queue until converted.</summary>
    [ComVisible(true), ProgId("PDFCreator.JobQueue")]
    public class PdfCreatorQueue
    {
        readonly Queue<PdfCreatorJob> jobs = new Queue<PdfCreatorJob>();
        public int Count { get { lock (jobs) return jobs.Count; } }

        public void Initialize() => Spooler.Attach("PDFCreator", (title, lines) =>
        {
            lock (jobs) jobs.Enqueue(new PdfCreatorJob(title, lines));
            return "";
        });

        public bool WaitForJob(int timeOut)
        {
            var until = DateTime.Now.AddSeconds(timeOut);
            while (Count == 0 && DateTime.Now < until) Thread.Sleep(50);
            return Count > 0;
        }

        public PdfCreatorJob NextJob { get { lock (jobs) return jobs.Count > 0 ? jobs.Dequeue() : throw new COMException("Keine Aufträge in der Warteschlange."); } }
        public void ReleaseCom() => Spooler.Detach("PDFCreator");
    }

    public class PdfCreatorJob
    {
        readonly IList<string> lines;
        internal PdfCreatorJob(string title, IList<string> lines) { PrintJobInfo = title; this.lines = lines; }
        public string PrintJobInfo { get; }
        public bool IsFinished { get; private set; }
        public bool IsSuccessful { get; private set; }
        /// <summary>
        /// Empty here; PDFCreator uses the GUID to choose the conversion profile, which this stub
        /// ignores.
        /// </summary>
        public void SetProfileByGuid(string guid) { }
        public void ConvertTo(string fullFileName) { TextPdf.Write(fullFileName, lines); IsFinished = IsSuccessful = true; }
    }

    /// <summary>PDFCreator 1: with the autosave options set, a job printed on "PDFCreator" is written to AutosaveDirectory\AutosaveFilename.pdf.</summary>
    [ComVisible(true), ProgId("PDFCreator.clsPDFCreator")]
    public class ClsPdfCreator
    {
        public ValueBag cOption { get; } = new ValueBag();
        /// <summary>
        /// Stored but never read here; in PDFCreator 1, setting it to true stops the printer from
        /// processing jobs.
        /// </summary>
        public bool cPrinterStop { get; set; }
        public bool cIsConverted { get; set; }
        public string cOutputFilename { get; private set; } = "";

        public bool cStart(string Params = "", bool ForceInitialize = false)
        {
            Spooler.Attach("PDFCreator", (title, lines) =>
            {
                var dir = Convert.ToString(cOption["AutosaveDirectory"]);
                var name = Convert.ToString(cOption["AutosaveFilename"]);
                if (string.IsNullOrEmpty(name)) name = title;
                var file = Path.Combine(string.IsNullOrEmpty(dir) ? Spooler.PrintDirectory : dir, name.EndsWith(".pdf", StringComparison.OrdinalIgnoreCase) ? name : name.TrimEnd('.') + ".pdf");
                TextPdf.Write(file, lines);
                cOutputFilename = file;
                cIsConverted = true;
                return file;
            });
            return true;
        }

        /// <summary>
        /// Empty here; PDFCreator 1 clears its cache of waiting jobs.
        /// </summary>
        public void cClearCache() { }
        public bool cClose() { Spooler.Detach("PDFCreator"); return true; }
    }
}
