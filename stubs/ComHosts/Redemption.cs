// Stands in for Redemption (ProgIds Redemption.RDOSession, Redemption.SafeMailItem): messages read from and written to
// .msg files with their MAPI fields, and the safe view of an Outlook mail's sender and recipients.
using System;
using System.Runtime.InteropServices;
using OfficeHosts;

namespace ComHosts
{
    [ComVisible(true), ProgId("Redemption.RDOSession")]
    public class RDOSession
    {
        public object MAPIOBJECT { get; set; }
        public bool LoggedOn => MAPIOBJECT != null;
        public void Logon(object ProfileName = null, object Password = null, object ShowDialog = null, object NewSession = null, object ParentWindowHandle = null, object NoMailbox = null) { }
        public void Logoff() { }

        /// <summary>A message held in a .msg file; with CreateNew a new, empty one.</summary>
        public RDOMail GetMessageFromMsgFile(string FileName, object CreateNew = null)
        {
            return new RDOMail(FileName, !(CreateNew is bool b && b));
        }
    }

    /// <summary>A message of a .msg file: the Outlook mail's members, its MAPI fields, Save writes the file back.</summary>
    public class RDOMail : OutlookMailItem
    {
        readonly string file;
        internal RDOMail(string file, bool load) { this.file = file; if (load) LoadMsg(file); }
        public ValueBag Fields { get; } = new ValueBag();
        public override void Save() => WriteMsg(file);
    }

    public class SafeSender
    {
        internal SafeSender(string address, string name) { SMTPAddress = address; Address = address; Name = name; }
        public string SMTPAddress { get; }
        public string Address { get; }
        public string Name { get; }
    }

    public class SafeRecipient
    {
        const int PR_SMTP_ADDRESS = 0x39FE001E, PR_DISPLAY_NAME = 0x3001001E, PR_EMAIL_ADDRESS = 0x3003001E;
        readonly Microsoft.Office.Interop.Outlook.Recipient r;
        internal SafeRecipient(Microsoft.Office.Interop.Outlook.Recipient r) { this.r = r; }
        public string Address => r.Address;
        public string Name => r.Name;
        public int Type => r.Type;

        /// <summary>MAPI properties of the recipient: its SMTP address, display name and e-mail address.</summary>
        public FieldReader Fields => new FieldReader(tag =>
        {
            var t = Convert.ToInt32(tag);
            return t == PR_SMTP_ADDRESS || t == PR_EMAIL_ADDRESS ? r.Address : t == PR_DISPLAY_NAME ? r.Name : null;
        });
    }

    public class FieldReader
    {
        readonly Func<object, object> read;
        internal FieldReader(Func<object, object> read) { this.read = read; }
        public object this[object Tag] => read(Tag);
    }

    public class SafeRecipients
    {
        readonly Microsoft.Office.Interop.Outlook.Recipients list;
        internal SafeRecipients(Microsoft.Office.Interop.Outlook.Recipients list) { this.list = list; }
        public int Count => list.Count;
        public SafeRecipient this[object Index] => new SafeRecipient(list[Index]);
    }

    [ComVisible(true), ProgId("Redemption.SafeMailItem")]
    public class SafeMailItem
    {
        public object Item { get; set; }
        Microsoft.Office.Interop.Outlook.MailItem Mail => Item as Microsoft.Office.Interop.Outlook.MailItem ?? throw new COMException("Item ist nicht gesetzt.");
        public SafeSender Sender => new SafeSender(Mail.SenderEmailAddress, Mail.SenderName);
        public SafeRecipients Recipients => new SafeRecipients(Mail.Recipients);
        public string Body => Mail.Body;
        public string HTMLBody => Mail.HTMLBody;
        public string SenderEmailAddress => Mail.SenderEmailAddress;
        public string SenderName => Mail.SenderName;
        public string To => Mail.To;
        public void Send() => Mail.Send();
    }
}
