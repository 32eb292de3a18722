/*
 * Each test writes a mail with MsgKit, or a plain text file, into a temporary folder and reads it
 * back with OutlookMSGreader. It then checks the direction flag, the recipient list, the date and
 * the text body with its header block. xUnit creates a new instance for each test, so the
 * constructor and Dispose create and recursively delete a separate folder around every test.
 */
using System;
using System.IO;
using MsgKit;
using MsgKit.Enums;
using Xunit;

// A dropped Outlook mail becomes readable data: OutlookMSGreader on .msg files written with MsgKit.
public class OutlookMSGreaderTests : IDisposable
{
    /// <summary>
    /// The GUID in "N" format is 32 hex digits without hyphens, so every instance gets a folder of
    /// its own.
    /// </summary>
    private readonly string folder = Path.Combine(Path.GetTempPath(), "msgtests_" + Guid.NewGuid().ToString("N"));

    public OutlookMSGreaderTests() { Directory.CreateDirectory(folder); }

    public void Dispose() { Directory.Delete(folder, true); }

    private string Write(string name, Email email)
    {
        var path = Path.Combine(folder, name);
        // The Email is disposed right after Save, before the reader opens the path.
        using (email) email.Save(path);
        return path;
    }

    [Fact]
    public void SentMail_IsOutgoingWithHeaderBlockAndAllRecipients()
    {
        var sent = new DateTime(2024, 3, 5, 9, 30, 0, DateTimeKind.Utc);
        var email = new Email(new Sender("anna@firma.example", "Anna Bauer"), "Angebot Top 4", false, false, false);
        email.Recipients.AddTo("bernd@kunde.example", "Bernd Kunde");
        email.Recipients.AddCc("carla@kunde.example", "Carla Kunde");
        email.BodyText = "Sehr geehrter Herr Kunde";
        email.SentOn = sent;

        var mail = new OutlookMSGreader(Write("out.msg", email));

        Assert.Equal("Angebot Top 4", mail.Subject);
        // Without a Receiving entry the mail counts as outgoing, and Verteiler holds the To and
        // then the Cc addresses.
        Assert.Equal("O", mail.IOflag);
        Assert.Equal(new object[] { "bernd@kunde.example", "carla@kunde.example" }, mail.Verteiler.ToArray());
        // Datum is the SentOn value in local time, so 09:30 UTC is expected as 10:30 on a machine
        // at UTC+1.
        Assert.Equal(sent.ToLocalTime(), mail.Datum);
        Assert.StartsWith("Von: ", mail.TextBody);
        Assert.Contains("\r\nAn: ", mail.TextBody);
        Assert.Contains("\r\nCc: ", mail.TextBody);
        // The header lines are joined with CRLF, and a blank line separates them from the body
        // text.
        Assert.Contains("Betreff: Angebot Top 4\r\n\r\nSehr geehrter Herr Kunde", mail.TextBody);
    }

    [Fact]
    public void ReceivedMail_IsIncomingFromItsSender()
    {
        var received = new DateTime(2024, 4, 2, 14, 0, 0, DateTimeKind.Utc);
        var email = new Email(new Sender("bernd@kunde.example", "Bernd Kunde"), "Rückfrage", false, false, false);
        email.Recipients.AddTo("anna@firma.example", "Anna Bauer");
        email.Receiving = new Receiving("anna@firma.example", "Anna Bauer");
        email.BodyText = "Wann ist die Übergabe?";
        email.SentOn = received.AddMinutes(-5);
        email.ReceivedOn = received;

        var mail = new OutlookMSGreader(Write("in.msg", email));

        Assert.Equal("I", mail.IOflag);
        // For an incoming mail only the sender is listed, not the To recipient.
        Assert.Equal(new object[] { "bernd@kunde.example" }, mail.Verteiler.ToArray());
        // The expected date is ReceivedOn, not the SentOn five minutes earlier.
        Assert.Equal(received.ToLocalTime(), mail.Datum);
        // Without Cc recipients the header block has no Cc line.
        Assert.DoesNotContain("\r\nCc: ", mail.TextBody);
    }

    [Fact]
    public void UnreadableFile_IsMarkedEmpty()
    {
        var path = Path.Combine(folder, "kaputt.msg");
        File.WriteAllText(path, "no compound file");

        var mail = new OutlookMSGreader(path);

        // A file that is not an Outlook compound file does not throw; the reader marks it "Empty"
        // and leaves Verteiler empty.
        Assert.Equal("Empty", mail.IOflag);
        Assert.Empty(mail.Verteiler);
    }

    [Fact]
    public void MailWithoutSentDate_IsMarkedEmptyAndLeavesTheFileFree()
    {
        // No SentOn is set, which the reader treats as an empty mail.
        var email = new Email(new Sender("anna@firma.example", "Anna Bauer"), "Entwurf", false, false, false);
        email.Recipients.AddTo("bernd@kunde.example", "Bernd Kunde");
        var path = Write("entwurf.msg", email);

        var mail = new OutlookMSGreader(path);

        Assert.Equal("Empty", mail.IOflag);
        // Opening with FileShare.None only succeeds if the reader holds no handle on the file;
        // otherwise an IOException fails the test.
        using (new FileStream(path, FileMode.Open, FileAccess.ReadWrite, FileShare.None)) { }
    }
}
