' Applies one action to all defects selected in the grid. It can first record that action as a
' business case with a document, and afterwards it may mail the customer a closing notice built
' from an Outlook message template. Maengelupdate checks preconditions before anything is written.
' When a case number is given, it links an address, uses the first document entry's store data for
' the case, adds one link per selected defect and shows the case detail dialog. Each selected
' defect is then stamped according to the action code and saved. BodyMerge and HtmlTabZeile build
' HTML fragments, and FreimeldungPdf fills a Word template through the shared WordApp/WordDoc
' fields and exports it as a PDF.
Imports GBO.A_BO
Imports System.Security.Permissions
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports System.Threading
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Maengel_LST_MNGprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' nArt is the action code ("*F1", "*F2", "*F3", "*GW" or "*ST"). nADNRf and nADNRk are the
    ''' addresses used only for *F1 and *F2. Each selected grid row maps to a defect through
    ''' ListIndex + 1, because the defect list is 1-based while ListIndex starts at 0. Any exception
    ''' ends the whole run with one message, and Finally clears the selection in every case.
    ''' </summary>
    Private Sub Maengelupdate(ByVal nADNRf As Long, ByVal nADNRk As Long, ByVal nArt As String, ByVal nDatum As Date, ByVal nStatus As String, ByVal nGFnummer As Long)
        Dim rMNG As New GBO.MAENGEL
        Try
            ' For *F3 the action is refused as soon as one selected row shows a nonzero "RE offen"
            ' value; at that point nothing has been written yet.
            If nArt = "*F3" Then
                For Each xrow As UltraGridRow In UltraGrid1.Selected.Rows
                    If CheckDBNull(xrow.Cells("RE offen").Value, enumObjectType.VT_I8) <> 0 Then
                        MsgBox("Freigabe AG ist nicht möglich, wenn offene Rechnungen vorhanden sind.", MsgBoxStyle.OkOnly, "Mängel bearbeiten")
                        Exit Sub
                    End If
                Next
            End If
            ' A case number of zero or less skips the business case block, and only the defects
            ' are stamped.
            If nGFnummer > 0 Then
                Dim cDGFL As New GBO.DOK_GFListe
                cDGFL.Load_DOK_GF_Liste("", "WHERE DGFgfnummer = " & nGFnummer)
                ' The case is built only when at least one document entry exists for the number;
                ' otherwise the code falls through to the defect update.
                If cDGFL.Count_DOK_GF > 0 Then
                    Dim iADNR As Long
                    Dim sbez As String
                    ' Only *F1 and *F2 take an address, from nADNRf and nADNRk; the other codes
                    ' keep iADNR at 0 and differ only in the label used for the case title.
                    Select Case nArt
                        Case "*F1"
                            iADNR = nADNRf
                            sbez = "Freimeldung AN"
                        Case "*F2"
                            iADNR = nADNRk
                            sbez = "Freigabe Kunde"
                        Case "*F3"
                            iADNR = 0
                            sbez = "Freimeldung AG"
                        Case "*GW"
                            iADNR = 0
                            sbez = "Gewährleistung"
                        Case "*ST"
                            iADNR = 0
                            sbez = "Statusänderung"
                        Case Else
                    End Select
                    Dim cAD As New GBO.ADRESSE
                    cAD = cAD.Read_ADRESSE(iADNR, False)
                    ' A read that yields Nothing, as can happen for address 0, is replaced by an
                    ' empty address so that ADsube can still be read for the sort key and the
                    ' title.
                    If cAD Is Nothing Then cAD = New GBO.ADRESSE
                    If nArt = "*F2" Then GBO.A_BO.ADdsgvo_Check(cAD, False)


                    ' An address assignment with kind "P" is inserted only for a positive address
                    ' number, which in practice means *F1 or *F2.
                    If iADNR > 0 Then
                        Dim cPRKF As New GBO.GFALL_VTL
                        cPRKF.GFVgfnummer = nGFnummer
                        cPRKF.GFVadnr = iADNR
                        cPRKF.GFVprojektnr = lMNGprojektnr
                        cPRKF.GFVkvertragsnr = 0
                        cPRKF.GFVzuskennz = "P"
                        cPRKF.GFVsort = cAD.ADsube
                        cPRKF.GFVkopie = 0
                        cPRKF.Insert_GFALL_VTL(cPRKF)
                    End If

                    Dim cSTO As New GBO.MIVILOR
                    ' The store entry is read before the document entry is deleted, because its
                    ' file type and store id are still needed for the case record below.
                    cSTO = cSTO.Read_MIVILOR(cDGFL.Get_DOK_GF(1).DGFstoreid)
                    cDGFL.Get_DOK_GF(1).Delete_DOK_GF(cDGFL.Get_DOK_GF(1))

                    Dim i4 As Long = 0

                    ' One GFALL_MG link is inserted per selected defect, with kind A, B or C for
                    ' *F1, *F2 or *F3; the other codes leave GFMart unset.
                    For Each xrow As UltraGridRow In UltraGrid1.Selected.Rows
                        i4 += 1
                        rMNG = Me.mMAENGELListe.Get_MAENGEL(xrow.ListIndex + 1)
                        Dim cGFMG As New GBO.GFALL_MG
                        cGFMG.GFMgfnummer = nGFnummer
                        Select Case nArt
                            Case "*F1"
                                cGFMG.GFMart = "A"
                            Case "*F2"
                                cGFMG.GFMart = "B"
                            Case "*F3"
                                cGFMG.GFMart = "C"
                        End Select
                        cGFMG.GFMmangelid = rMNG.MNGid
                        cGFMG.Insert_GFALL_MG(cGFMG)
                    Next

                    Dim cGFA As New GBO.GFALL
                    cGFA.GFgfnummer = nGFnummer
                    cGFA.GFkategorie = "0"
                    ' The file type is compared in lower case, so "MSG" and "msg" choose the same
                    ' template number.
                    If cSTO.STfiletype.ToLower = "msg" Then
                        cGFA.GFgfvorlagenr = -2
                    Else
                        cGFA.GFgfvorlagenr = -5
                    End If
                    cGFA.GFbezeichnung = sbez & " " & cAD.ADsube
                    cGFA.GFprojektnr = lMNGprojektnr
                    ' Unit number and defect id of the case come from the first selected row only,
                    ' even when several rows are selected.
                    cGFA.GFeinheitennr = Me.mMAENGELListe.Get_MAENGEL(UltraGrid1.Selected.Rows(0).ListIndex + 1).MNGeinheitennr
                    cGFA.GFmangelId = Me.mMAENGELListe.Get_MAENGEL(UltraGrid1.Selected.Rows(0).ListIndex + 1).MNGid
                    cGFA.GFsortierung = "0"
                    cGFA.GFstatus = "PGM"
                    cGFA.GFlink = ""
                    cGFA.GFvbez = sbez
                    cGFA.GFdocs = cDGFL.Count_DOK_GF
                    cGFA.GFAart = "E"
                    cGFA.GFAvorlage = "Dokument"
                    cGFA.GFApgm = ""
                    cGFA.GFAstoreid = cSTO.STstoreid
                    cGFA.GFAjournal = -1
                    cGFA.Insert_GFALL(cGFA)

                    Dim cGFA_dtl As New GFALL_DTL
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    ' The case is read back after the insert, so the detail dialog works on the
                    ' stored record instead of the local object.
                    cGFA = cGFA.Read_GFALL(nGFnummer)
                    Dim oAdr As New GFALL_Args(cGFA)

                    Dim nfrm As New FormWindow
                    cGFA_dtl.GFALL_DTL_show("", oAdr, False)
                    nfrm.Controls.Add(cGFA_dtl)
                    nfrm.Text = "   Neuanlage"
                    nfrm.ShowDialog()
                    nfrm.Dispose()
                    ' When gCmdRC holds "exit" after the dialog closes, the new case is deleted
                    ' and the method returns before any defect is changed.
                    If gCmdRC = "exit" Then
                        Geschäftsfall_löschen(nGFnummer, 0)
                        Exit Sub
                    End If
                End If
            End If
            Dim busMeld As Boolean = False
            ' The second character of gCustOpt37 (index 1) must be "J" before *F1 offers to close
            ' the defects as well. Answering Yes sets busMeld, which adds the closing stamps and
            ' the customer mail. A gCustOpt37 shorter than two characters throws, and the outer
            ' handler reports it.
            If gCustOpt37.Substring(1, 1) = "J" And nArt = "*F1" Then
                If MsgBox("Mängel werden abgeschlossen und Email an Kunde gesendet", vbQuestion + vbYesNo, "Mängel abschliessen?") = MsgBoxResult.Yes Then
                    busMeld = True
                End If
            End If
            Dim row5 As Long
            For Each xrow As UltraGridRow In UltraGrid1.Selected.Rows
                rMNG = Me.mMAENGELListe.Get_MAENGEL(xrow.ListIndex + 1)
                Select Case nArt
                    ' Each code writes its own pair of fields: *F1 fd4/fu4, *F2 fd5/fu5, *F3
                    ' fd6/fu6 plus acceptance and erledigt = 1. *GW sets only the warranty date,
                    ' and *ST leaves the dates alone.
                    Case "*F1"
                        rMNG.MNGfd4 = nDatum
                        rMNG.MNGfu4 = gWinUser
                        If busMeld Then
                            rMNG.MNGfd6 = nDatum
                            rMNG.MNGfu6 = gWinUser
                            rMNG.MNGabnahmedatum = nDatum
                            rMNG.MNGabnahme_von = gWinUser
                            rMNG.MNGerledigt = 1
                        End If
                    Case "*F2"
                        rMNG.MNGfd5 = nDatum
                        rMNG.MNGfu5 = gWinUser
                    Case "*F3"
                        rMNG.MNGfd6 = nDatum
                        rMNG.MNGfu6 = gWinUser
                        rMNG.MNGabnahmedatum = nDatum
                        rMNG.MNGabnahme_von = gWinUser
                        rMNG.MNGerledigt = 1
                    Case "*GW"
                        rMNG.MNGgwl = nDatum
                    Case "*ST"
                Case Else
                End Select
                ' An empty nStatus keeps the current archive status; any other value overwrites it
                ' for every selected defect.
                If Len(nStatus) > 0 Then
                    rMNG.MNGarchiviert = nStatus
                End If
                rMNG.Update_MAENGEL_md(rMNG)
                ' A mail is considered only for *F3 with the first gCustOpt37 character "J", or
                ' for busMeld. The defect also needs a positive MNGadnrERL and an empty MNGmailto.
                If ((nArt = "*F3" And gCustOpt37.Substring(0, 1) = "J") Or busMeld) And rMNG.MNGadnrERL > 0 And rMNG.MNGmailto = "" Then
                    ' An empty EmailKundeAbschluss means no template is configured, and the defect
                    ' is saved without a mail.
                    If EmailKundeAbschluss = "" Then
                    Else
                        'Email-Versnd. in der Abschlusssequenz
                        Dim cMAB As New GBO.Mangel_Kontakt(rMNG)
                        Dim cAPT As New GBO.Adresse_aufbereitet(rMNG.MNGadnrERL, "P", False, True)
                        ' At least one address is required, either from the formatted contact or
                        ' from the defect's own contact.
                        If cAPT.aaEmail = "" And cMAB.EmailTo = "" Then
                            MsgBox("Keine Mailadresse für Benachrichtigung vorhanden", MsgBoxStyle.OkOnly, "Email Kunde")
                        Else
                            ' The template is opened read-only from gDokPath; its HTML body is the
                            ' only body form used.
                            Using MsM As New MsgReader.Outlook.Storage.Message(gDokPath & "\" & EmailKundeAbschluss, System.IO.FileAccess.Read)
                                If MsM.BodyHtml Is Nothing Then
                                    MsgBox("Vorlage für Email ist nicht im HTML-Format", MsgBoxStyle.OkOnly, "Mängel bearbeiten")
                                    'Nicht im HTML-Format
                                Else

                                    Dim msgMail As New System.Net.Mail.MailMessage
                                    With msgMail
                                        ' The sender is the project address. The contact's address
                                        ' goes to To, and the defect contact's To and Cc addresses
                                        ' go to CC unless they equal it. Without aaEmail the mail
                                        ' has CC recipients only.
                                        .From = New System.Net.Mail.MailAddress(rPJ.PJpwaemail)
                                        If cAPT.aaEmail <> "" Then .To.Add(New System.Net.Mail.MailAddress(cAPT.aaEmail))
                                        If cMAB.EmailTo <> "" And cAPT.aaEmail <> cMAB.EmailTo Then .CC.Add(New System.Net.Mail.MailAddress(cMAB.EmailTo))
                                        If cMAB.EmailCc <> "" And cAPT.aaEmail <> cMAB.EmailCc Then .CC.Add(New System.Net.Mail.MailAddress(cMAB.EmailCc))
                                        ' Example: with id 57 and unit "A12", the subject "Mangel
                                        ' &ID in &T" becomes "Mangel 57 in A12".
                                        .Subject = MsM.Subject.Replace("&P", rPJ.PJname).Replace("&T", rMNG.MNGeinheitennr).Replace("&ID", rMNG.MNGid).Replace("&R", LadeCodebezeichnung("RAUM", rMNG.MNGraum, "A"))
                                        ' The HTML body holds its placeholders encoded as "&amp;",
                                        ' while the subject uses the plain "&" tokens. A new token
                                        ' that shares a prefix with an existing one must be replaced
                                        ' before the shorter one.
                                        .Body = MsM.BodyHtml.Replace("&amp;ID", rMNG.MNGid).Replace("&amp;A", cAPT.aaAnrede) _
                                                .Replace("&amp;P", rPJ.PJname).Replace("&amp;T", rMNG.MNGeinheitennr) _
                                                .Replace("&amp;R", LadeCodebezeichnung("RAUM", rMNG.MNGraum, "A")).Replace("&amp;B", rMNG.MNGbeschreibung.Replace(vbNewLine, "<br>")) _
                                                .Replace("&amp;FK", rMNG.MNGfd5.ToShortDateString)
                                        .IsBodyHtml = True

                                        ' Each template attachment is copied into a memory stream
                                        ' and added inline with its ContentId, so cid references
                                        ' in the HTML body still resolve. The constructor name is
                                        ' the text after the last dot ("png" for "logo.png"), and
                                        ' the full file name is then set on the content
                                        ' disposition.
                                        For Each AttItem As MsgReader.Outlook.Storage.Attachment In MsM.Attachments
                                            Dim memory As New System.IO.MemoryStream(AttItem.Data)
                                            Dim attachment As New System.Net.Mail.Attachment(memory, AttItem.FileName.Substring(AttItem.FileName.LastIndexOf(".") + 1))
                                            attachment.ContentId = AttItem.ContentId
                                            attachment.ContentDisposition.FileName = AttItem.FileName
                                            attachment.ContentDisposition.Inline = True
                                            .Attachments.Add(attachment)
                                        Next
                                    End With

                                    Dim mailcKunde As New System.Net.Mail.SmtpClient
                                    mailcKunde.Timeout = 50000
                                    ' PARPC4.x1 holds "host|port|flag" separated by pipes, and SSL
                                    ' is on only when the third field is "J". When x3 is not
                                    ' empty, its second and third fields are the user name and
                                    ' password. The timeout of 50000 is in milliseconds, that is
                                    ' 50 seconds.
                                    mailcKunde.Host = GBO.Programmoptionen.PARPC4.x1.Split("|")(0)
                                    mailcKunde.Port = GBO.Programmoptionen.PARPC4.x1.Split("|")(1)
                                    mailcKunde.EnableSsl = IIf(GBO.Programmoptionen.PARPC4.x1.Split("|")(2) = "J", True, False)
                                    If GBO.Programmoptionen.PARPC4.x3 <> "" Then
                                        mailcKunde.Credentials = New System.Net.NetworkCredential(GBO.Programmoptionen.PARPC4.x3.Split("|")(1), GBO.Programmoptionen.PARPC4.x3.Split("|")(2))
                                    End If
                                    ' Only a sent mail marks the defect as mailed and is counted
                                    ' in row5; a failed send is reported and leaves it for a later notice.
                                    Try
                                        mailcKunde.Send(msgMail)
                                        rMNG.Update_MAENGEL_mailto(rMNG)
                                        row5 += 1
                                    Catch ex As Exception
                                        MsgBox("Fehler beim Senden Abschluss-Email " & Chr(13) & Chr(10) & ex.ToString, , "Mängel bearbeiten")
                                    End Try
                                End If
                            End Using
                        End If
                    End If
                End If
            Next
            ' The summary counts all selected rows as updated, and it adds the mail count only
            ' when at least one mail was sent.
            If row5 = 0 Then
                MsgBox(UltraGrid1.Selected.Rows.Count & " Mängel wurden aktualisiert", vbInformation, "Dokumente bearbeiten")
            Else
                MsgBox(UltraGrid1.Selected.Rows.Count & " Mängel wurden aktualisiert," & vbNewLine & row5 & " Benachrichtigungen wurden versendet", vbInformation, "Dokumente bearbeiten")
            End If
            ' The selection is cleared before the list is reloaded for the same project and
            ' supplier filter, so stale row indexes cannot be reused.
            UltraGrid1.Selected.Rows.Clear()
            Call Maengel_LST_MNGprojektnr_show(lMNGprojektnr, txtLIEF.Text)
        Catch ex As Exception
            MsgBox("Bearbeitung abgebrochen:" & vbNewLine & ex.ToString, vbCritical, "Dokumente bearbeiten")
        Finally
            UltraGrid1.Selected.Rows.Clear()
        End Try
    End Sub
    ''' <summary>
    ''' Builds a two-column table row with top-aligned cells 100 and 500 pixels wide; both values
    ''' are inserted as given, without HTML escaping.
    ''' </summary>
    Private Function HtmlTabZeile(ByVal z1 As String, ByVal z2 As String) As String
        Return "<tr><td valign=top width=100>" & z1 & "</td><td valign=top width=500>" & z2 & "</td></tr>"
    End Function

    ''' <summary>
    ''' Inserts y directly after the opening body tag of x. Example: for x "&lt;html&gt;&lt;body
    ''' class=a&gt;&lt;p&gt;1&lt;/p&gt;&lt;/body&gt;&lt;/html&gt;", "&lt;body" starts at position 7
    ''' and its "&gt;" is at 20, so the result is "&lt;html&gt;&lt;body class=a&gt;" &amp; y &amp;
    ''' "&lt;p&gt;1&lt;/p&gt;&lt;/body&gt;&lt;/html&gt;". An empty x gives y and an empty y gives x.
    ''' An x without a complete body tag gives y alone.
    ''' </summary>
    Private Function BodyMerge(ByVal x As String, ByVal y As String) As String
        Dim p0, p1 As Long
        Dim s1, s2 As String
        If x = Nothing Or Len(x) = 0 Then
            Return y
        ElseIf y = Nothing Or Len(y) = 0 Then
            Return x
        Else
            p0 = InStr(x.ToUpper, "<BODY") 'Position von "<body"
            If p0 <= 0 Then
                Return y
            Else
                ' The search for ">" starts at the body tag itself, so closing brackets of earlier
                ' tags are passed over.
                p1 = InStr(p0, x, ">", CompareMethod.Text) 'Position von ">"
                If p1 <= 0 Then
                    Return y
                Else
                    s1 = Mid(x, 1, p1)
                    s2 = Mid(x, p1 + 1)
                    Return s1 & y & s2
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Copies the Word template to the temp folder as Mangelmeldung_&lt;id&gt;.docx, fills its
    ''' bookmarks and exports Mangelmeldung_&lt;id&gt;.pdf next to it. It returns that PDF path, or
    ''' "" when Word cannot start or any step fails.
    ''' </summary>
    Private Function FreimeldungPdf(rMNG As GBO.MAENGEL, aMNG As GBO.Mangel_Kontakt, lDMG As GBO.DOK_MNGListe) As String
        Try
            Dim pdfOut As String = gTempPath & "\Mangelmeldung_" & rMNG.MNGid & ".pdf"

            Dim wordOrig As String = gDokPath & "\" & EmailUnternehmerPdf
            Dim wordOut As String = gTempPath & "\Mangelmeldung_" & rMNG.MNGid & ".docx"
            FileCopy(wordOrig, wordOut)

            Dim origProtection As Int32

            'Word starten
            Try
                ' An existing Word instance is reused; IstGeladen records whether one already
                ' existed before this call.
                If WordApp Is Nothing Then
                    WordApp = CreateObject("Word.Application")
                    IstGeladen = False
                Else
                    IstGeladen = True
                End If
            Catch ex As Exception
                Me.Cursor = System.Windows.Forms.Cursors.Default
                MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Formular Freimeldung erstellen")
                Return ""
            End Try
            Thread.Sleep(250)
            If gWinUser = "pelvetor" Then WordApp.Visible = True

            WordDoc = WordApp.Documents.Open(wordOut)
            Try
                WordDoc.ActiveWindow.View.Type = 3 'wdPrintView
            Catch ex As Exception
            End Try

            ' A protected document is unprotected so that the bookmarks can be written. Failures
            ' in setting the view, unprotecting or updating fields are ignored, and the document
            ' is filled anyway.
            Try
                origProtection = WordDoc.Protectiontype
                If origProtection > 0 Then
                    WordDoc.UnProtect()
                End If
            Catch ex As Exception
            End Try
            Try
                WordDoc.Fields.Update()
            Catch ex As Exception
            End Try

            Insert_KopfFuss()

            Word_Textmarke("Projektnummer", rPJ.PJprojektnr)
            Word_Textmarke("Projektcode", rPJ.PJkurzzeichen)
            Word_Textmarke("Projekt", rPJ.PJname)
            Word_Textmarke("MangelId", rMNG.MNGid)
            Word_Textmarke("MangelId1", rMNG.MNGid)

            Word_Textmarke("Datum", Now.ToShortDateString)
            Word_Textmarke("Top", rMNG.MNGeinheitennr)
            Word_Textmarke("Raum", LadeCodebezeichnung("RAUM", rMNG.MNGraum, "A"))
            Word_Textmarke("Beschreibung", rMNG.MNGbeschreibung.Replace(vbNewLine, " / "))

            Word_Textmarke("KontaktName", aMNG.aAD.aaNameoA)
            Word_Textmarke("KontaktTelefon", aMNG.aAD.aaTelefon)
            Word_Textmarke("KontaktEmail", aMNG.aAD.aaEmail)

            ' The deadline is 21 days after today's date, with the time part dropped.
            Word_Textmarke("Frist", DateAdd(DateInterval.Day, 21, Now.Date).ToShortDateString)
            ' Photos go into bookmarks Bild1, Bild2 and so on, in list order; the "Fotos" heading
            ' is set only when at least one photo exists.
            If lDMG.Count_DOK_MNG > 0 Then
                Word_Textmarke("FotosText", "Fotos")
                For i As Long = 1 To lDMG.Count_DOK_MNG
                    FreimeldungPdfFoto("Bild" & i, xFilePath(gFilePath & lDMG.Get_DOK_MNG(i)._STfilename))
                Next
            End If

            ' Fields are updated again after filling, so the exported PDF shows values that depend
            ' on the inserted text.
            Try
                WordDoc.Fields.Update()
            Catch ex As Exception
            End Try
            WordDoc.ExportAsFixedFormat(pdfOut, 17, False, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, True)
            ' The filled copy in the temp folder is saved and closed, and Word_Cleanup then runs
            ' with WordDoc already cleared.
            WordDoc.Save()
            WordDoc.Close(False)
            WordDoc = Nothing
            Word_Cleanup()
            Return pdfOut
        Catch ex As Exception
            MsgBox("Fehler bei der Dokumenterstellung" & vbNewLine & ex.ToString, vbCritical, "Formular Freimeldung erstellen")
            Return ""
        End Try
    End Function

End Class
