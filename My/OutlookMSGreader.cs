/*
 * Reads an Outlook .msg file with MsgReader's Storage.Message and flattens it into plain
 * properties: subject, a text body with German-labelled header lines, the HTML body, a date, a
 * direction flag and a list of addresses. All reading happens in the constructor that takes a file
 * path; the parameterless one only creates an empty list. The direction flag, settled first,
 * decides which timestamp is preferred and whether the list is filled from the recipients or from
 * the sender. An exception that escapes the inner handlers sets the flag to "Empty" instead of
 * propagating.
 */
using System;
using System.Collections;
using System.Diagnostics;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using MsgReader.Outlook;
using System.IO;

public class OutlookMSGreader
{

    public OutlookMSGreader()
    {
        Verteiler = new ArrayList();
    }

    public OutlookMSGreader(string nMSGfile)
    {
        Verteiler = new ArrayList();
        // Declared outside the try so the outer catch can still dispose a message that opened but
        // failed later.
        Storage.Message mail = null;

        try
        {
            mail = new Storage.Message(nMSGfile, FileAccess.Read);
            Subject = mail.Subject;
            // SentOn.Value throws when the message has no sent date, which sends control to the
            // outer catch and yields "Empty".
            TextBody = "Von: " + mail.GetEmailSender(false, false) + "\r\n" + "Gesendet: " + mail.SentOn.Value.LocalDateTime.ToLongDateString() + " | " + mail.SentOn.Value.LocalDateTime.ToLongTimeString() + "\r\n" + "An: " + mail.GetEmailRecipients(RecipientType.To, false, false) + "\r\n";
            // The Cc header line is added only when the Cc recipient string is not empty.
            if (Operators.CompareString(mail.GetEmailRecipients(RecipientType.Cc, false, false), "", false) != 0)
                TextBody = TextBody + "Cc: " + mail.GetEmailRecipients(RecipientType.Cc, false, false) + "\r\n";
            TextBody = TextBody + "Betreff: " + mail.Subject + "\r\n" + "\r\n" + mail.BodyText;
            HtmlBody = mail.BodyHtml;
            try
            {
                // Marked incoming when ReceivedBy has an email and its display name differs from
                // the sender's; mail sent from one's own mailbox has equal names and becomes "O".
                // Both comparisons run because & does not short-circuit, so a null ReceivedBy
                // throws into the header fallback below.
                if (Operators.CompareString(mail.ReceivedBy.Email, "", false) != 0 & Operators.CompareString(mail.ReceivedBy.DisplayName, mail.Sender.DisplayName, false) != 0)
                    IOflag = "I";
                else
                {
                    IOflag = "O";
                }
            }
            catch (Exception)
            {
                try
                {
                    // Fallback: a "Received:" transport header marks incoming; missing headers
                    // make Contains throw, which defaults to outgoing.
                    if (mail.TransportMessageHeaders.Contains("Received:"))
                        IOflag = "I";
                    else
                    {
                        IOflag = "O";
                    }
                }
                catch (Exception)
                {
                    IOflag = "O";
                }
            }

            string aD;
            // Diagnostic output only; failures such as Recipients[0] on a message with no
            // recipients are swallowed so they cannot change the result.
            try
            {
                Trace.WriteLine("IOflag                     = " + IOflag);
                Trace.WriteLine("Subject                    = " + mail.Subject);
                Trace.WriteLine("MSGreader: SenderEmail     = " + mail.Sender.Email.ToString());
                Trace.WriteLine("MSGreader: SenderName      = " + mail.Sender.DisplayName.ToString());
                Trace.WriteLine("MSGreader: ReceivedByName  = " + mail.ReceivedBy.DisplayName.ToString());
                Trace.WriteLine("MSGreader: ReceivedByEmail = " + mail.ReceivedBy.Email.ToString());
                Trace.WriteLine("MSGreader: RecipientsEmail = " + mail.Recipients[0].Email.ToString());
                Trace.WriteLine("MSGreader: RecipientsName  = " + mail.Recipients[0].DisplayName.ToString());
            }
            catch (Exception)
            {
            }

            // Outgoing mail prefers the sent time and lists the recipients.
            if (Operators.CompareString(IOflag, "O", false) == 0)
            {
                try
                {
                    Datum = mail.SentOn.Value.LocalDateTime;
                    // A date before 1 Jan 2000 is treated as unset, so the next timestamp is
                    // tried; e.g. a sent time of 1601-01-01 falls through to ReceivedOn.
                    if (DateTime.Compare(Datum, new DateTime(2000, 01, 01)) < 0)
                        Datum = mail.ReceivedOn.Value.LocalDateTime;

                    if (DateTime.Compare(Datum, new DateTime(2000, 01, 01)) < 0)
                        Datum = mail.CreationTime.Value.LocalDateTime;
                }
                catch (Exception)
                {
                    // If CreationTime is also null this throws out to the outer catch.
                    Datum = mail.CreationTime.Value.LocalDateTime;
                }

                // Each recipient is handled in its own try, so one bad entry skips only that
                // address; apostrophes are stripped and empty addresses are not added.
                for (int i = 0; i < mail.Recipients.Count; i++)
                {
                    try
                    {
                        aD = mail.Recipients[i].Email;
                        if (Strings.Len(aD) > 0)
                            aD = aD.Replace("'", "");
                        if (Strings.Len(aD) > 0)
                            Verteiler.Add(aD);
                    }
                    catch (Exception)
                    {
                    }
                }
            }
            else
            {
                // Incoming mail prefers the received time and records only the sender.
                try
                {
                    Datum = mail.ReceivedOn.Value.LocalDateTime;
                    if (DateTime.Compare(Datum, new DateTime(2000, 01, 01)) < 0)
                        Datum = mail.SentOn.Value.LocalDateTime;

                    if (DateTime.Compare(Datum, new DateTime(2000, 01, 01)) < 0)
                        Datum = mail.CreationTime.Value.LocalDateTime;
                }
                catch (Exception)
                {
                    Datum = mail.CreationTime.Value.LocalDateTime;
                }

                try
                {
                    // Falls back to the display name when the sender has no email, giving at most
                    // one entry.
                    aD = mail.Sender.Email;
                    if (Strings.Len(aD) == 0)
                        aD = mail.Sender.DisplayName;
                    if (Strings.Len(aD) > 0)
                        aD = aD.Replace("'", "");
                    if (Strings.Len(aD) > 0)
                        Verteiler.Add(aD);
                }
                catch (Exception)
                {
                }
            }

            mail.Dispose();
        }
        catch (Exception)
        {
            // Properties assigned before the failure keep their values.
            IOflag = "Empty";
            if (mail != null)
                mail.Dispose();
        }
    }

    [System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)]
    string _IOflag;

    /// <summary>
    /// Holds "I", "O" or "Empty" after the path constructor; stays null after the parameterless
    /// one.
    /// </summary>
    public string IOflag
    {
        get
        {
            return _IOflag;
        }
        set
        {
            _IOflag = value;
        }
    }

    [System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)]
    ArrayList _Verteiler;

    /// <summary>
    /// Contains string addresses, or for incoming mail possibly a sender display name.
    /// </summary>
    public ArrayList Verteiler
    {
        get
        {
            return _Verteiler;
        }
        set
        {
            _Verteiler = value;
        }
    }

    [System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)]
    string _TextBody;

    public string TextBody
    {
        get
        {
            return _TextBody;
        }
        set
        {
            _TextBody = value;
        }
    }

    [System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)]
    DateTime _Datum;

    /// <summary>
    /// Stays DateTime.MinValue if no timestamp was ever assigned.
    /// </summary>
    public DateTime Datum
    {
        get
        {
            return _Datum;
        }
        set
        {
            _Datum = value;
        }
    }

    [System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)]
    string _HtmlBody;

    public string HtmlBody
    {
        get
        {
            return _HtmlBody;
        }
        set
        {
            _HtmlBody = value;
        }
    }

    [System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)]
    string _Subject;

    public string Subject
    {
        get
        {
            return _Subject;
        }
        set
        {
            _Subject = value;
        }
    }
}
