// The explorer window of the Outlook stand-in: the folders, the items of the chosen folder (the selection is the
// explorer's Selection), the bar "Standard" with Outlook's commands and the add-in's command bar buttons, and the
// add-in's ribbon tabs for the explorer. Every item opens in an item window (an inspector), also those the add-in shows.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Microsoft.Office.Tools.Ribbon;
using OfficeHosts;

namespace OutlookHost
{
    /// <summary>
    /// Each folder switch moves the ItemAdd, ItemChange and ItemRemove handlers to the new folder's
    /// Items, so the list follows changes the add-in makes there; the add-in's buttons and ribbon
    /// tabs are added later by AddInZeigen, once the add-in is loaded.
    /// </summary>
    class ExplorerFenster : Form
    {
        readonly OutlookApplication outlook;
        readonly OutlookExplorer explorer;
        readonly ToolStrip standard = new ToolStrip { Name = "Standard" };
        /// <summary>
        /// Hidden until AddInZeigen has put at least one ribbon item into it.
        /// </summary>
        readonly ToolStrip band = new ToolStrip { Name = "Menüband", Visible = false };
        readonly TreeView ordner = new TreeView { Name = "Ordner", Dock = DockStyle.Left, Width = 230, HideSelection = false };
        readonly ListView liste = new ListView { Name = "Elemente", Dock = DockStyle.Fill, View = View.Details, FullRowSelect = true, HideSelection = false };
        readonly ToolStripDropDownButton verschieben = new ToolStripDropDownButton("Verschieben") { Name = "Verschieben" };
        /// <summary>
        /// The folder whose items the list shows; set only by OrdnerWählen, and used by Neu, Neuer
        /// Ordner and Senden/Empfangen.
        /// </summary>
        OutlookFolder aktuell;
        /// <summary>
        /// The Items object the handlers are attached to, kept so that they can be removed from
        /// that same object when another folder is chosen.
        /// </summary>
        Microsoft.Office.Interop.Outlook.Items beobachtet;
        /// <summary>
        /// True while ListeFüllen rebuilds the list, so the SelectedIndexChanged events the rebuild
        /// raises do not reset the explorer's selection.
        /// </summary>
        bool füllen;

        /// <summary>The ribbons that the VSTO runtime loaded for the add-in (none for a COM add-in).</summary>
        internal VstoHosts.AddInFactory Bänder;

        internal ExplorerFenster(OutlookApplication outlook)
        {
            this.outlook = outlook;
            explorer = (OutlookExplorer)outlook.ActiveExplorer();
            Size = new Size(1000, 640);
            liste.Columns.Add("Betreff", 380);
            liste.Columns.Add("Von / An", 300);
            liste.Columns.Add("Datum", 140);
            // Docked controls are laid out from the last added to the first, so the bar Standard
            // lies topmost, the ribbon bar below it, then the folder tree and splitter on the
            // left, and the list, added first, fills the rest.
            Controls.Add(liste);
            Controls.Add(new Splitter { Dock = DockStyle.Left });
            Controls.Add(ordner);
            Controls.Add(band);
            Controls.Add(standard);

            standard.Items.Add(new ToolStripButton("Neu", null, (s, e) => ((OutlookItem)aktuell.Items.Add()).Display()) { Name = "Neu" });
            // Open, Delete and Move act on the explorer's Selection, which the list keeps in step
            // with its marked rows.
            standard.Items.Add(new ToolStripButton("Öffnen", null, (s, e) => Markiert().ForEach(i => i.Display())) { Name = "Öffnen" });
            standard.Items.Add(new ToolStripButton("Löschen", null, (s, e) => Markiert().ForEach(i => i.Delete())) { Name = "Löschen" });
            standard.Items.Add(verschieben);
            standard.Items.Add(new ToolStripButton("Neuer Ordner", null, NeuerOrdner) { Name = "NeuerOrdner" });
            standard.Items.Add(new ToolStripButton("Senden/Empfangen", null, (s, e) => Empfangen()) { Name = "SendenEmpfangen" });
            verschieben.DropDownOpening += (s, e) =>
            {
                // Rebuilt each time the menu opens, so folders made since then are offered; only
                // folders whose parent is itself a folder are targets.
                verschieben.DropDownItems.Clear();
                foreach (var f in AlleOrdner(outlook.Session.Folders).Where(f => f.Parent is OutlookFolder))
                    verschieben.DropDownItems.Add(new ToolStripMenuItem(f.FullFolderPath, null, (s2, e2) => Markiert().ForEach(i => i.Move(f))) { Name = f.FullFolderPath });
            };
            ordner.AfterSelect += (s, e) => OrdnerWählen((OutlookFolder)e.Node.Tag);
            liste.SelectedIndexChanged += (s, e) =>
            {
                if (füllen) return;
                // The explorer's selection is replaced, not added to, so it matches the marked
                // rows exactly.
                explorer.ClearSelection();
                foreach (ListViewItem i in liste.SelectedItems) explorer.AddToSelection(i.Tag);
            };
            liste.DoubleClick += (s, e) => Markiert().ForEach(i => i.Display());
            // Each new inspector gets an item window owned by this one; with a VSTO add-in its bar
            // is filled from the ribbons for the mail read view whatever the item type, and with a
            // COM add-in it gets no ribbon callback.
            outlook.Inspectors.NewInspector += i => new ElementFenster((OutlookInspector)i, Bänder == null ? null : (Action<ToolStrip>)(b => BänderZeigen(b, Bänder.RibbonsFor("Microsoft.Outlook.Mail.Read")))).Show(this);
            // Starts on the inbox; this builds the tree, selects the inbox node and fills the
            // list.
            OrdnerFüllen((OutlookFolder)outlook.Session.GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderInbox));
        }

        /// <summary>After loading: the add-in's buttons in the bar "Standard" (COM) and its explorer ribbon tabs (VSTO); then
        /// Outlook's first send and receive.</summary>
        internal void AddInZeigen()
        {
            // Every control of the add-in's bar Standard is cast to a command bar button; each
            // visible one becomes a button that runs the add-in's Execute and is named by its Tag.
            foreach (OutlookCommandBarButton b in explorer.CommandBars["Standard"].Controls)
                if (b.Visible)
                {
                    // The bar always holds the constructor's buttons here, so its last item can be
                    // read; a separator is added only if the bar does not already end with one,
                    // which puts one before the first add-in button.
                    if (!(standard.Items[standard.Items.Count - 1] is ToolStripSeparator)) standard.Items.Add(new ToolStripSeparator());
                    standard.Items.Add(new ToolStripButton(b.Caption, null, (s, e) => b.Execute()) { Name = b.Tag });
                }
            if (Bänder != null) BänderZeigen(band, Bänder.RibbonsFor("Microsoft.Outlook.Explorer"));
            band.Visible = band.Items.Count > 0;
            Empfangen();
        }

        /// <summary>The ribbons' tabs in a bar: "Tab | Gruppe:" and the group's buttons, a click being the button's click.</summary>
        internal static void BänderZeigen(ToolStrip leiste, IEnumerable<RibbonBase> bänder)
        {
            // Only visible tabs, groups and buttons are shown, and of a group's items only
            // RibbonButtons; a tab Start with group Druck gives the label "Start | Druck:" before
            // its buttons. Enabled and the image are read once, when the bar is built.
            foreach (var r in bänder)
                foreach (var tab in r.Tabs.Where(t => t.Visible))
                    foreach (var g in tab.Groups.Where(x => x.Visible))
                    {
                        leiste.Items.Add(new ToolStripLabel(tab.Label + " | " + g.Label + ":"));
                        foreach (var b in g.Items.OfType<RibbonButton>().Where(x => x.Visible))
                            leiste.Items.Add(new ToolStripButton(b.Label, b.ShowImage ? b.Image : null, (s, e) => b.PerformClick())
                            { Name = b.Name, Enabled = b.Enabled, TextImageRelation = TextImageRelation.ImageAboveText });
                    }
        }

        /// <summary>
        /// A copy of the selection as items, taken before acting, so Delete or Move, whose item
        /// events refill the list, run over a fixed set.
        /// </summary>
        List<OutlookItem> Markiert() => explorer.Selection.Cast<OutlookItem>().ToList();

        /// <summary>
        /// Depth first, each folder before its subfolders: a store A with subfolder B and a store C
        /// give A, B, C.
        /// </summary>
        static IEnumerable<OutlookFolder> AlleOrdner(Microsoft.Office.Interop.Outlook.Folders folders)
        {
            foreach (OutlookFolder f in folders)
            {
                yield return f;
                foreach (var u in AlleOrdner(f.Folders)) yield return u;
            }
        }

        void Empfangen()
        {
            // Sends and receives without a progress dialog, then rebuilds the tree and list, since
            // folders and items may have changed.
            outlook.Session.SendAndReceive(false);
            OrdnerFüllen(aktuell);
        }

        void NeuerOrdner(object sender, EventArgs e)
        {
            using (var f = new Form { Text = "Neuen Ordner erstellen", FormBorderStyle = FormBorderStyle.FixedDialog, StartPosition = FormStartPosition.CenterParent, ClientSize = new Size(330, 80), MinimizeBox = false, MaximizeBox = false })
            {
                var name = new TextBox { Name = "OrdnerName", Location = new Point(10, 12), Width = 310 };
                var ok = new Button { Name = "OK", Text = "OK", DialogResult = DialogResult.OK, Location = new Point(164, 45) };
                var abbrechen = new Button { Text = "Abbrechen", DialogResult = DialogResult.Cancel, Location = new Point(245, 45) };
                f.Controls.AddRange(new Control[] { name, ok, abbrechen });
                f.AcceptButton = ok;
                f.CancelButton = abbrechen;
                // Cancel, or a name that is empty or only spaces, leaves everything unchanged; the
                // name is trimmed before use.
                if (f.ShowDialog(this) != DialogResult.OK || name.Text.Trim() == "") return;
                // The new folder goes under the current one, and the rebuilt tree selects it.
                OrdnerFüllen((OutlookFolder)aktuell.Folders.Add(name.Text.Trim()));
            }
        }

        void OrdnerFüllen(OutlookFolder wahl)
        {
            TreeNode Knoten(OutlookFolder f)
            {
                // The node's Name is the folder's full path, which is what the Find below searches
                // by.
                var n = new TreeNode(f.Name) { Tag = f, Name = f.FullFolderPath };
                foreach (OutlookFolder u in f.Folders) n.Nodes.Add(Knoten(u));
                return n;
            }
            ordner.BeginUpdate();
            ordner.Nodes.Clear();
            foreach (OutlookFolder f in outlook.Session.Folders) ordner.Nodes.Add(Knoten(f));
            ordner.ExpandAll();
            ordner.EndUpdate();
            // First throws if no node has that path, so wahl must be a folder of the session's
            // tree.
            ordner.SelectedNode = ordner.Nodes.Find(wahl.FullFolderPath, true).First();
            OrdnerWählen(wahl);
        }

        void OrdnerWählen(OutlookFolder f)
        {
            // Null only before the first folder is chosen.
            if (beobachtet != null)
            {
                beobachtet.ItemAdd -= Geändert;
                beobachtet.ItemChange -= Geändert;
                beobachtet.ItemRemove -= Entfernt;
            }
            aktuell = f;
            explorer.CurrentFolder = f;
            // The selection belongs to the folder left behind, so it is cleared.
            explorer.ClearSelection();
            Text = f.Name + " - Outlook";
            beobachtet = f.Items;
            beobachtet.ItemAdd += Geändert;
            beobachtet.ItemChange += Geändert;
            beobachtet.ItemRemove += Entfernt;
            ListeFüllen();
        }

        /// <summary>
        /// ItemAdd and ItemChange pass the item and ItemRemove passes nothing; each refills the
        /// whole list.
        /// </summary>
        void Geändert(object item) => ListeFüllen();
        void Entfernt() => ListeFüllen();

        /// <summary>The folder's items; the explorer's selection stays as it is (the add-in may be working through it).</summary>
        void ListeFüllen()
        {
            füllen = true;
            // Rows are marked again from the explorer's selection as it stood before the rebuild;
            // selected items no longer in the folder stay in that selection but get no row.
            var markiert = explorer.Selection.Cast<object>().ToList();
            liste.BeginUpdate();
            liste.Items.Clear();
            // Setting Selected raises SelectedIndexChanged, which returns at once while füllen is
            // set.
            foreach (OutlookItem i in aktuell.Items) liste.Items.Add(new ListViewItem(Zeile(i)) { Tag = i }).Selected = markiert.Contains(i);
            liste.EndUpdate();
            füllen = false;
        }

        internal static string[] Zeile(OutlookItem i)
        {
            // A date whose year is above 4000 shows as empty.
            string Datum(DateTime d) => d.Year > 4000 ? "" : d.ToString("g");
            switch (i)
            {
                case OutlookMailItem m:
                    // A mail with a received time before year 4000 counts as received and shows
                    // its sender; any other shows "An:" with its recipients and the sent time, or
                    // the creation time if the sent time is in year 4000 or later, so an unsent
                    // draft shows when it was created.
                    return m.ReceivedTime.Year < 4000 ? new[] { m.Subject, m.SenderName + " <" + m.SenderEmailAddress + ">", Datum(m.ReceivedTime) }
                                                      : new[] { m.Subject, "An: " + m.To, Datum(m.SentOn.Year < 4000 ? m.SentOn : m.CreationTime) };
                case OutlookAppointmentItem a: return new[] { a.Subject, a.Location, Datum(a.Start) };
                case OutlookTaskItem t: return new[] { t.Subject, t.Complete ? "erledigt" : "", Datum(t.DueDate) };
                // Contacts show name, first e-mail address and company in the three columns.
                case OutlookContactItem k: return new[] { k.FullName, k.Email1Address, k.CompanyName };
                default: return new[] { i.Subject, "", Datum(i.CreationTime) };
            }
        }
    }
}
