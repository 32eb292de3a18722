// Stands in for the Brother b-PAC label printer library (bpac.Document, ProgId bpac.Document): a label template's
// named objects take text, and a printout goes to the Spooler as the list of those texts.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using OfficeHosts;

namespace bpac
{
    public enum PrintOptionConstants { bpoDefault = 0 }

    public interface IObject { string Name { get; } string Text { get; set; } }
    public interface IPrinter { string Name { get; } }

    public interface Document
    {
        bool Open(string filePath);
        bool Close();
        string GetPrinterName();
        IPrinter Printer { get; }
        bool SetPrinter(string printerName, bool fitPage);
        IObject GetObject(string name);
        bool StartPrint(string docName, PrintOptionConstants option);
        bool PrintOut(int copyCount, PrintOptionConstants option);
        bool EndPrint();
    }

    [ComVisible(true), ProgId("bpac.Document")]
    public class DocumentClass : Document
    {
        class LabelObject : IObject { public string Name { get; set; } public string Text { get; set; } = ""; }
        class LabelPrinter : IPrinter { public string Name { get; set; } }

        readonly Dictionary<string, LabelObject> objects = new Dictionary<string, LabelObject>(StringComparer.OrdinalIgnoreCase);
        readonly List<string> job = new List<string>();
        string template, printer, docName;

        public bool Open(string filePath)
        {
            if (!File.Exists(filePath)) return false;
            template = filePath;
            // Open only checks that the file exists and keeps its path; unlike b-PAC, which loads
            // the template, nothing is read from the file here.
            objects.Clear();
            return true;
        }

        public bool Close() { template = null; return true; }
        public string GetPrinterName() => printer ?? Spooler.DefaultPrinter;
        public IPrinter Printer => new LabelPrinter { Name = GetPrinterName() };
        public bool SetPrinter(string printerName, bool fitPage) { printer = printerName; return true; }

        public IObject GetObject(string name)
        {
            LabelObject o;
            // Any name gives an object here, made on first use; b-PAC gives null for a name the
            // template does not define.
            if (!objects.TryGetValue(name, out o)) objects[name] = o = new LabelObject { Name = name };
            return o;
        }

        // A job runs from the first StartPrint to EndPrint: a StartPrint before each label adds to it; each label is a page.
        public bool StartPrint(string docName, PrintOptionConstants option) { this.docName = docName; return template != null; }

        public bool PrintOut(int copyCount, PrintOptionConstants option)
        {
            for (int i = 0; i < Math.Max(1, copyCount); i++) { if (job.Count > 0) job.Add("\f"); job.Add(Path.GetFileName(template)); job.AddRange(objects.Values.Select(o => o.Name + ": " + o.Text)); }
            return true;
        }

        public bool EndPrint()
        {
            if (job.Count > 0) Spooler.Print(GetPrinterName(), string.IsNullOrEmpty(docName) ? Path.GetFileName(template) : docName, job.ToList());
            job.Clear();
            return true;
        }
    }
}
