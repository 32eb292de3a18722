// Stands in for the property portal's REST client (IS24Connection, ImportExportClient, RealEstateItem, IS24Exception).
// The portal server is not rebuilt: the client does the server's work in the folder PELVETOR_IS24_DIR (default:
// temp/pelvetor-is24). There each real estate is realestates/<id>.xml (TelsaLio's model) with its attachments in
// realestates/<id>/ (<attachment id>.xml and the file), contacts are contacts/<id>.xml, a publication is
// publish/<channel id>/<real estate id>.xml (unpublish removes it), the entries of a portal project are
// realestateprojects/<id>.xml. Ids are handed out in order; an unknown id answers ERROR_RESOURCE_NOT_FOUND.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Threading.Tasks;
using System.Xml.Linq;
using System.Xml.Serialization;
using TelsaLio.Common;
using TelsaLio.Offer.RealEstates;

namespace TelsaLio
{
    public class IS24Connection
    {
        /// <summary>
        /// In this stub the keys, the tokens and BaseUrlPrefix are only stored and nothing reads
        /// them, since no request is signed or sent to a server; the real client uses them to
        /// authorise and address its calls.
        /// </summary>
        public string ConsumerKey { get; set; }
        public string ConsumerSecret { get; set; }
        public string AccessToken { get; set; }
        public string AccessTokenSecret { get; set; }
        public string BaseUrlPrefix { get; set; }

        /// <summary>The local folder that stands for the portal server.</summary>
        public static string RootDirectory
        {
            get
            {
                var d = Environment.GetEnvironmentVariable("PELVETOR_IS24_DIR");
                return string.IsNullOrEmpty(d) ? Path.Combine(Path.GetTempPath(), "pelvetor-is24") : d;
            }
        }

        static readonly object sperre = new object();

        internal static string Pfad(params string[] teile)
        {
            var p = Path.Combine(new[] { RootDirectory }.Concat(teile).ToArray());
            Directory.CreateDirectory(Path.GetDirectoryName(p));
            return p;
        }

        /// <summary>The next id of the server (one counter for real estates, contacts and attachments).</summary>
        internal static long NeueId()
        {
            lock (sperre)
            {
                var f = Pfad("id.txt");
                var id = (File.Exists(f) ? long.Parse(File.ReadAllText(f).Trim()) : 0) + 1;
                File.WriteAllText(f, id.ToString());
                return id;
            }
        }

        internal static IS24Exception NichtGefunden(string was, object id)
        {
            var m = new Messages();
            m.Message.Add(new Message { MessageCode = MessageCode.ERROR_RESOURCE_NOT_FOUND, MessageProperty = "Resource [" + was + "] with id [" + id + "] not found." });
            return new IS24Exception(m);
        }

        internal static void Schreiben(object o, Type typ, string datei)
        {
            using (var w = File.Create(datei)) new XmlSerializer(typ).Serialize(w, o);
        }

        internal static object Lesen(Type typ, string datei)
        {
            using (var r = File.OpenRead(datei)) return new XmlSerializer(typ).Deserialize(r);
        }
    }

    public class IS24Exception : Exception
    {
        public IS24Exception(Messages messages) : base(messages.Message.Count > 0 ? messages.Message[0].MessageProperty : "IS24") { Messages = messages; }
        public Messages Messages { get; }
    }

    public interface IRealEstate
    {
        RealEstate RealEstate { get; }
        RealEstateAttachments Attachments { get; }
        Task PublishAsync(PublishChannel channel);
        Task UnpublishAsync(PublishChannel channel);
    }

    public class ImportExportClient
    {
        public ImportExportClient(IS24Connection connection)
        {
            RealEstates = new RealEstateResource(connection);
            Contacts = new ContactResource();
            RealEstateProjects = new RealEstateProjectResource();
        }

        public RealEstateResource RealEstates { get; }
        public ContactResource Contacts { get; }
        public RealEstateProjectResource RealEstateProjects { get; }
    }

    public class RealEstateResource
    {
        readonly IS24Connection connection;
        internal RealEstateResource(IS24Connection connection) { this.connection = connection; }

        // The serializer of each real estate type of TelsaLio, to read a stored real estate whatever its type.
        static readonly XmlSerializer[] arten = typeof(RealEstate).Assembly.GetTypes()
            .Where(t => t.IsSubclassOf(typeof(RealEstate)) && !t.IsAbstract).Select(t => new XmlSerializer(t)).ToArray();

        internal static RealEstate Lesen(string datei)
        {
            using (var r = System.Xml.XmlReader.Create(datei))
                return (RealEstate)arten.First(s => s.CanDeserialize(r)).Deserialize(r);
        }

        /// <summary>The real estate by its portal id, or by its external id when isExternal.</summary>
        public Task<IRealEstate> GetAsync(string id, bool isExternal = false)
        {
            return Task.Run<IRealEstate>(() =>
            {
                var ordner = Path.GetDirectoryName(IS24Connection.Pfad("realestates", "x"));
                foreach (var f in Directory.GetFiles(ordner, "*.xml"))
                {
                    var re = Lesen(f);
                    if (isExternal ? re.ExternalId == id : re.Id.ToString() == id) return new RealEstateItem(re, connection);
                }
                throw IS24Connection.NichtGefunden("realestate", id);
            });
        }

        public Task CreateAsync(RealEstate realEstate)
        {
            return Task.Run(() =>
            {
                realEstate.Id = IS24Connection.NeueId();
                Speichern(realEstate);
            });
        }

        public Task UpdateAsync(RealEstate realEstate)
        {
            return Task.Run(() =>
            {
                if (realEstate.Id == null || !File.Exists(IS24Connection.Pfad("realestates", realEstate.Id + ".xml")))
                    throw IS24Connection.NichtGefunden("realestate", realEstate.Id);
                Speichern(realEstate);
            });
        }

        static void Speichern(RealEstate realEstate)
        {
            // The server keeps each publish channel of a real estate once.
            var kanäle = realEstate.PublishChannels.GroupBy(c => c.Id).Select(g => g.First()).ToList();
            realEstate.PublishChannels.Clear();
            foreach (var c in kanäle) realEstate.PublishChannels.Add(c);
            IS24Connection.Schreiben(realEstate, realEstate.GetType(), IS24Connection.Pfad("realestates", realEstate.Id + ".xml"));
        }
    }

    /// <summary>A real estate of the portal with its attachments and publications.</summary>
    public class RealEstateItem : IRealEstate
    {
        public RealEstateItem(RealEstate realEstate, IS24Connection connection)
        {
            RealEstate = realEstate;
            Attachments = new RealEstateAttachments(realEstate);
        }

        public RealEstate RealEstate { get; }
        public RealEstateAttachments Attachments { get; }

        string Veröffentlichung(PublishChannel channel) => IS24Connection.Pfad("publish", channel.Id.ToString(), RealEstate.Id + ".xml");

        public Task PublishAsync(PublishChannel channel)
        {
            return Task.Run(() =>
            {
                if (RealEstate.Id == null || !File.Exists(IS24Connection.Pfad("realestates", RealEstate.Id + ".xml")))
                    throw IS24Connection.NichtGefunden("realestate", RealEstate.Id);
                new XElement("publishObject",
                    new XElement("realEstate", new XAttribute("id", RealEstate.Id), new XElement("externalId", RealEstate.ExternalId)),
                    new XElement("publishChannel", new XAttribute("id", channel.Id), new XElement("title", channel.Title)),
                    new XElement("date", DateTime.Now.ToString("s"))).Save(Veröffentlichung(channel));
            });
        }

        public Task UnpublishAsync(PublishChannel channel)
        {
            return Task.Run(() =>
            {
                if (!File.Exists(Veröffentlichung(channel))) throw IS24Connection.NichtGefunden("publish", RealEstate.Id + "_" + channel.Id);
                File.Delete(Veröffentlichung(channel));
            });
        }
    }

    public class RealEstateAttachments
    {
        readonly RealEstate realEstate;
        internal RealEstateAttachments(RealEstate realEstate)
        {
            this.realEstate = realEstate;
            AttachmentsOrder = new RealEstateAttachmentsOrder(this);
        }

        public RealEstateAttachmentsOrder AttachmentsOrder { get; }

        internal string Pfad(string datei)
        {
            if (realEstate.Id == null) throw IS24Connection.NichtGefunden("realestate", realEstate.ExternalId);
            return IS24Connection.Pfad("realestates", realEstate.Id.ToString(), datei);
        }

        /// <summary>The attachments in the order of the real estate.</summary>
        public Task<IEnumerable<Attachment>> GetAsync()
        {
            return Task.Run<IEnumerable<Attachment>>(() =>
            {
                var alle = Directory.GetFiles(Path.GetDirectoryName(Pfad("x")), "*.xml")
                    .Where(f => Path.GetFileName(f) != "attachmentsorder.xml")
                    .Select(f => (Attachment)IS24Connection.Lesen(typeof(Attachment), f)).OrderBy(a => a.Id).ToList();
                var reihe = File.Exists(Pfad("attachmentsorder.xml")) ? ((AttachmentsOrder.List)IS24Connection.Lesen(typeof(AttachmentsOrder.List), Pfad("attachmentsorder.xml"))).AttachmentId.ToList() : new List<long>();
                return alle.OrderBy(a => reihe.Contains(a.Id.Value) ? reihe.IndexOf(a.Id.Value) : reihe.Count).ToList();
            });
        }

        /// <summary>Uploads an attachment; the file (a picture or document) is copied beside its description.</summary>
        public Task CreateAsync(Attachment attachment, string path = null)
        {
            return Task.Run(() =>
            {
                var id = IS24Connection.NeueId();
                if (path != null) File.Copy(path, Pfad(id + Path.GetExtension(path)));
                attachment.Id = id;
                IS24Connection.Schreiben(attachment, typeof(Attachment), Pfad(id + ".xml"));
            });
        }

        public Task UpdateAsync(Attachment attachment)
        {
            return Task.Run(() =>
            {
                if (attachment.Id == null || !File.Exists(Pfad(attachment.Id + ".xml"))) throw IS24Connection.NichtGefunden("attachment", attachment.Id);
                IS24Connection.Schreiben(attachment, typeof(Attachment), Pfad(attachment.Id + ".xml"));
            });
        }

        public Task DeleteAsync(long id)
        {
            return Task.Run(() =>
            {
                var dateien = Directory.GetFiles(Path.GetDirectoryName(Pfad("x")), id + ".*");
                if (dateien.Length == 0) throw IS24Connection.NichtGefunden("attachment", id);
                foreach (var f in dateien) File.Delete(f);
            });
        }
    }

    public class RealEstateAttachmentsOrder
    {
        readonly RealEstateAttachments attachments;
        internal RealEstateAttachmentsOrder(RealEstateAttachments attachments) { this.attachments = attachments; }

        public async Task<AttachmentsOrder.List> GetAsync()
        {
            var liste = new AttachmentsOrder.List();
            foreach (var a in await attachments.GetAsync()) liste.AttachmentId.Add(a.Id.Value);
            return liste;
        }

        public Task UpdateAsync(AttachmentsOrder.List list)
        {
            return Task.Run(() => IS24Connection.Schreiben(list, typeof(AttachmentsOrder.List), attachments.Pfad("attachmentsorder.xml")));
        }
    }

    public class ContactResource
    {
        internal ContactResource() { }

        /// <summary>The contact by its portal id, or by its external id when isExternal.</summary>
        public Task<RealtorContactDetails> GetAsync(string id, bool isExternal = false)
        {
            return Task.Run(() =>
            {
                var ordner = Path.GetDirectoryName(IS24Connection.Pfad("contacts", "x"));
                foreach (var f in Directory.GetFiles(ordner, "*.xml"))
                {
                    var c = (RealtorContactDetails)IS24Connection.Lesen(typeof(RealtorContactDetails), f);
                    if (isExternal ? c.ExternalId == id : c.Id.ToString() == id) return c;
                }
                throw IS24Connection.NichtGefunden("contact", id);
            });
        }

        public Task CreateAsync(RealtorContactDetails contact)
        {
            return Task.Run(() =>
            {
                contact.Id = IS24Connection.NeueId();
                IS24Connection.Schreiben(contact, typeof(RealtorContactDetails), IS24Connection.Pfad("contacts", contact.Id + ".xml"));
            });
        }

        public Task UpdateAsync(RealtorContactDetails contact)
        {
            return Task.Run(() =>
            {
                if (contact.Id == null || !File.Exists(IS24Connection.Pfad("contacts", contact.Id + ".xml"))) throw IS24Connection.NichtGefunden("contact", contact.Id);
                IS24Connection.Schreiben(contact, typeof(RealtorContactDetails), IS24Connection.Pfad("contacts", contact.Id + ".xml"));
            });
        }
    }

    /// <summary>The portal's projects; they are set up on the portal itself, the client only reads them and adds real estates.</summary>
    public class RealEstateProjectResource
    {
        internal RealEstateProjectResource() { }

        static string Datei(long id) => IS24Connection.Pfad("realestateprojects", id + ".xml");

        public Task<RealEstateProjectEntries> GetAllAsync(long id)
        {
            return Task.Run(() =>
            {
                if (!File.Exists(Datei(id))) throw IS24Connection.NichtGefunden("realestateproject", id);
                var e = new RealEstateProjectEntries();
                foreach (var x in XElement.Load(Datei(id)).Elements("realEstateProjectEntry"))
                    e.RealEstateProjectEntry.Add(new RealEstateProjectEntry { Item = new RealEstateReference { Id = (long)x.Attribute("id"), ExternalId = (string)x.Attribute("externalId") } });
                return e;
            });
        }

        public Task AddAsync(long id, RealEstate realEstate)
        {
            return Task.Run(() =>
            {
                if (!File.Exists(Datei(id))) throw IS24Connection.NichtGefunden("realestateproject", id);
                var x = XElement.Load(Datei(id));
                x.Add(new XElement("realEstateProjectEntry", new XAttribute("id", realEstate.Id), new XAttribute("externalId", realEstate.ExternalId ?? "")));
                x.Save(Datei(id));
            });
        }
    }

    public class RealEstateProjectEntries
    {
        public List<RealEstateProjectEntry> RealEstateProjectEntry { get; } = new List<RealEstateProjectEntry>();
    }

    public class RealEstateProjectEntry
    {
        public RealEstateReference Item { get; set; }
    }

    public class RealEstateReference
    {
        public long Id { get; set; }
        public string ExternalId { get; set; }
    }
}
