Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports System.Threading
Imports System.Text.RegularExpressions
Imports Infragistics.Win.UltraWinGrid

Partial Public Class GFALL_DTL : Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Converts a Word or Outlook message file to PDF by printing it to the named PDF printer. It
    ''' returns False when Word cannot be started or Outlook cannot be connected. For any other
    ''' extension nothing is printed and the result is True.
    ''' </summary>
    Private Function Doc2Pdf(ByVal nFile As String, ByVal PDFprinter As String) As Boolean

        Dim OL As Object = Nothing

        Dim DocAdapter As Object


        nFile = xFilePath(nFile)


        ' The extension is compared without regard to case, so ".DOC" or ".MSG" files are
        ' converted as well.
        If nFile.EndsWith(".doc", StringComparison.OrdinalIgnoreCase) Or nFile.EndsWith(".docx", StringComparison.OrdinalIgnoreCase) Then


            Try
            Catch ex As Exception
            Finally

            End Try

            Try
                ' IstGeladen records whether Word was already running. Word_Cleanup reads it to
                ' decide between quitting Word and only making it visible.
                If WordApp Is Nothing Then
                    WordApp = CreateObject("Word.Application")
                    IstGeladen = False
                Else
                    IstGeladen = True
                End If

            Catch ex As Exception
                MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "PDF-Konvertierung")
                Doc2Pdf = False
                Exit Function
            End Try
            Thread.Sleep(250)

            WordDoc = Nothing
            Try
                WordDoc = WordApp.Documents.Open(nFile)
                ' The active printer is switched before PrintOut so the output goes to the PDF
                ' printer instead of the default one.
                WordApp.ActivePrinter = PDFprinter
                WordDoc.PrintOut(, , 0)
            Finally
                ' The Finally runs even when opening or printing throws, so the document is closed
                ' unsaved and Word is quit while the exception still propagates.
                If WordDoc IsNot Nothing Then WordDoc.Close(False)
                WordDoc = Nothing
                WordApp.Quit()
                WordApp = Nothing
            End Try


        End If

        If nFile.EndsWith(".msg", StringComparison.OrdinalIgnoreCase) Then

            Try
                ' GetObject without a path only attaches to an Outlook that is already running; it
                ' does not start one.
                OL = GetObject(, "Outlook.Application")
            Catch ex As Exception
                MsgBox("Outlook kann nicht verbunden werden", MsgBoxStyle.Critical, "PDF-Konvertierung")
                Doc2Pdf = False
                Exit Function
            End Try

            Dim MAPI As Object = OL.GetNamespace("MAPI")
            MAPI.Logon()


            DocAdapter = OL.CreateItemFromTemplate(nFile)

            'Benutzerdefinierte Felder entfernen
            Try
                ' The count is read once at loop start and each pass removes index 1, so three
                ' properties are removed as index 1 three times. An error stops the loop and
                ' leaves the remaining properties in place.
                For i As Long = 1 To DocAdapter.Userproperties.Count
                    DocAdapter.Userproperties.Remove(1)
                Next

            Catch ex As Exception

            End Try

            DocAdapter.PrintOut()
            ' Close(1) discards changes, so removing the properties never alters the .msg file
            ' itself.
            DocAdapter.Close(1)
            DocAdapter = Nothing
            MAPI.logoff()
            MAPI = Nothing


        End If

        Doc2Pdf = True


    End Function

    ''' <summary>
    ''' Sends one mail per row of VTL from an Outlook .msg template through Redemption, after the
    ''' user confirms the recipient count. Rows need the columns eMail, Suchbegriff and Briefanrede.
    ''' </summary>
    Private Sub Serienmail(VTL As DataTable, Template As String)
        Dim rR As Long
        Dim FehlerListe As String
        Dim bad As Long
        Dim ok As Long
        Dim Outlook As Object
        Dim VorlageMail As Object = Nothing
        Dim Html As String
        Dim l As Long
        Dim MailOk As Long
        '=== Neu Emails plausibilisieren
        Dim regExPattern As String
        regExPattern = "^\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*$"
        bad = 0
        ok = 0
        FehlerListe = ""
        ' The first pass normalizes each address with MailAddress, so a display name plus address
        ' is reduced to the bare address. Invalid rows are counted and listed but stay in the
        ' table.
        For rR = 1 To VTL.Rows.Count
            Try
                VTL.Rows(rR - 1)("eMail") = (New System.Net.Mail.MailAddress(VTL.Rows(rR - 1)("eMail"))).Address
                ok = ok + 1
            Catch ex As Exception
                bad = bad + 1
                FehlerListe = FehlerListe & "-  " & VTL.Rows(rR - 1)("Suchbegriff") & " (" & VTL.Rows(rR - 1)("eMail") & ")     " & vbCrLf
            End Try
        Next
        If bad = 0 Then
            rC = MsgBox("E-Mail wird an " & ok & " Empfänger versendet", vbQuestion + vbOKCancel, "Bestätigung")
        Else
            rC = MsgBox("E-Mail wird an " & ok & " Empfänger versendet" & vbCrLf & vbCrLf & "Folgende Adressen werden wegen eines Fehlers in der Mailadresse ignoriert:" & vbCrLf & FehlerListe, vbQuestion + vbOKCancel, "Bestätigung")
        End If
        ' Cancel ends before Outlook is contacted. The counters are reset because the send phase
        ' reports its own failures.
        If rC = vbCancel Then Exit Sub

        MailOk = 0
        bad = 0
        FehlerListe = ""

        Try
Retry_Outlook:
            Try
                Outlook = GetObject(, "Outlook.Application")
            Catch ex As Exception
                ' Retry jumps back to the attach attempt, so the user can start Outlook and try
                ' again any number of times.
                rC = MsgBox("Outlook kann nicht verbunden werden - Bitte Outlook starten", vbRetryCancel, "Serienmail")
                If rC = vbRetry Then GoTo Retry_Outlook
                Exit Sub
            End Try

            Dim APPRed As Object
            Dim newR As Object
            Try
                APPRed = CreateObject("Redemption.RDOsession")
            Catch ex As Exception
                GBO.A_BO.PelvetorLog("Reg" & vbTab & "* ERROR: " & ex.ToString(), "")
                MsgBox("Redemption.dll ist nicht korrekt registriert!" & vbCrLf & vbCrLf & ex.ToString(), MsgBoxStyle.Critical, "Serienmail")
                Exit Sub
            End Try
            ' This gives the Redemption session the same logged-on MAPI session that Outlook uses,
            ' which it needs to open the template and create the messages.
            APPRed.MAPIOBJECT = Outlook.Session.MAPIOBJECT
            newR = APPRed.GetMessageFromMsgFile(Template)
            Html = newR.HTMLbody
            Trace.WriteLine("Serienmail: " & Html)
            l = 1
            For rR = 1 To VTL.Rows.Count
                ' Rows are checked again with the pattern. Non-matching rows are listed and no
                ' mail is created for them.
                If Not Regex.IsMatch(Convert.ToString(VTL.Rows(rR - 1)("eMail")), regExPattern) Then
                    bad = bad + 1
                    FehlerListe = FehlerListe & "-  " & VTL.Rows(rR - 1)("Suchbegriff") & " (" & VTL.Rows(rR - 1)("eMail") & ")     " & vbCrLf
                Else
                    ' Forward creates a new message from the template for each recipient. Its body
                    ' is always rebuilt from the unchanged Html, so replacements never carry over
                    ' between rows.
                    VorlageMail = newR.forward

                    VorlageMail.To = VTL.Rows(rR - 1)("eMail")
                    VorlageMail.HTMLBody = Html.Replace("#Anrede#", VTL.Rows(rR - 1)("Briefanrede"))
                    ' Order matters here: "#Anrede#" is replaced first. Replacing "Anrede" first
                    ' would leave the surrounding # characters in the text.
                    VorlageMail.HTMLBody = VorlageMail.HTMLbody.Replace("########", VTL.Rows(rR - 1)("Briefanrede"))
                    VorlageMail.HTMLBody = VorlageMail.HTMLbody.Replace("Anrede", VTL.Rows(rR - 1)("Briefanrede"))
                    ' Substring(4) drops the three prefix characters plus the following space, so
                    ' "WG: Info" becomes "Info".
                    If VorlageMail.subject.startswith("FW:") Or VorlageMail.subject.startswith("WG:") Then
                        VorlageMail.subject = VorlageMail.subject.substring(4)
                    End If
                    VorlageMail.Billinginformation = "GF-EMAIL"
                    VorlageMail.save

                    ' A failed send counts as an error for that row, and the loop continues with
                    ' the next one.
                    Try
                        VorlageMail.send
                        MailOk = MailOk + 1
                    Catch OutlookMessage As Exception
                        bad = bad + 1
                        FehlerListe = FehlerListe & "-  " & VTL.Rows(rR - 1)("Suchbegriff") & " (" & VTL.Rows(rR - 1)("eMail") & ")     " & vbCrLf
                    End Try
                End If
                Try
                    ' Errors here are ignored, including when no mail was created for the row.
                    Runtime.InteropServices.Marshal.ReleaseComObject(VorlageMail)
                Catch ex As Exception
                End Try
                l = l + 1
                ' l starts at 1 and grows once per row, so a collection runs after every 249 rows
                ' and l restarts at 1.
                If l = 250 Then
                    System.GC.Collect()
                    l = 1
                End If
            Next

            Outlook = Nothing

            APPRed = Nothing
            newR = Nothing
            If MailOk >= 1 Then
                MsgBox(MailOk & " Emails wurden versendet.", MsgBoxStyle.Information, "Mailversand Ergebnis")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString(), MsgBoxStyle.OkOnly, "eMail erstellen")
        End Try
    End Sub


    ''' <summary>
    ''' Quits Word only when this code started it (IstGeladen False); otherwise it leaves the user's
    ''' instance open and visible. WordApp is cleared in both cases.
    ''' </summary>
    Private Sub Word_Cleanup()
        '== Word wieder aufräumen
        If IstGeladen = False Then
            WordApp.Quit()
        Else
            WordApp.Visible = True
        End If
        WordApp = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Word_Textmarke(nBookmark As String, nText As String)

        Try

            ' Selecting the bookmark is attempted first, and any error from the selection is
            ' ignored.
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Try
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                Catch
                End Try
            End If
            'Text einsetzen
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Dim rng As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                ' Assigning Range.Text removes the bookmark in Word, so it is added again over the
                ' new range to keep it available for later fills.
                rng.Text = nText
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rng)
            End If

        Catch ex As Exception
            ' Any error is shown together with the bookmark name, and the method returns normally.
            MsgBox("Fehler bei Verarbeitung der Textmarke »" + nBookmark + "«" & vbCrLf & vbCrLf & ex.ToString(), vbInformation, "Microsoft Word")
        End Try

    End Sub

End Class
