// Stands in for Windows Script Host objects (ProgIds WScript.Network, WScript.Shell): the default printer (the Spooler's)
// and the user's special folders.
using System;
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
        public void SetDefaultPrinter(string Name) => Spooler.DefaultPrinter = Name;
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
