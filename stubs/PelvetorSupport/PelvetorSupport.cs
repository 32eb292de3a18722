// Stands in for PelvetorSupport.exe, the remote-maintenance program of the support that the main client starts
// from its folder (tool SUPPORT): a window that says what it stands in for; no connection is made.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace PelvetorSupport
{
    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            var form = new Form { Text = "Pelvetor Support", ClientSize = new Size(420, 160), StartPosition = FormStartPosition.CenterScreen, FormBorderStyle = FormBorderStyle.FixedDialog, MaximizeBox = false, MinimizeBox = false };
            var text = new Label
            {
                Dock = DockStyle.Fill, TextAlign = ContentAlignment.MiddleCenter, Padding = new Padding(12),
                Text = "Platzhalter für das Fernwartungsprogramm des Supports (PelvetorSupport.exe).\n\n" +
                       "Das Programm selbst wird hier nicht mitgeliefert; es wird keine Verbindung aufgebaut.",
            };
            var close = new Button { Text = "Schließen", Dock = DockStyle.Bottom, Height = 32 };
            close.Click += (s, e) => form.Close();
            form.Controls.Add(text);
            form.Controls.Add(close);
            form.AcceptButton = close;
            form.CancelButton = close;
            Application.Run(form);
        }
    }
}
