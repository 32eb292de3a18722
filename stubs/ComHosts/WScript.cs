// Stands in for Windows Script Host objects (ProgIds WScript.Network, WScript.Shell): the default printer (the Spooler's,
// and the one that a new System.Drawing PrinterSettings names) and the user's special folders.
using System;
using System.Collections;
using System.Drawing.Printing;
using System.Reflection;
using System.Runtime.InteropServices;
using OfficeHosts;

namespace ComHosts
{
    [ComVisible(true), ProgId("WScript.Network")]
    public class WshNetwork
    {
        public string UserName => Environment.UserName;
        public string ComputerName => Environment.MachineName;
        public string UserDomain => Environment.UserDomainName;

        /// <summary>Makes Name the default printer, also the one that a new System.Drawing PrinterSettings names: Mono on Linux
        /// keeps the printers that CUPS has (cupsGetDests) in PrintingServicesUnix.installed_printers and the one marked
        /// is_default in default_printer; the printer joins those that CUPS has, as the PDF printers are installed ones.</summary>
        public void SetDefaultPrinter(string Name)
        {
            Spooler.DefaultPrinter = Name;
            const BindingFlags flags = BindingFlags.Static | BindingFlags.NonPublic;
            var unix = typeof(PrinterSettings).Assembly.GetType("System.Drawing.Printing.PrintingServicesUnix");
            var installed = (Hashtable)unix.GetField("installed_printers", flags).GetValue(null);
            if (installed.Count == 0) unix.GetMethod("LoadPrinters", flags).Invoke(null, null);
            if (!string.IsNullOrEmpty(Name) && !installed.ContainsKey(Name))
                installed[Name] = Activator.CreateInstance(unix.Assembly.GetType("System.Drawing.Printing.SysPrn+Printer"), "", "", "Ready", "");
            unix.GetField("default_printer", flags).SetValue(null, Name);
        }
    }

    [ComVisible(true), ProgId("WScript.Shell")]
    public class WshShell
    {
        public SpecialFolderList SpecialFolders { get; } = new SpecialFolderList();
    }

    public class SpecialFolderList
    {
        public string this[object Index]
        {
            get
            {
                switch (Convert.ToString(Index).ToLowerInvariant())
                {
                    case "appdata": return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData);
                    case "desktop": case "alluserdesktop": return Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory);
                    case "mydocuments": return Environment.GetFolderPath(Environment.SpecialFolder.Personal);
                    case "templates": return Environment.GetFolderPath(Environment.SpecialFolder.Templates);
                    case "startup": return Environment.GetFolderPath(Environment.SpecialFolder.Startup);
                    case "programs": return Environment.GetFolderPath(Environment.SpecialFolder.Programs);
                    case "favorites": return Environment.GetFolderPath(Environment.SpecialFolder.Favorites);
                    default: return "";
                }
            }
        }
    }
}
