// The shortest host of the Outlook add-in (SyreRix): it does what Outlook does for an add-in and no more. It
// creates the Outlook stand-in (stubs/Office) with its explorer window, loads the add-in that the argument names, the
// COM add-in Connect (OnConnection at start-up, OnStartupComplete once the window is up) or the VSTO add-in
// PelvetorAddIn (through the VSTO stand-in's loader), lets the user work in the window and unloads the add-in when the
// window closes (OnBeginShutdown and OnDisconnection, or the VSTO shut-down).
using System;
using System.Windows.Forms;
using Extensibility;

namespace OutlookHost
{
    static class Program
    {
        [STAThread]
        static int Main(string[] args)
        {
            var name = args.Length > 0 ? args[0] : "Connect";
            if (name != "Connect" && name != "PelvetorAddIn")
            {
                Console.Error.WriteLine("Aufruf: OutlookHost.exe [Connect|PelvetorAddIn]");
                return 2;
            }
            Application.EnableVisualStyles();
            var outlook = new OfficeHosts.OutlookApplication();
            var fenster = new ExplorerFenster(outlook);
            if (name == "Connect")
            {
                IDTExtensibility2 addIn = new SyreRix.Connect();
                Array custom = new object[0];
                addIn.OnConnection(outlook, ext_ConnectMode.ext_cm_Startup, null, ref custom);
                fenster.Shown += (s, e) => { addIn.OnStartupComplete(ref custom); fenster.AddInZeigen(); };
                fenster.FormClosed += (s, e) => { addIn.OnBeginShutdown(ref custom); addIn.OnDisconnection(ext_DisconnectMode.ext_dm_HostShutdown, ref custom); };
            }
            else
            {
                var fabrik = new VstoHosts.AddInFactory();
                var addIn = new SyreRix.PelvetorAddIn(fabrik, null);
                VstoHosts.AddInLoader.Start(addIn);
                fenster.Bänder = fabrik;
                fenster.Shown += (s, e) => fenster.AddInZeigen();
                fenster.FormClosed += (s, e) => VstoHosts.AddInLoader.Stop(addIn);
            }
            Application.Run(fenster);
            outlook.Quit();
            return 0;
        }
    }
}
