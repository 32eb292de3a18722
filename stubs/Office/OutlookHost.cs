// Stands in for the Outlook program (ProgId Outlook.Application): one mail store per process held in memory, with the
// default folders, items, events, .msg files written and read through MsgKit/MsgReader, printouts through the Spooler.
// The store's folders are kept as folders under PELVETOR_OUTLOOK_DIR (default: temp/pelvetor-outlook), a folder's
// EntryID follows from its path, so every process and every start names a folder alike; a mail that is sent is also
// written as .msg into the folder of Gesendete Elemente.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using Ol = Microsoft.Office.Interop.Outlook;

namespace OfficeHosts
{
    [ComVisible(true), ProgId("Outlook.Application")]
    public class OutlookApplication : Ol.Application
    {
        internal static OutlookApplication Current;
        internal readonly OutlookExplorer explorer;
        readonly OutlookInspectors inspectors = new OutlookInspectors();

        public OutlookApplication()
        {
            explorer = new OutlookExplorer();
            Current = this;
            RunningObjects.Register("Outlook.Application", this);
        }

        public string Version => "16.0.0.0";
        public string Name => "Outlook";
        public Ol.NameSpace Session => OutlookStore.Session;
        /// <summary>
        /// Type is not checked: any namespace name gives the one session, while Outlook supports
        /// only "MAPI".
        /// </summary>
        public Ol.NameSpace GetNamespace(string Type) => OutlookStore.Session;
        public Ol.Inspectors Inspectors => inspectors;
        public Ol.Explorer ActiveExplorer() => explorer;
        public Ol.Inspector ActiveInspector() => inspectors.Count == 0 ? null : inspectors[inspectors.Count];

        /// <summary>
        /// Only appointments, contacts and tasks get their own class; every other type, such as a
        /// note, post or distribution list, is made as a mail here, unlike Outlook.
        /// </summary>
        public object CreateItem(Ol.OlItemType ItemType) => OutlookStore.NewItem(ItemType);

        public object CreateItemFromTemplate(string TemplatePath, object InFolder = null)
        {
            var m = OutlookMailItem.FromMsgFile(TemplatePath);
            if (InFolder is OutlookFolder f) m.folder = f;
            return m;
        }

        public void Quit() { RunningObjects.Revoke("Outlook.Application", this); }

        public event Ol.ApplicationEvents_11_ItemSendEventHandler ItemSend;

        internal bool RaiseItemSend(object item)
        {
            bool cancel = false;
            ItemSend?.Invoke(item, ref cancel);
            return !cancel;
        }

        internal void Show(OutlookItem item) => inspectors.Open(new OutlookInspector(item, inspectors));
    }

    /// <summary>The one mail store of this process and its MAPI session.</summary>
    public static class OutlookStore
    {
        internal static readonly object Sync = new object();
        internal static readonly Dictionary<string, object> ById = new Dictionary<string, object>();
        static int next;
        static OutlookNameSpace session;

        /// <summary>An entry ID as Outlook shows it: the hex text of a binary ID (kind letter, number, GUID).</summary>
        internal static string NewId(string kind) { lock (Sync) return string.Format("{0:X2}{1:X8}{2:N}", (int)kind[0], ++next, Guid.NewGuid()).ToUpperInvariant(); }

        /// <summary>A folder's entry ID: the same form, with the number 0 and in place of the GUID the MD5 of its path.</summary>
        internal static string FolderId(string path)
        {
            using (var md5 = System.Security.Cryptography.MD5.Create())
                return string.Format("{0:X2}{1:X8}{2}", (int)'F', 0, string.Concat(md5.ComputeHash(Encoding.UTF8.GetBytes(path)).Select(b => b.ToString("X2"))));
        }

        /// <summary>The binary ID behind an entry ID (what MAPI properties hold).</summary>
        internal static byte[] IdBytes(string id) => Enumerable.Range(0, (id ?? "").Length / 2).Select(i => Convert.ToByte(id.Substring(2 * i, 2), 16)).ToArray();

        internal static OutlookNameSpace Session
        {
            get { lock (Sync) return session ?? (session = new OutlookNameSpace()); }
        }

        /// <summary>Folder PELVETOR_OUTLOOK_DIR (default temp/pelvetor-outlook) where sent mails are kept as .msg.</summary>
        public static string MailDirectory
        {
            get
            {
                var d = Environment.GetEnvironmentVariable("PELVETOR_OUTLOOK_DIR");
                if (string.IsNullOrEmpty(d)) d = Path.Combine(Path.GetTempPath(), "pelvetor-outlook");
                Directory.CreateDirectory(d);
                return d;
            }
        }

        internal static OutlookItem NewItem(Ol.OlItemType type)
        {
            switch (type)
            {
                case Ol.OlItemType.olAppointmentItem: return new OutlookAppointmentItem();
                case Ol.OlItemType.olContactItem: return new OutlookContactItem();
                case Ol.OlItemType.olTaskItem: return new OutlookTaskItem();
                default: return new OutlookMailItem();
            }
        }

        internal static OutlookFolder Default(Ol.OlDefaultFolders f) => (OutlookFolder)Session.GetDefaultFolder(f);
    }

    public class OutlookNameSpace : Ol.NameSpace
    {
        readonly OutlookFolders stores;
        readonly OutlookFolder root;
        readonly Dictionary<Ol.OlDefaultFolders, OutlookFolder> defaults = new Dictionary<Ol.OlDefaultFolders, OutlookFolder>();
        readonly object mapiObject = new object();

        internal OutlookNameSpace()
        {
            stores = new OutlookFolders(null);
            root = (OutlookFolder)stores.Add("Outlook");
            void Def(Ol.OlDefaultFolders id, string name, Ol.OlItemType type) => defaults[id] = root.AddFolder(name, type);
            Def(Ol.OlDefaultFolders.olFolderInbox, "Posteingang", Ol.OlItemType.olMailItem);
            Def(Ol.OlDefaultFolders.olFolderOutbox, "Postausgang", Ol.OlItemType.olMailItem);
            Def(Ol.OlDefaultFolders.olFolderSentMail, "Gesendete Elemente", Ol.OlItemType.olMailItem);
            Def(Ol.OlDefaultFolders.olFolderDeletedItems, "Gelöschte Elemente", Ol.OlItemType.olMailItem);
            Def(Ol.OlDefaultFolders.olFolderDrafts, "Entwürfe", Ol.OlItemType.olMailItem);
            Def(Ol.OlDefaultFolders.olFolderCalendar, "Kalender", Ol.OlItemType.olAppointmentItem);
            Def(Ol.OlDefaultFolders.olFolderContacts, "Kontakte", Ol.OlItemType.olContactItem);
            Def(Ol.OlDefaultFolders.olFolderTasks, "Aufgaben", Ol.OlItemType.olTaskItem);
            Def(Ol.OlDefaultFolders.olFolderNotes, "Notizen", Ol.OlItemType.olMailItem);
            Def(Ol.OlDefaultFolders.olFolderJournal, "Journal", Ol.OlItemType.olMailItem);
            root.Load();
        }

        public Ol.Folders Folders => stores;
        /// <summary>
        /// A plain object with no MAPI session behind it, unlike Outlook's MAPIOBJECT, which is the
        /// session's IUnknown.
        /// </summary>
        public object MAPIOBJECT => mapiObject;
        /// <summary>
        /// Answers the operating system's user name as a string, whereas Outlook's CurrentUser is a
        /// Recipient.
        /// </summary>
        public string CurrentUser => Environment.UserName;
        /// <summary>
        /// Logon and Logoff do nothing here; Outlook logs on to or off from the profile given.
        /// </summary>
        public void Logon(object Profile = null, object Password = null, object ShowDialog = null, object NewSession = null) { }
        public void Logoff() { }

        /// <summary>Fetches the mail that has arrived: each .msg in PELVETOR_OUTLOOK_DIR/Eingang goes into the inbox and leaves that folder.</summary>
        public void SendAndReceive(bool showProgressDialog)
        {
            var eingang = Path.Combine(OutlookStore.MailDirectory, "Eingang");
            if (!Directory.Exists(eingang)) return;
            // showProgressDialog is ignored and no account is polled: only .msg files already
            // lying in Eingang arrive, taken in order of their paths.
            foreach (var file in Directory.GetFiles(eingang, "*.msg").OrderBy(x => x))
            {
                var m = OutlookMailItem.FromMsgFile(file);
                File.Delete(file);
                m.Move(GetDefaultFolder(Ol.OlDefaultFolders.olFolderInbox));
            }
        }

        public Ol.MAPIFolder GetDefaultFolder(Ol.OlDefaultFolders FolderType)
        {
            OutlookFolder f;
            if (!defaults.TryGetValue(FolderType, out f)) throw new COMException("Der Ordner ist nicht vorhanden.");
            return f;
        }

        public object GetItemFromID(string EntryIDItem, object EntryIDStore = null)
        {
            lock (OutlookStore.Sync)
            {
                object o;
                // EntryIDStore is ignored; items are registered when made, so an item that was
                // never saved is found here too.
                if (EntryIDItem != null && OutlookStore.ById.TryGetValue(EntryIDItem, out o) && o is OutlookItem) return o;
            }
            throw new COMException("Das Element wurde nicht gefunden.");
        }

        /// <summary>Also finds a folder that another process has made since (it is read from PELVETOR_OUTLOOK_DIR).</summary>
        public Ol.MAPIFolder GetFolderFromID(string EntryIDFolder, object EntryIDStore = null)
        {
            root.Load();
            lock (OutlookStore.Sync)
            {
                object o;
                if (EntryIDFolder != null && OutlookStore.ById.TryGetValue(EntryIDFolder, out o) && o is OutlookFolder) return (OutlookFolder)o;
            }
            throw new COMException("Der Ordner wurde nicht gefunden.");
        }

        /// <summary>Outlook's dialog "Ordner auswählen": the store's folders as a tree; OK answers the folder chosen, Abbrechen null.</summary>
        public Ol.MAPIFolder PickFolder()
        {
            root.Load();
            using (var f = new Form { Text = "Ordner auswählen", FormBorderStyle = FormBorderStyle.FixedDialog, StartPosition = FormStartPosition.CenterParent, ClientSize = new System.Drawing.Size(330, 340), MinimizeBox = false, MaximizeBox = false })
            {
                var tree = new TreeView { Name = "Ordner", Location = new System.Drawing.Point(10, 10), Size = new System.Drawing.Size(310, 285), HideSelection = false };
                var ok = new Button { Name = "OK", Text = "OK", DialogResult = DialogResult.OK, Location = new System.Drawing.Point(164, 305) };
                var cancel = new Button { Name = "Abbrechen", Text = "Abbrechen", DialogResult = DialogResult.Cancel, Location = new System.Drawing.Point(245, 305) };
                TreeNode Node(OutlookFolder o)
                {
                    var n = new TreeNode(o.Name) { Tag = o, Name = o.FullFolderPath };
                    foreach (OutlookFolder u in o.Folders) n.Nodes.Add(Node(u));
                    return n;
                }
                tree.Nodes.Add(Node(root));
                tree.ExpandAll();
                tree.NodeMouseDoubleClick += (s, e) => { tree.SelectedNode = e.Node; ok.PerformClick(); };
                f.Controls.AddRange(new Control[] { tree, ok, cancel });
                f.AcceptButton = ok;
                f.CancelButton = cancel;
                // Mono's tree forgets its selection when the window closes
                OutlookFolder chosen = null;
                f.FormClosing += (s, e) => chosen = tree.SelectedNode?.Tag as OutlookFolder;
                return f.ShowDialog() == DialogResult.OK ? chosen : null;
            }
        }
    }

    public class OutlookFolder : Ol.Folder
    {
        internal readonly OutlookFolder parent;
        readonly OutlookFolders folders;
        readonly OutlookItems items;
        internal readonly Ol.OlItemType itemType;

        internal OutlookFolder(OutlookFolder parent, string name, Ol.OlItemType type)
        {
            this.parent = parent;
            Name = name;
            itemType = type;
            EntryID = OutlookStore.FolderId(FullFolderPath);
            folders = new OutlookFolders(this);
            items = new OutlookItems(this);
            lock (OutlookStore.Sync) OutlookStore.ById[EntryID] = this;
        }

        internal OutlookFolder AddFolder(string name, Ol.OlItemType type) => folders.Create(name, type);

        /// <summary>Takes in the folders below this one's folder on disk (made before or by another process), each of the
        /// kind of this one; the store's folder Eingang holds the mail that arrives and is none.</summary>
        internal void Load()
        {
            if (!Directory.Exists(DirectoryPath)) return;
            foreach (var d in Directory.GetDirectories(DirectoryPath).OrderBy(x => x, StringComparer.Ordinal))
                if (parent != null || Path.GetFileName(d) != "Eingang") folders.Create(Path.GetFileName(d), itemType).Load();
        }

        public string Name { get; set; }
        public string EntryID { get; }
        public string StoreID => parent == null ? EntryID : parent.StoreID;
        public string FullFolderPath => (parent == null ? "\\\\" : parent.FullFolderPath + "\\") + Name;
        public Ol.Folders Folders => folders;
        public Ol.Items Items => items;
        public object Parent => (object)parent ?? OutlookStore.Session;
        public Ol.OlItemType DefaultItemType => itemType;
        public string DefaultMessageClass => itemType == Ol.OlItemType.olAppointmentItem ? "IPM.Appointment" : itemType == Ol.OlItemType.olContactItem ? "IPM.Contact"
            : itemType == Ol.OlItemType.olTaskItem ? "IPM.Task" : "IPM.Note";
        internal OutlookItems ItemList => items;

        /// <summary>The folder on disk: PELVETOR_OUTLOOK_DIR for the store, below it one folder per folder (Posteingang\Projekt).</summary>
        internal string DirectoryPath => parent == null ? OutlookStore.MailDirectory : Path.Combine(parent.DirectoryPath, Name);

        /// <summary>Sent mails of this folder are also kept as .msg files in its folder on disk.</summary>
        internal string FileDirectory
        {
            get { var d = DirectoryPath; Directory.CreateDirectory(d); return d; }
        }
    }

    public class OutlookFolders : Ol.Folders
    {
        readonly OutlookFolder owner;
        readonly List<OutlookFolder> list = new List<OutlookFolder>();
        internal OutlookFolders(OutlookFolder owner) { this.owner = owner; }

        public int Count => list.Count;
        public Ol.MAPIFolder this[object Index] =>
            Index is string s ? list.FirstOrDefault(f => string.Equals(f.Name, s, StringComparison.OrdinalIgnoreCase)) ?? throw new COMException("Der Ordner wurde nicht gefunden.")
                              : list[Convert.ToInt32(Index) - 1];

        public Ol.MAPIFolder Add(string Name, object Type = null)
        {
            // Outlook takes the folder's kind as a default-folder number (olFolderContacts ...); the store's own folders give their item type
            var t = Type == null || Type is System.Reflection.Missing ? (owner?.itemType ?? Ol.OlItemType.olMailItem)
                : Type is Ol.OlItemType it ? it : FolderItemType(Convert.ToInt32(Type));
            // A name already present gives back that folder here, while Outlook raises an error
            // for a duplicate folder name.
            var f = Create(Name, t);
            Directory.CreateDirectory(f.DirectoryPath);
            return f;
        }

        /// <summary>The folder of that name, made if there is none (a path names one folder).</summary>
        internal OutlookFolder Create(string name, Ol.OlItemType type)
        {
            var f = list.FirstOrDefault(x => string.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase));
            if (f == null) list.Add(f = new OutlookFolder(owner, name, type));
            return f;
        }

        static Ol.OlItemType FolderItemType(int olFolder)
        {
            switch (olFolder)
            {
                case (int)Ol.OlDefaultFolders.olFolderCalendar: return Ol.OlItemType.olAppointmentItem;
                case (int)Ol.OlDefaultFolders.olFolderContacts: return Ol.OlItemType.olContactItem;
                case (int)Ol.OlDefaultFolders.olFolderTasks: return Ol.OlItemType.olTaskItem;
                default: return Ol.OlItemType.olMailItem;
            }
        }

        public IEnumerator GetEnumerator() => list.ToList().GetEnumerator();
    }

    public class OutlookItems : Ol.Items
    {
        readonly OutlookFolder folder;
        internal readonly List<OutlookItem> list = new List<OutlookItem>();
        internal OutlookItems(OutlookFolder folder) { this.folder = folder; }

        public int Count => list.Count;
        public object this[object Index] => list[Convert.ToInt32(Index) - 1];

        public object Add(object Type = null)
        {
            var t = folder.itemType;
            if (Type is string cls) t = cls.StartsWith("IPM.Appointment", StringComparison.OrdinalIgnoreCase) ? Ol.OlItemType.olAppointmentItem
                : cls.StartsWith("IPM.Contact", StringComparison.OrdinalIgnoreCase) ? Ol.OlItemType.olContactItem
                : cls.StartsWith("IPM.Task", StringComparison.OrdinalIgnoreCase) ? Ol.OlItemType.olTaskItem : Ol.OlItemType.olMailItem;
            else if (Type != null && !(Type is System.Reflection.Missing)) t = (Ol.OlItemType)Convert.ToInt32(Type);
            var item = OutlookStore.NewItem(t);
            item.folder = folder;
            return item;
        }

        /// <summary>Finds the first item whose property matches a filter like [Name] = 'value' (several joined by And).</summary>
        public object Find(string Filter)
        {
            // Only = and <> are read, every condition must hold whatever word joins them (Or
            // included), values are compared as text ignoring case, and an unknown property reads
            // as empty; Outlook's filters also take <, >, Or and typed comparisons.
            var conds = Regex.Matches(Filter ?? "", @"\[(\w+)\]\s*(=|<>)\s*(?:""([^""]*)""|'([^']*)'|(\S+))");
            if (conds.Count == 0) throw new COMException("Die Bedingung ist ungültig: " + Filter);
            foreach (var item in list.ToList())
            {
                bool ok = true;
                foreach (Match c in conds)
                {
                    var p = item.GetType().GetProperty(c.Groups[1].Value, System.Reflection.BindingFlags.Public | System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.IgnoreCase);
                    var want = c.Groups[3].Success ? c.Groups[3].Value : c.Groups[4].Success ? c.Groups[4].Value : c.Groups[5].Value;
                    var have = p == null ? "" : Convert.ToString(p.GetValue(item, null));
                    bool eq = string.Equals(have, want, StringComparison.OrdinalIgnoreCase);
                    if (c.Groups[2].Value == "=" ? !eq : eq) { ok = false; break; }
                }
                if (ok) return item;
            }
            return null;
        }

        public IEnumerator GetEnumerator() => list.ToList().GetEnumerator();

        public event Ol.ItemsEvents_ItemAddEventHandler ItemAdd;
        public event Ol.ItemsEvents_ItemChangeEventHandler ItemChange;
        public event Ol.ItemsEvents_ItemRemoveEventHandler ItemRemove;

        internal void Insert(OutlookItem item)
        {
            lock (OutlookStore.Sync) list.Add(item);
            ItemAdd?.Invoke(item);
        }

        internal void Changed(OutlookItem item) => ItemChange?.Invoke(item);

        internal void Remove(OutlookItem item)
        {
            bool removed;
            lock (OutlookStore.Sync) removed = list.Remove(item);
            if (removed) ItemRemove?.Invoke();
        }
    }

    public class OutlookExplorer : Ol.Explorer
    {
        readonly OutlookSelection selection = new OutlookSelection();
        Ol.MAPIFolder current;
        public Ol.Selection Selection => selection;
        public Ol.MAPIFolder CurrentFolder
        {
            get => current ?? OutlookStore.Default(Ol.OlDefaultFolders.olFolderInbox);
            set => current = value;
        }
        public void AddToSelection(object Item) => selection.list.Add(Item);
        public void ClearSelection() => selection.list.Clear();
        /// <summary>The explorer's command bars, where a COM add-in puts its buttons; the window shows the bar "Standard".</summary>
        public OutlookCommandBars CommandBars { get; } = new OutlookCommandBars();
    }

    public class OutlookCommandBars : IEnumerable
    {
        readonly List<OutlookCommandBar> list = new List<OutlookCommandBar> { new OutlookCommandBar("Standard") };
        public int Count => list.Count;
        public OutlookCommandBar this[object Index] =>
            Index is string s ? list.FirstOrDefault(b => string.Equals(b.Name, s, StringComparison.OrdinalIgnoreCase)) ?? throw new ArgumentException("Der Wert liegt außerhalb des erwarteten Bereichs.")
                              : list[Convert.ToInt32(Index) - 1];
        public IEnumerator GetEnumerator() => list.ToList().GetEnumerator();
    }

    public class OutlookCommandBar
    {
        internal OutlookCommandBar(string name) { Name = name; }
        public string Name { get; }
        public OutlookCommandBarControls Controls { get; } = new OutlookCommandBarControls();
    }

    public class OutlookCommandBarControls : IEnumerable
    {
        internal readonly List<OutlookCommandBarButton> list = new List<OutlookCommandBarButton>();
        public int Count => list.Count;
        public OutlookCommandBarButton this[object Index] => list[Convert.ToInt32(Index) - 1];

        /// <summary>Adds a button (the only control type asked for) at the end or before the control numbered Before.</summary>
        public OutlookCommandBarButton Add(object Type = null, object Id = null, object Parameter = null, object Before = null, object Temporary = null)
        {
            var b = new OutlookCommandBarButton(this);
            if (Before == null || Before is System.Reflection.Missing) list.Add(b); else list.Insert(Convert.ToInt32(Before) - 1, b);
            return b;
        }

        public IEnumerator GetEnumerator() => list.ToList().GetEnumerator();
    }

    public class OutlookCommandBarButton : Microsoft.Office.Core.CommandBarButton
    {
        readonly OutlookCommandBarControls owner;
        internal OutlookCommandBarButton(OutlookCommandBarControls owner) { this.owner = owner; }
        public string Caption { get; set; } = "";
        public string Tag { get; set; } = "";
        public bool Visible { get; set; } = true;
        public void Delete(object Temporary = null) => owner.list.Remove(this);
        public event Microsoft.Office.Core._CommandBarButtonEvents_ClickEventHandler Click;

        /// <summary>What Outlook does when the user clicks the button.</summary>
        public void Execute()
        {
            bool cancel = false;
            Click?.Invoke(this, ref cancel);
        }
    }

    public class OutlookSelection : Ol.Selection
    {
        internal readonly List<object> list = new List<object>();
        public int Count => list.Count;
        public object this[object Index] => list[Convert.ToInt32(Index) - 1];
        public IEnumerator GetEnumerator() => list.ToList().GetEnumerator();
    }

    public class OutlookInspector : Ol.Inspector
    {
        readonly OutlookInspectors owner;
        internal OutlookInspector(object item, OutlookInspectors owner) { CurrentItem = item; this.owner = owner; }
        public object CurrentItem { get; }

        /// <summary>The user works in this window: it is the active inspector.</summary>
        public void Activate()
        {
            owner.list.Remove(this);
            owner.list.Add(this);
        }

        /// <summary>Closes the window: the item is saved or discarded, and the inspector opened before it is the active one again.</summary>
        public void Close(Ol.OlInspectorClose SaveMode)
        {
            ((OutlookItem)CurrentItem).Close(SaveMode);
            owner.list.Remove(this);
        }
    }

    public class OutlookInspectors : Ol.Inspectors
    {
        internal readonly List<Ol.Inspector> list = new List<Ol.Inspector>();
        public int Count => list.Count;
        public Ol.Inspector this[object Index] => list[Convert.ToInt32(Index) - 1];
        public IEnumerator GetEnumerator() => list.ToList().GetEnumerator();
        public event Ol.InspectorsEvents_NewInspectorEventHandler NewInspector;
        internal void Open(Ol.Inspector i)
        {
            list.Add(i);
            // without a host that shows it (as the main client), the stand-in shows the item window itself
            if (NewInspector != null) NewInspector(i); else new ElementFenster((OutlookInspector)i).Show();
        }
    }

    public class OutlookPropertyAccessor : Ol.PropertyAccessor
    {
        readonly OutlookItem item;
        readonly ValueBag set = new ValueBag();
        internal OutlookPropertyAccessor(OutlookItem item) { this.item = item; }

        public object GetProperty(string SchemaName)
        {
            var tag = (SchemaName ?? "").ToUpperInvariant();
            // Values set with SetProperty live only in this accessor: any later read of the same
            // tag answers them, but they never reach the item's fields or its .msg file, unlike
            // Outlook.
            if (set[tag] != null) return set[tag];
            if (tag.EndsWith("0X007D001E") || tag.EndsWith("0X007D001F")) return item.TransportHeaders();
            if (tag.EndsWith("0X0FFB0102")) return OutlookStore.IdBytes(item.folder?.StoreID);
            if (tag.EndsWith("0X0E090102")) return OutlookStore.IdBytes(item.folder?.EntryID);
            // PR_SEARCH_KEY and PR_ENTRYID: the item's own key, the same wherever it is moved
            if (tag.EndsWith("0X300B0102") || tag.EndsWith("0X0FFF0102")) return OutlookStore.IdBytes(item.EntryID);
            throw new COMException("Die Eigenschaft \"" + SchemaName + "\" ist unbekannt oder kann nicht gefunden werden.");
        }

        public void SetProperty(string SchemaName, object Value) => set[(SchemaName ?? "").ToUpperInvariant()] = Value;

        public string BinaryToString(object Value)
        {
            var b = Value as byte[] ?? new byte[0];
            return string.Concat(b.Select(x => x.ToString("X2")));
        }
    }

    public class OutlookAddressEntry : Ol.AddressEntry
    {
        internal OutlookAddressEntry(string address, string name) { Address = address; Name = name; }
        public string Address { get; }
        public string Name { get; }
        public string Type => "SMTP";
    }

    public class OutlookRecipient : Ol.Recipient
    {
        internal OutlookRecipient(string address, string name, int type) { Address = address; Name = string.IsNullOrEmpty(name) ? address : name; Type = type; }
        public string Address { get; }
        public string Name { get; }
        public int Type { get; set; }
        public Ol.AddressEntry AddressEntry => new OutlookAddressEntry(Address, Name);
    }

    /// <summary>The recipients of a mail, kept in step with its To, CC and BCC lines.</summary>
    public class OutlookRecipients : Ol.Recipients
    {
        readonly OutlookMailItem mail;
        internal OutlookRecipients(OutlookMailItem mail) { this.mail = mail; }

        /// <summary>
        /// The list is rebuilt from the To, CC and BCC lines on every call, so a Type set on a
        /// Recipient is lost on the next read; Outlook keeps each Recipient object.
        /// </summary>
        internal List<OutlookRecipient> All()
        {
            var r = new List<OutlookRecipient>();
            void Add(string line, int type)
            {
                foreach (var part in (line ?? "").Split(';', ','))
                {
                    var s = part.Trim();
                    if (s.Length == 0) continue;
                    // Name <address>, or Outlook's 'Name' (address)
                    var m = Regex.Match(s, @"^(.*)<([^>]+)>$");
                    if (!m.Success) m = Regex.Match(s, @"^(.*)\(([^()\s]+@[^()\s]+)\)$");
                    r.Add(m.Success ? new OutlookRecipient(m.Groups[2].Value.Trim(), m.Groups[1].Value.Trim().Trim('"', '\''), type) : new OutlookRecipient(s, s, type));
                }
            }
            Add(mail.To, 1); Add(mail.CC, 2); Add(mail.BCC, 3);
            return r;
        }

        public int Count => All().Count;
        public Ol.Recipient this[object Index] => All()[Convert.ToInt32(Index) - 1];
        public Ol.Recipient Add(string Name)
        {
            mail.To = string.IsNullOrEmpty(mail.To) ? Name : mail.To + "; " + Name;
            return All().Last(x => x.Type == 1);
        }
        /// <summary>
        /// Always true here; Outlook checks each name against the address books and answers false
        /// when any fails to resolve.
        /// </summary>
        public bool ResolveAll() => true;
        public IEnumerator GetEnumerator() => All().GetEnumerator();
    }

    public class OutlookAttachment : Ol.Attachment
    {
        internal readonly byte[] data;
        internal OutlookAttachment(string fileName, byte[] data) { FileName = fileName; this.data = data; }
        public string FileName { get; }
        public string DisplayName => FileName;
        public int Size => data.Length;
        public void SaveAsFile(string Path) => File.WriteAllBytes(Path, data);
    }

    public class OutlookAttachments : Ol.Attachments
    {
        internal readonly List<OutlookAttachment> list = new List<OutlookAttachment>();
        public int Count => list.Count;
        public Ol.Attachment this[object Index] => list[Convert.ToInt32(Index) - 1];
        public Ol.Attachment Add(object Source, object Type = null, object Position = null, object DisplayName = null)
        {
            var path = Convert.ToString(Source);
            // Type and Position are ignored and Source must be a file path; a given DisplayName
            // also becomes the FileName here, whereas Outlook keeps the source's file name.
            var a = new OutlookAttachment(DisplayName is string n ? n : Path.GetFileName(path.Replace('\\', '/')), File.ReadAllBytes(path));
            list.Add(a);
            return a;
        }
        public void Remove(object Index) => list.RemoveAt(Convert.ToInt32(Index) - 1);
        public IEnumerator GetEnumerator() => list.ToList().GetEnumerator();
    }

    /// <summary>User-defined fields of an item (only counted and removed by the callers).</summary>
    public class OutlookUserProperties : IEnumerable
    {
        readonly List<KeyValuePair<string, object>> list = new List<KeyValuePair<string, object>>();
        public int Count => list.Count;
        /// <summary>
        /// Returns the name itself and keeps no value, where Outlook's Add returns a UserProperty.
        /// </summary>
        public object Add(string Name, object Type = null) { list.Add(new KeyValuePair<string, object>(Name, null)); return Name; }
        public void Remove(object Index) => list.RemoveAt(Convert.ToInt32(Index) - 1);
        public IEnumerator GetEnumerator() => list.ToList().GetEnumerator();
    }

    /// <summary>What every item of the store has: identity, folder, the text fields and the item methods.</summary>
    public abstract class OutlookItem : Ol.OutlookItemBase
    {
        internal OutlookFolder folder;
        readonly OutlookPropertyAccessor accessor;

        protected OutlookItem(string messageClass)
        {
            MessageClass = messageClass;
            // Every item gets an EntryID and a place in the ID table when made, so GetItemFromID
            // finds it before any Save; Outlook leaves EntryID empty until the first save.
            EntryID = OutlookStore.NewId("I");
            CreationTime = DateTime.Now;
            LastModificationTime = CreationTime;
            accessor = new OutlookPropertyAccessor(this);
            lock (OutlookStore.Sync) OutlookStore.ById[EntryID] = this;
        }

        public abstract Ol.OlObjectClass Class { get; }
        protected abstract Ol.OlDefaultFolders HomeFolder { get; }
        public string EntryID { get; }
        public string MessageClass { get; set; }
        public string Subject { get; set; } = "";
        public string Body { get; set; } = "";
        public string BillingInformation { get; set; } = "";
        public string Mileage { get; set; } = "";
        public string Categories { get; set; } = "";
        public int Importance { get; set; } = 1;
        public int Sensitivity { get; set; }
        public bool UnRead { get; set; }
        /// <summary>
        /// Only Save sets this and no property setter clears it, whereas in Outlook any change
        /// makes Saved false again.
        /// </summary>
        public bool Saved { get; private set; }
        public DateTime CreationTime { get; }
        public DateTime LastModificationTime { get; private set; }
        public object Parent => folder;
        public Ol.PropertyAccessor PropertyAccessor => accessor;
        public Ol.Attachments Attachments { get; } = new OutlookAttachments();
        public OutlookUserProperties UserProperties { get; } = new OutlookUserProperties();
        public object Application => OutlookApplication.Current;
        public object Session => OutlookStore.Session;

        internal virtual string TransportHeaders() => "";

        /// <summary>
        /// Save keeps the item in memory only; nothing is written below the folder's directory, so
        /// saved items do not outlive the process, unlike Outlook's store.
        /// </summary>
        public virtual void Save()
        {
            LastModificationTime = DateTime.Now;
            Saved = true;
            if (folder == null) folder = OutlookStore.Default(HomeFolder);
            if (!folder.ItemList.list.Contains(this)) folder.ItemList.Insert(this);
            else folder.ItemList.Changed(this);
        }

        public virtual void SaveAs(string Path, object Type = null)
        {
            var t = Type == null || Type is System.Reflection.Missing ? Ol.OlSaveAsType.olMSG : (Ol.OlSaveAsType)Convert.ToInt32(Type);
            // olTXT, olRTF and olDoc all write the same plain UTF-8 text here, not RTF or Word
            // files; every other type, such as a template, is written as .msg.
            if (t == Ol.OlSaveAsType.olTXT || t == Ol.OlSaveAsType.olRTF || t == Ol.OlSaveAsType.olDoc) File.WriteAllText(Path, PrintText(), Encoding.UTF8);
            else if (t == Ol.OlSaveAsType.olHTML || t == Ol.OlSaveAsType.olMHTML) File.WriteAllText(Path, HtmlText(), Encoding.UTF8);
            else WriteMsg(Path);
        }

        internal virtual string HtmlText() => "<html><body><pre>" + System.Net.WebUtility.HtmlEncode(PrintText()) + "</pre></body></html>";

        protected internal virtual void WriteMsg(string path)
        {
            // Items other than mails are written as a plain mail with only subject and body;
            // fields such as an appointment's Start or a contact's addresses are not kept.
            using (var e = new MsgKit.Email(new MsgKit.Sender(Environment.UserName + "@localhost", Environment.UserName), Subject ?? ""))
            {
                e.BodyText = Body ?? "";
                e.Save(path);
            }
        }

        /// <summary>The item as text: the header lines and the body.</summary>
        internal virtual string PrintText() => "Betreff: " + Subject + "\r\n\r\n" + Body;

        public void Delete()
        {
            var deleted = OutlookStore.Default(Ol.OlDefaultFolders.olFolderDeletedItems);
            var from = folder;
            from?.ItemList.Remove(this);
            if (from == deleted || from == null)
            {
                lock (OutlookStore.Sync) OutlookStore.ById.Remove(EntryID);
                folder = null;
            }
            else
            {
                folder = deleted;
                deleted.ItemList.Insert(this);
            }
        }

        public object Move(Ol.MAPIFolder DestFldr)
        {
            var dest = (OutlookFolder)DestFldr;
            folder?.ItemList.Remove(this);
            folder = dest;
            OnArrive(dest);
            dest.ItemList.Insert(this);
            return this;
        }

        internal virtual void OnArrive(OutlookFolder dest) { }

        /// <summary>
        /// Modal is ignored, so the window never blocks the caller here as Outlook's modal display
        /// does.
        /// </summary>
        public void Display(object Modal = null) => (OutlookApplication.Current ?? new OutlookApplication()).Show(this);

        public void Close(Ol.OlInspectorClose SaveMode)
        {
            // olPromptForSave asks nothing here and, like olDiscard, leaves the item unsaved;
            // Outlook asks the user.
            if (SaveMode == Ol.OlInspectorClose.olSave) Save();
        }

        public void PrintOut() => Spooler.Print(null, Subject, new[] { PrintText() });
    }

    public class OutlookMailItem : OutlookItem, Ol.MailItem
    {
        public OutlookMailItem() : base("IPM.Note") { Recipients = new OutlookRecipients(this); }

        public override Ol.OlObjectClass Class => MessageClass != null && MessageClass.StartsWith("REPORT", StringComparison.OrdinalIgnoreCase) ? Ol.OlObjectClass.olReport : Ol.OlObjectClass.olMail;
        protected override Ol.OlDefaultFolders HomeFolder => Ol.OlDefaultFolders.olFolderDrafts;

        string html = "";
        public string HTMLBody
        {
            get => BodyFormat == Ol.OlBodyFormat.olFormatHTML ? html : "<html><body>" + Regex.Replace(System.Net.WebUtility.HtmlEncode(Body ?? ""), @"\r?\n", "<br>") + "</body></html>";
            set { html = value ?? ""; BodyFormat = Ol.OlBodyFormat.olFormatHTML; Body = System.Net.WebUtility.HtmlDecode(Regex.Replace(Regex.Replace(html, @"<br\s*/?>|</p>", "\r\n", RegexOptions.IgnoreCase), "<[^>]*>", "")).Trim(); }
        }
        public Ol.OlBodyFormat BodyFormat { get; set; } = Ol.OlBodyFormat.olFormatPlain;
        public string To { get; set; } = "";
        public string CC { get; set; } = "";
        public string BCC { get; set; } = "";
        public Ol.Recipients Recipients { get; }
        public string SenderEmailAddress { get; internal set; } = "";
        public string SenderEmailType => "SMTP";
        public string SenderName { get; internal set; } = "";
        public DateTime SentOn { get; internal set; } = new DateTime(4501, 1, 1);
        public DateTime ReceivedTime { get; internal set; } = new DateTime(4501, 1, 1);
        public string ReceivedByName { get; internal set; } = "";
        public string ReceivedByEntryID { get; internal set; } = "";
        public string TaskSubject { get; set; } = "";
        public bool Sent { get; private set; }

        internal override void OnArrive(OutlookFolder dest)
        {
            if (dest == OutlookStore.Default(Ol.OlDefaultFolders.olFolderInbox) && ReceivedTime.Year > 4000)
            {
                ReceivedTime = DateTime.Now;
                ReceivedByName = Environment.UserName;
                // Gets the user's name, not an entry ID as Outlook's ReceivedByEntryID holds.
                ReceivedByEntryID = OutlookStore.Session.CurrentUser;
            }
        }

        internal override string TransportHeaders() =>
            ReceivedTime.Year > 4000 ? "" : "Received: from localhost by localhost; " + ReceivedTime.ToString("r") + "\r\nFrom: " + SenderEmailAddress + "\r\nTo: " + To + "\r\nSubject: " + Subject + "\r\n";

        /// <summary>
        /// The body is copied unchanged; Outlook's Reply and Forward put the original's header
        /// lines above it.
        /// </summary>
        public Ol.MailItem Forward() => Copy(Subject.StartsWith("WG:") ? Subject : "WG: " + Subject, true);
        public Ol.MailItem Reply()
        {
            var m = Copy(Subject.StartsWith("AW:") ? Subject : "AW: " + Subject, false);
            m.To = SenderEmailAddress;
            return m;
        }

        OutlookMailItem Copy(string subject, bool attachments)
        {
            var m = new OutlookMailItem { Subject = subject, BodyFormat = BodyFormat, BillingInformation = BillingInformation, Mileage = Mileage };
            if (BodyFormat == Ol.OlBodyFormat.olFormatHTML) m.HTMLBody = html; else m.Body = Body;
            if (attachments) ((OutlookAttachments)m.Attachments).list.AddRange(((OutlookAttachments)Attachments).list);
            return m;
        }

        /// <summary>Sends the mail: ItemSend may cancel it; it is moved to Sent Items and written there as .msg.</summary>
        public void Send()
        {
            // No mail is delivered here: after ItemSend, and only when an application object
            // exists to raise it, the mail is written as .msg into the Sent Items folder on disk
            // and moved there at once, without passing the Outbox as in Outlook.
            if (OutlookApplication.Current != null && !OutlookApplication.Current.RaiseItemSend(this)) return;
            if (Recipients.Count == 0) throw new COMException("Outlook erkennt mindestens einen Namen nicht.");
            Sent = true;
            SentOn = DateTime.Now;
            if (string.IsNullOrEmpty(SenderEmailAddress)) { SenderEmailAddress = Environment.UserName + "@localhost"; SenderName = Environment.UserName; }
            var sent = OutlookStore.Default(Ol.OlDefaultFolders.olFolderSentMail);
            WriteMsg(Path.Combine(sent.FileDirectory, DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") + "_" + EntryID.Substring(0, 9) + ".msg"));
            Move(sent);
        }

        internal override string PrintText()
        {
            var sb = new StringBuilder();
            sb.Append("Von: ").Append(SenderName).Append(" [").Append(SenderEmailAddress).Append("]\r\n");
            if (SentOn.Year < 4000) sb.Append("Gesendet: ").Append(SentOn.ToString("g")).Append("\r\n");
            sb.Append("An: ").Append(To).Append("\r\n");
            if (!string.IsNullOrEmpty(CC)) sb.Append("Cc: ").Append(CC).Append("\r\n");
            sb.Append("Betreff: ").Append(Subject).Append("\r\n\r\n").Append(Body);
            return sb.ToString();
        }

        internal override string HtmlText() => BodyFormat == Ol.OlBodyFormat.olFormatHTML ? html : base.HtmlText();

        protected internal override void WriteMsg(string path)
        {
            var from = string.IsNullOrEmpty(SenderEmailAddress) ? Environment.UserName + "@localhost" : SenderEmailAddress;
            using (var e = new MsgKit.Email(new MsgKit.Sender(from, SenderName ?? ""), Subject ?? "", false, false))
            {
                foreach (var r in ((OutlookRecipients)Recipients).All())
                {
                    if (r.Type == 2) e.Recipients.AddCc(r.Address, r.Name);
                    else if (r.Type == 3) e.Recipients.AddBcc(r.Address, r.Name);
                    else e.Recipients.AddTo(r.Address, r.Name);
                }
                e.BodyText = Body ?? "";
                if (BodyFormat == Ol.OlBodyFormat.olFormatHTML) e.BodyHtml = html;
                if (SentOn.Year < 4000) e.SentOn = SentOn;
                foreach (var a in ((OutlookAttachments)Attachments).list) e.Attachments.Add(new MemoryStream(a.data), a.FileName);
                e.Save(path);
            }
        }

        /// <summary>A mail read from a .msg file (Outlook's CreateItemFromTemplate, Redemption's GetMessageFromMsgFile).</summary>
        public static OutlookMailItem FromMsgFile(string path)
        {
            var m = new OutlookMailItem();
            m.LoadMsg(path);
            return m;
        }

        protected internal void LoadMsg(string path)
        {
            using (var msg = new MsgReader.Outlook.Storage.Message(path))
            {
                Subject = msg.Subject ?? "";
                if (!string.IsNullOrEmpty(msg.BodyHtml)) HTMLBody = msg.BodyHtml;
                if (!string.IsNullOrEmpty(msg.BodyText)) Body = msg.BodyText;
                To = msg.GetEmailRecipients(MsgReader.Outlook.RecipientType.To, false, false) ?? "";
                CC = msg.GetEmailRecipients(MsgReader.Outlook.RecipientType.Cc, false, false) ?? "";
                if (msg.Sender != null) { SenderEmailAddress = msg.Sender.Email ?? ""; SenderName = msg.Sender.DisplayName ?? ""; }
                if (msg.SentOn.HasValue) SentOn = msg.SentOn.Value.LocalDateTime;
                if (!string.IsNullOrEmpty(msg.Headers?.ToString()) && msg.ReceivedOn.HasValue) ReceivedTime = msg.ReceivedOn.Value.LocalDateTime;
                foreach (var a in msg.Attachments.OfType<MsgReader.Outlook.Storage.Attachment>())
                    ((OutlookAttachments)Attachments).list.Add(new OutlookAttachment(a.FileName, a.Data));
            }
        }
    }

    public class OutlookReportItem : OutlookItem, Ol.ReportItem
    {
        public OutlookReportItem() : base("REPORT.IPM.Note.NDR") { }
        public override Ol.OlObjectClass Class => Ol.OlObjectClass.olReport;
        protected override Ol.OlDefaultFolders HomeFolder => Ol.OlDefaultFolders.olFolderInbox;
    }

    public class OutlookAppointmentItem : OutlookItem, Ol.AppointmentItem
    {
        public OutlookAppointmentItem() : base("IPM.Appointment") { }
        public override Ol.OlObjectClass Class => Ol.OlObjectClass.olAppointment;
        protected override Ol.OlDefaultFolders HomeFolder => Ol.OlDefaultFolders.olFolderCalendar;
        public DateTime Start { get; set; } = DateTime.Now.Date.AddHours(DateTime.Now.Hour + 1);
        public DateTime End { get; set; } = DateTime.Now.Date.AddHours(DateTime.Now.Hour + 1.5);
        public string Location { get; set; } = "";
        public bool ReminderSet { get; set; }
        internal override string PrintText() => "Betreff: " + Subject + "\r\nBeginn: " + Start.ToString("g") + "\r\nEnde: " + End.ToString("g") + "\r\nOrt: " + Location + "\r\n\r\n" + Body;
    }

    public class OutlookTaskItem : OutlookItem, Ol.TaskItem
    {
        public OutlookTaskItem() : base("IPM.Task") { }
        public override Ol.OlObjectClass Class => Ol.OlObjectClass.olTask;
        protected override Ol.OlDefaultFolders HomeFolder => Ol.OlDefaultFolders.olFolderTasks;
        public DateTime StartDate { get; set; } = new DateTime(4501, 1, 1);
        public DateTime DueDate { get; set; } = new DateTime(4501, 1, 1);
        public bool Complete { get; set; }
        public bool ReminderSet { get; set; }
        public DateTime ReminderTime { get; set; } = new DateTime(4501, 1, 1);
        internal override string PrintText() => "Betreff: " + Subject + "\r\nFällig: " + DueDate.ToString("d") + "\r\nErledigt: " + (Complete ? "ja" : "nein") + "\r\n\r\n" + Body;
    }

    public class OutlookContactItem : OutlookItem, Ol.ContactItem
    {
        public OutlookContactItem() : base("IPM.Contact") { }
        public override Ol.OlObjectClass Class => Ol.OlObjectClass.olContact;
        protected override Ol.OlDefaultFolders HomeFolder => Ol.OlDefaultFolders.olFolderContacts;
        public string FirstName { get; set; } = "";
        public string MiddleName { get; set; } = "";
        public string LastName { get; set; } = "";
        string fullName;
        public string FullName { get => fullName ?? string.Join(" ", new[] { FirstName, MiddleName, LastName }.Where(s => !string.IsNullOrEmpty(s))); set => fullName = value; }
        public string FileAs { get; set; } = "";
        public string Title { get; set; } = "";
        public string Suffix { get; set; } = "";
        public string CompanyName { get; set; } = "";
        public string Email1Address { get; set; } = "";
        public string Email2Address { get; set; } = "";
        public string Email3Address { get; set; } = "";
        public string BusinessTelephoneNumber { get; set; } = "";
        public string Business2TelephoneNumber { get; set; } = "";
        public string BusinessFaxNumber { get; set; } = "";
        public string CompanyMainTelephoneNumber { get; set; } = "";
        public string CarTelephoneNumber { get; set; } = "";
        public string HomeTelephoneNumber { get; set; } = "";
        public string Home2TelephoneNumber { get; set; } = "";
        public string HomeFaxNumber { get; set; } = "";
        public string MobileTelephoneNumber { get; set; } = "";
        public string OtherTelephoneNumber { get; set; } = "";
        public string BusinessAddressStreet { get; set; } = "";
        public string BusinessAddressCity { get; set; } = "";
        public string BusinessAddressPostalCode { get; set; } = "";
        public string BusinessAddressCountry { get; set; } = "";
        public string HomeAddressStreet { get; set; } = "";
        public string HomeAddressCity { get; set; } = "";
        public string HomeAddressPostalCode { get; set; } = "";
        public string HomeAddressCountry { get; set; } = "";
        public string WebPage { get; set; } = "";
        public DateTime Birthday { get; set; } = new DateTime(4501, 1, 1);
        public string User1 { get; set; } = "";
        public string User2 { get; set; } = "";
        internal override string PrintText() => FullName + "\r\n" + CompanyName + "\r\n" + BusinessAddressStreet + "\r\n" + BusinessAddressPostalCode + " " + BusinessAddressCity + "\r\n" + Email1Address + "\r\n\r\n" + Body;
    }
}
