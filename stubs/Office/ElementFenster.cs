// Stands in for Outlook's item window (an inspector): the item's fields by its kind. A new mail is sent, any other
// item saved; a mail that was received or sent is only read, with the host's ribbon tabs for reading mail if it has any.
// The stand-in shows it for a displayed item when no host shows the inspector itself (NewInspector).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Ol = Microsoft.Office.Interop.Outlook;

namespace OfficeHosts
{
    public class ElementFenster : Form
    {
        // Property:Label of the fields that Outlook's form of each kind shows
        static readonly Dictionary<Type, string[]> Felder = new Dictionary<Type, string[]>
        {
            { typeof(OutlookMailItem), new[] { "SenderName:Von", "To:An", "CC:Cc", "Subject:Betreff", "Body:Text" } },
            { typeof(OutlookReportItem), new[] { "Subject:Betreff", "Body:Text" } },
            { typeof(OutlookAppointmentItem), new[] { "Subject:Betreff", "Location:Ort", "Start:Beginn", "End:Ende", "Body:Text" } },
            { typeof(OutlookTaskItem), new[] { "Subject:Betreff", "DueDate:Fällig", "Complete:Erledigt", "Body:Text" } },
            { typeof(OutlookContactItem), new[] { "Title:Anrede", "FirstName:Vorname", "LastName:Nachname", "CompanyName:Firma", "Email1Address:E-Mail",
                "BusinessTelephoneNumber:Telefon", "MobileTelephoneNumber:Mobil", "BusinessAddressStreet:Straße", "BusinessAddressPostalCode:PLZ",
                "BusinessAddressCity:Ort", "BusinessAddressCountry:Land", "Body:Notizen" } },
        };

        readonly OutlookItem element;
        readonly List<KeyValuePair<PropertyInfo, Control>> felder = new List<KeyValuePair<PropertyInfo, Control>>();

        public ElementFenster(OutlookInspector inspector, Action<ToolStrip> lesebänder = null)
        {
            element = (OutlookItem)inspector.CurrentItem;
            var mail = element as OutlookMailItem;
            bool lesen = mail != null && (mail.Sent || mail.ReceivedTime.Year < 4000) || element is OutlookReportItem;
            var titel = element is OutlookContactItem k ? k.FullName : element.Subject;
            Text = (string.IsNullOrEmpty(titel) ? "Unbenannt" : titel) + " - " + element.MessageClass;
            Size = new Size(640, 520);

            var tabelle = new TableLayoutPanel { Dock = DockStyle.Fill, ColumnCount = 2, AutoScroll = true, Padding = new Padding(6) };
            tabelle.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 90));
            tabelle.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 100));
            // Only this fixed list of fields is shown, each as a text box, date picker or check
            // box; Outlook's own forms show many more fields, with formatted text.
            foreach (var feld in Felder[element.GetType()].Select(x => x.Split(':')))
            {
                var p = element.GetType().GetProperty(feld[0]);
                bool ändern = !lesen && p.GetSetMethod() != null;
                var wert = p.GetValue(element, null);
                Control c = wert is DateTime d ? new DateTimePicker { Format = DateTimePickerFormat.Custom, CustomFormat = "dd.MM.yyyy HH:mm", Value = d, Enabled = ändern }
                          : wert is bool b ? new CheckBox { Checked = b, Enabled = ändern }
                          : new TextBox { Text = Convert.ToString(wert), ReadOnly = !ändern, Multiline = feld[0] == "Body", ScrollBars = ScrollBars.Vertical, Height = feld[0] == "Body" ? 220 : 22 };
                c.Name = feld[0];
                c.Dock = DockStyle.Fill;
                tabelle.Controls.Add(new Label { Text = feld[1], AutoSize = true, Anchor = AnchorStyles.Left });
                tabelle.Controls.Add(c);
                if (ändern) felder.Add(new KeyValuePair<PropertyInfo, Control>(p, c));
            }
            // Attachments appear only as a line of file names that cannot be opened, unlike
            // Outlook, where each can be opened from the item.
            if (element.Attachments.Count > 0)
            {
                tabelle.Controls.Add(new Label { Text = "Anlagen", AutoSize = true });
                tabelle.Controls.Add(new Label { Name = "Anlagen", AutoSize = true, Text = string.Join("; ", element.Attachments.Cast<Ol.Attachment>().Select(a => a.FileName)) });
            }
            Controls.Add(tabelle);

            if (lesen && lesebänder != null)
            {
                var band = new ToolStrip { Name = "Menüband" };
                lesebänder(band);
                if (band.Items.Count > 0) Controls.Add(band);
            }
            var leiste = new ToolStrip { Name = "Standard" };
            if (mail != null && !lesen) leiste.Items.Add(new ToolStripButton("Senden", null, Senden) { Name = "Senden" });
            else if (mail == null && !lesen) leiste.Items.Add(new ToolStripButton("Speichern && schließen", null, Speichern) { Name = "Speichern" });
            leiste.Items.Add(new ToolStripButton("Schließen", null, (s, e) => Close()) { Name = "Schließen" });
            Controls.Add(leiste);

            Activated += (s, e) => inspector.Activate();
            FormClosed += (s, e) => inspector.Close(Ol.OlInspectorClose.olDiscard);
        }

        /// <summary>Takes the changed fields into the item; a changed text of an HTML mail makes it a plain one.</summary>
        void Übernehmen()
        {
            foreach (var f in felder)
            {
                object wert = f.Value is DateTimePicker d ? d.Value : f.Value is CheckBox c ? c.Checked : f.Value.Text;
                if (Equals(wert, f.Key.GetValue(element, null))) continue;
                f.Key.SetValue(element, wert, null);
                // Outlook's editor keeps an edited HTML body in HTML, so here the changed text
                // alone decides the body format.
                if (f.Key.Name == "Body" && element is OutlookMailItem m) m.BodyFormat = Ol.OlBodyFormat.olFormatPlain;
            }
        }

        void Senden(object sender, EventArgs e)
        {
            Übernehmen();
            try
            {
                ((OutlookMailItem)element).Send();
                Close();
            }
            catch (Exception ex)
            {
                MessageBox.Show(this, ex.Message, "Outlook", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        void Speichern(object sender, EventArgs e)
        {
            Übernehmen();
            element.Save();
            Close();
        }
    }
}
