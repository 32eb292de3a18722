// Stands in for the Outlook interop types (Microsoft.Office.Interop.Outlook) that the add-in and a few screens compile
// against: only the interfaces, events and enums called. OfficeHosts.OutlookApplication implements them.
using System;
using System.Collections;

namespace Microsoft.Office.Interop.Outlook
{
    public enum OlObjectClass { olApplication = 0, olNamespace = 1, olFolder = 2, olRecipient = 4, olAttachment = 5, olExplorer = 34, olInspector = 35, olMail = 43, olAppointment = 26, olContact = 40, olTask = 48, olReport = 46, olNote = 44, olPost = 45, olMeetingRequest = 53 }
    public enum OlItemType { olMailItem = 0, olAppointmentItem = 1, olContactItem = 2, olTaskItem = 3, olJournalItem = 4, olNoteItem = 5, olPostItem = 6, olDistributionListItem = 7 }
    public enum OlInspectorClose { olSave = 0, olDiscard = 1, olPromptForSave = 2 }
    public enum OlDefaultFolders { olFolderDeletedItems = 3, olFolderOutbox = 4, olFolderSentMail = 5, olFolderInbox = 6, olFolderCalendar = 9, olFolderContacts = 10, olFolderJournal = 11, olFolderNotes = 12, olFolderTasks = 13, olFolderDrafts = 16 }
    public enum OlSaveAsType { olTXT = 0, olRTF = 1, olTemplate = 2, olMSG = 3, olDoc = 4, olHTML = 5, olVCard = 6, olVCal = 7, olICal = 8, olMSGUnicode = 9, olMHTML = 10 }
    public enum OlBodyFormat { olFormatUnspecified = 0, olFormatPlain = 1, olFormatHTML = 2, olFormatRichText = 3 }

    public delegate void ItemsEvents_ItemAddEventHandler(object Item);
    public delegate void ItemsEvents_ItemChangeEventHandler(object Item);
    public delegate void ItemsEvents_ItemRemoveEventHandler();
    public delegate void ApplicationEvents_11_ItemSendEventHandler(object Item, ref bool Cancel);
    public delegate void InspectorsEvents_NewInspectorEventHandler(Inspector Inspector);

    public interface Application
    {
        Explorer ActiveExplorer();
        Inspector ActiveInspector();
        object CreateItem(OlItemType ItemType);
        object CreateItemFromTemplate(string TemplatePath, object InFolder = null);
        NameSpace GetNamespace(string Type);
        NameSpace Session { get; }
        string Version { get; }
        Inspectors Inspectors { get; }
        event ApplicationEvents_11_ItemSendEventHandler ItemSend;
    }

    public interface NameSpace
    {
        Folders Folders { get; }
        MAPIFolder GetDefaultFolder(OlDefaultFolders FolderType);
        object GetItemFromID(string EntryIDItem, object EntryIDStore = null);
        MAPIFolder GetFolderFromID(string EntryIDFolder, object EntryIDStore = null);
        void Logon(object Profile = null, object Password = null, object ShowDialog = null, object NewSession = null);
        void Logoff();
        void SendAndReceive(bool showProgressDialog);
        object MAPIOBJECT { get; }
    }

    public interface MAPIFolder
    {
        string Name { get; set; }
        string EntryID { get; }
        string StoreID { get; }
        string FullFolderPath { get; }
        Folders Folders { get; }
        Items Items { get; }
        object Parent { get; }
    }

    public interface Folder : MAPIFolder { }

    public interface Folders : IEnumerable
    {
        int Count { get; }
        MAPIFolder this[object Index] { get; }
        MAPIFolder Add(string Name, object Type = null);
    }

    public interface Items : IEnumerable
    {
        int Count { get; }
        object this[object Index] { get; }
        object Add(object Type = null);
        object Find(string Filter);
        event ItemsEvents_ItemAddEventHandler ItemAdd;
        event ItemsEvents_ItemChangeEventHandler ItemChange;
        event ItemsEvents_ItemRemoveEventHandler ItemRemove;
    }

    public interface Explorer
    {
        Selection Selection { get; }
        MAPIFolder CurrentFolder { get; }
    }

    public interface Selection : IEnumerable
    {
        int Count { get; }
        object this[object Index] { get; }
    }

    public interface Inspector
    {
        object CurrentItem { get; }
    }

    public interface Inspectors : IEnumerable
    {
        int Count { get; }
        Inspector this[object Index] { get; }
        event InspectorsEvents_NewInspectorEventHandler NewInspector;
    }

    public interface PropertyAccessor
    {
        object GetProperty(string SchemaName);
        void SetProperty(string SchemaName, object Value);
        string BinaryToString(object Value);
    }

    public interface AddressEntry
    {
        string Address { get; }
        string Name { get; }
        string Type { get; }
    }

    public interface Recipient
    {
        string Address { get; }
        string Name { get; }
        AddressEntry AddressEntry { get; }
        int Type { get; set; }
    }

    public interface Recipients : IEnumerable
    {
        int Count { get; }
        Recipient this[object Index] { get; }
        Recipient Add(string Name);
    }

    public interface Attachment
    {
        string FileName { get; }
        string DisplayName { get; }
        void SaveAsFile(string Path);
    }

    public interface Attachments : IEnumerable
    {
        int Count { get; }
        Attachment this[object Index] { get; }
        Attachment Add(object Source, object Type = null, object Position = null, object DisplayName = null);
    }

    /// <summary>What every Outlook item has.</summary>
    public interface OutlookItemBase
    {
        /// <summary>
        /// The interop assembly has no shared item interface: MailItem, AppointmentItem,
        /// ContactItem and the others each declare these members themselves, so code typed against
        /// OutlookItemBase compiles only against this stub.
        /// </summary>
        OlObjectClass Class { get; }
        string EntryID { get; }
        string MessageClass { get; set; }
        string Subject { get; set; }
        string Body { get; set; }
        string BillingInformation { get; set; }
        string Mileage { get; set; }
        DateTime CreationTime { get; }
        object Parent { get; }
        PropertyAccessor PropertyAccessor { get; }
        Attachments Attachments { get; }
        void Save();
        void SaveAs(string Path, object Type = null);
        void Delete();
        object Move(MAPIFolder DestFldr);
        void Display(object Modal = null);
        void Close(OlInspectorClose SaveMode);
        void PrintOut();
    }

    public interface MailItem : OutlookItemBase
    {
        string HTMLBody { get; set; }
        OlBodyFormat BodyFormat { get; set; }
        string To { get; set; }
        string CC { get; set; }
        string BCC { get; set; }
        Recipients Recipients { get; }
        string SenderEmailAddress { get; }
        string SenderEmailType { get; }
        string SenderName { get; }
        DateTime SentOn { get; }
        DateTime ReceivedTime { get; }
        string ReceivedByName { get; }
        string ReceivedByEntryID { get; }
        string TaskSubject { get; set; }
        MailItem Forward();
        MailItem Reply();
        void Send();
    }

    public interface ReportItem : OutlookItemBase { }

    public interface AppointmentItem : OutlookItemBase
    {
        DateTime Start { get; set; }
        DateTime End { get; set; }
        string Location { get; set; }
    }

    public interface TaskItem : OutlookItemBase
    {
        DateTime StartDate { get; set; }
        DateTime DueDate { get; set; }
        bool Complete { get; set; }
    }

    public interface ContactItem : OutlookItemBase
    {
        string FirstName { get; set; }
        string MiddleName { get; set; }
        string LastName { get; set; }
        string FullName { get; set; }
        string Title { get; set; }
        string Suffix { get; set; }
        string CompanyName { get; set; }
        string Email1Address { get; set; }
        string Email2Address { get; set; }
        string Email3Address { get; set; }
        string BusinessTelephoneNumber { get; set; }
        string Business2TelephoneNumber { get; set; }
        string BusinessFaxNumber { get; set; }
        string HomeTelephoneNumber { get; set; }
        string Home2TelephoneNumber { get; set; }
        string HomeFaxNumber { get; set; }
        string MobileTelephoneNumber { get; set; }
        string OtherTelephoneNumber { get; set; }
        string BusinessAddressStreet { get; set; }
        string BusinessAddressCity { get; set; }
        string BusinessAddressPostalCode { get; set; }
        string BusinessAddressCountry { get; set; }
        string HomeAddressStreet { get; set; }
        string HomeAddressCity { get; set; }
        string HomeAddressPostalCode { get; set; }
        string HomeAddressCountry { get; set; }
        string WebPage { get; set; }
    }
}
