' Exports the purchase contracts selected in the grid as two semicolon-separated import files, one
' for the case and one for the names, and can mail them to the user. Export_Advokat loops over the
' selected rows, skips contracts outside projects 809 and 807, and loads prepared contract data.
' It builds the case short name, subject and memo text, then writes akten.imp and namen.imp to the
' gTHdir folder in Windows-1252. When gTHmail is "J" it sends both files as attachments over SMTP.
' Both files are rewritten for every contract, so each contract's files are mailed before the next
' iteration overwrites them.
#Region "Imports"
#End Region

Partial Public Class Kvertrag_LST_KVKvertragsnr
    Inherits System.Windows.Forms.UserControl

#Region "Declarations"
#End Region


#Region "Immo"

    Private Sub Export_Advokat()

        ' The user's email address is required even when mailing is switched off, because this
        ' check runs before the mail setting is read.
        If GBO.A_BO.gUSR.USRemail = "" Then
            MsgBox("Emailadresse in den persönlichen Optionen fehlt.", MsgBoxStyle.Critical, "Datenexport für Advokat")
            Exit Sub
        End If

        Try

            If UltraGrid1.ActiveRow Is Nothing And UltraGrid1.Selected.Rows.Count = 0 Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Datenexport für Advokat")
                Exit Sub
            End If

            ' With no explicit selection, the active row is added to the selection so the loop
            ' below covers the single-row case too. The selection is cleared again after the loop.
            If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then
                UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
            End If

            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows

                ' Get_KVERTRAG is called with the zero-based ListIndex plus one, so the list is
                ' addressed one-based here.
                Dim kv As GBO.KVERTRAG = mKVERTRAGListe.Get_KVERTRAG(row.ListIndex + 1)
                ' Only projects 809 and 807 have a client for the Advokat files.
                If kv.KVKprojektnr <> 809 And kv.KVKprojektnr <> 807 Then Continue For

                Dim kaTem As New GBO.Kaufvertrag_aufbereitet(mKVERTRAGListe.Get_KVERTRAG(row.ListIndex + 1).KVKvertragsnr, "TH")

                ' causa, betreff and memo are set only for projects 809 and 807, and the Continue
                ' For above lets no other project reach this point.
                Dim causa, betreff, memo As String

                If kv.KVKprojektnr = 809 Then
                    ' The comparison is textual, so a Baulos of "2" takes this branch and "4"
                    ' takes the else branch. Any value whose first character is 1, 2 or 3, such as
                    ' "25", also passes.
                    If kaTem.kaBaulos >= "1" And kaTem.kaBaulos <= "3" Then
                        ' Umlauts are spelled out as ae, oe and ue. For example, Baulos "2", first
                        ' name "Müller" and an empty second name give "AG2-Mueller/", and the
                        ' trailing slash is removed further down.
                        causa = ("AG" & kaTem.kaBaulos & "-" & kaTem.kaFname1 & "/" & kaTem.kaFname2).Replace("ä", "ae").Replace("ü", "ue").Replace("ö", "oe").Replace("Ä", "Ae").Replace("Ö", "Oe").Replace("Ü", "Ue")
                        betreff = String.Format("{0} Musterweg 12 Stiege {1}, Top {2} usw.", GBO.A_BO.LadeCodebezeichnung("EINHEITENART", kaTem.kaTopEinheitenart, "A"), kaTem.kaBaulos, kaTem.kaTopEinheitennr)
                        memo = String.Format("{0} Musterweg 12 Stiege {1}, Top {2}", GBO.A_BO.LadeCodebezeichnung("EINHEITENART", kaTem.kaTopEinheitenart, "A"), kaTem.kaBaulos, kaTem.kaTopEinheitennr)
                    Else
                        causa = ("AG-" & kaTem.kaFname1 & "/" & kaTem.kaFname2).Replace("ä", "ae").Replace("ü", "ue").Replace("ö", "oe").Replace("Ä", "Ae").Replace("Ö", "Oe").Replace("Ü", "Ue")
                        betreff = String.Format("{0} Musterweg 12 {1} usw.", GBO.A_BO.LadeCodebezeichnung("EINHEITENART", kaTem.kaTopEinheitenart, "A"), kaTem.kaTopEinheitennr)
                        memo = String.Format("{0} Musterweg 12 {1}", GBO.A_BO.LadeCodebezeichnung("EINHEITENART", kaTem.kaTopEinheitenart, "A"), kaTem.kaTopEinheitennr)
                    End If
                End If

                If kv.KVKprojektnr = 807 Then
                    causa = ("R-" & kaTem.kaFname1 & "/" & kaTem.kaFname2).Replace("ä", "ae").Replace("ü", "ue").Replace("ö", "oe").Replace("Ä", "Ae").Replace("Ö", "Oe").Replace("Ü", "Ue")
                    betreff = String.Format("Roomeo - Kauf {0} Top {1} usw.", GBO.A_BO.LadeCodebezeichnung("EINHEITENART", kaTem.kaTopEinheitenart, "A"), kaTem.kaTopsWListe)
                    memo = String.Format("Roomeo - Kauf {0} Top {1}", GBO.A_BO.LadeCodebezeichnung("EINHEITENART", kaTem.kaTopEinheitenart, "A"), kaTem.kaTopsWListe)
                End If

                ' A trailing slash is left when there is no second buyer and is removed here. The
                ' result is then cut to at most 20 characters.
                If causa.EndsWith("/") Then causa = causa.Substring(0, causa.Length - 1)
                If Len(causa) > 20 Then causa = causa.Substring(0, 20)
                If kv.KVKprojektnr = 809 Then
                    If kaTem.kaEMListe <> "" Then memo &= ", Einlagerungsmöglichkeit " & kaTem.kaEMListe
                    If kaTem.kaFDListe <> "" Then memo &= ", Fahrradabstellplatz " & kaTem.kaFDListe
                    If kaTem.kaTG2Liste <> "" Then memo &= ", Tiefgarageneinstellplatz " & kaTem.kaTG2Liste.Replace(vbCrLf, ", ")
                End If
                If kv.KVKprojektnr = 807 Then
                    If kaTem.kaTG2Liste <> "" Then memo &= ", Tiefgarageneinstellplatz " & kaTem.kaTG2Liste.Replace(vbCrLf, ", ")
                End If

                ' The first six fields come from the contract: number, causa, subject, memo,
                ' today's date as yyyyMMdd and the gross amount. The amount's decimal separator
                ' follows the current culture. The nine fixed values follow.
                Dim ze As String = "'" & kv.KVKvertragsnr & "';'" & causa & "';'" & betreff & "';'" & memo & "';'" & Format(Now, "yyyyMMdd") & "';'" & kv.KVKbrutto.ToString("#########.##") & "';"
                ze &= "'6';'50';'A';'IMMO';'LS';'Ja';'ds';'u';'Aktart: Immo (gelb)'"
                ' The line is built with apostrophes and then every apostrophe that delimits a
                ' field becomes a double quote. An apostrophe inside a name or address stays as
                ' it is.
                ze = Anfuehrungszeichen(ze)

                ' Passing False overwrites the file instead of appending. Code page 1252 keeps
                ' characters such as ß single-byte.
                Dim file As New IO.StreamWriter(VELLENIA.syKonstanten.gTHdir & "\akten.imp", False, System.Text.Encoding.GetEncoding(1252))
                ' The header holds no data, so every apostrophe can be replaced blindly here.
                file.WriteLine("'Anr';'Akurz';'Causa';'Betreff';'AnlagDat';'BemessungRAT';'RA';'SB';'AktivPassiv';'Feld1';'Feld3';'Feld4';'KZ1';'KZ6';'Memo'".Replace("'", Chr(34)))
                file.WriteLine(ze)
                file.Close()

                file = New IO.StreamWriter(VELLENIA.syKonstanten.gTHdir & "\namen.imp", False, System.Text.Encoding.GetEncoding(1252))
                file.WriteLine("'Anr';'Funktion';'Reihung';'Nkurz';'FirmaJN';'Titel';'TitelNach';'Vorname';'Name1';'Straße';'Int';'Plz';'Ort';'Anrede';'Kurzanrede';'Geboren';'FBNr';'SVNr';'Tel_1Nummer';'Tel_1Art';'Tel_2Nummer';'Tel_2Art';'Tel_3Nummer';'Tel_3Art';'Tel_4Nummer';'Tel_4Art';'Tel_5Nummer';'Tel_5Art';'Bank_1Iban';'Bank_1Bic'".Replace("'", Chr(34)))


                ' The client row fills only the first four columns, and its short name depends on
                ' the project.
                If kv.KVKprojektnr = 809 Then ze = "'" & kv.KVKvertragsnr & "';'Klient';'1';'Immo22Attems'"
                If kv.KVKprojektnr = 807 Then ze = "'" & kv.KVKvertragsnr & "';'Klient';'1';'RoomeoGE'"
                file.WriteLine(ze.Replace("'", Chr(34)))

                ze = "'" & kv.KVKvertragsnr & "';'Kontaktperson';'1';'PELLEVIKWien'"
                file.WriteLine(ze.Replace("'", Chr(34)))


                ' The empty Nkurz field is written as a bare ";;", which Anfuehrungszeichen leaves
                ' unquoted.
                ze = "'" & kv.KVKvertragsnr & "';'Vertragspartner';'1';;"
                ' FirmaJN is "J" only when the address type is "F".
                ze += "'" & IIf(kaTem.kaAD1.ADadtype = "F", "J", "N") & "';"
                ze += "'" & kaTem.kaTitel1vor & "';'" & kaTem.kaTitel1nach & "';'" & kaTem.kaVname1 & "';'" & kaTem.kaFname1 & "';"
                ' The country code "A" is written as "AT". Any other code passes through
                ' unchanged.
                ze += "'" & kaTem.kaStrasse & "';'" & IIf(kaTem.kaLand <> "A", kaTem.kaLand, "AT") & "';'" & kaTem.kaPLZ & "';'" & kaTem.kaOrtSolo & "';"
                ' A birth date on or before 1 January 1900 is treated as unset and written as an
                ' empty field.
                ze += "'" & kaTem.aa.aaAnredeP & "';'" & kaTem.kaAnrede1 & "';'" & IIf(kaTem.kaAD1.ADgebdatum > #1/1/1900#, Format(kaTem.kaAD1.ADgebdatum, "yyyyMMdd"), "") & "';'" & kaTem.kaAD1.ADfinummer & "';'" & kaTem.kaAD1.ADsvnr & "';"
                ze += "'" & kaTem.kaAD1.ADtelf & "';'" & IIf(kaTem.kaAD1.ADtelf <> "", "Telefon", "") & "';"
                ze += "'" & kaTem.kaAD1.ADfaxf & "';'" & IIf(kaTem.kaAD1.ADfaxf <> "", "Fax", "") & "';"
                ' Mobile 1 is preferred over mobile 2, and the "Mobil" label appears if either one
                ' is filled.
                ze += "'" & IIf(kaTem.kaAD1.ADmobil1 <> "", kaTem.kaAD1.ADmobil1, kaTem.kaAD1.ADmobil2) & "';'" & IIf(kaTem.kaAD1.ADmobil1 <> "" Or kaTem.kaAD1.ADmobil2 <> "", "Mobil", "") & "';"
                ze += "'" & kaTem.kaAD1.ADtelp & "';'" & IIf(kaTem.kaAD1.ADtelp <> "", "Privat", "") & "';"
                ze += "'" & kaTem.kaAD1.ADemail & "';'" & IIf(kaTem.kaAD1.ADemail <> "", "email", "") & "';"
                ' The bank fields come from the contract, not from the buyer, so both partner rows
                ' carry the same IBAN and BIC.
                ze += "'" & kv.KVKthiban & "';'" & kv.KVKthbic & "'"
                file.WriteLine(Anfuehrungszeichen(ze))

                ' A second partner row is written only when a second surname exists.
                If kaTem.kaFname2 <> "" Then
                    ze = "'" & kv.KVKvertragsnr & "';'Vertragspartner';'2';;"
                    ze += "'" & IIf(kaTem.kaAD2.ADadtype = "F", "J", "N") & "';"
                    ze += "'" & kaTem.kaTitel2vor & "';'" & kaTem.kaTitel2nach & "';'" & kaTem.kaVname2 & "';'" & kaTem.kaFname2 & "';"
                    ze += "'" & kaTem.kaStrasse2 & "';'" & IIf(kaTem.kaLand2 <> "A", kaTem.kaLand2, "AT") & "';'" & kaTem.kaPLZ2 & "';'" & kaTem.kaOrt2Solo & "';"
                    ze += "'" & kaTem.ab.aaAnredeP & "';'" & kaTem.kaAnrede2 & "';'" & IIf(kaTem.kaAD2.ADgebdatum > #1/1/1900#, Format(kaTem.kaAD2.ADgebdatum, "yyyyMMdd"), "") & "';'" & kaTem.kaAD2.ADfinummer & "';'" & kaTem.kaAD2.ADsvnr & "';"
                    ze += "'" & kaTem.kaAD2.ADtelf & "';'" & IIf(kaTem.kaAD2.ADtelf <> "", "Telefon", "") & "';"
                    ze += "'" & kaTem.kaAD2.ADfaxf & "';'" & IIf(kaTem.kaAD2.ADfaxf <> "", "Fax", "") & "';"
                    ze += "'" & IIf(kaTem.kaAD2.ADmobil1 <> "", kaTem.kaAD2.ADmobil1, kaTem.kaAD2.ADmobil2) & "';'" & IIf(kaTem.kaAD2.ADmobil1 <> "" Or kaTem.kaAD2.ADmobil2 <> "", "Mobil", "") & "';"
                    ze += "'" & kaTem.kaAD2.ADtelp & "';'" & IIf(kaTem.kaAD2.ADtelp <> "", "Privat", "") & "';"
                    ze += "'" & kaTem.kaAD2.ADemail & "';'" & IIf(kaTem.kaAD2.ADemail <> "", "email", "") & "';"
                    ze += "'" & kv.KVKthiban & "';'" & kv.KVKthbic & "'"
                    file.WriteLine(Anfuehrungszeichen(ze))
                End If

                file.Close()


                If VELLENIA.syKonstanten.gTHmail = "J" Then


                    Dim myMail As New System.Net.Mail.MailMessage
                    ' PARPC4.x3 is split on "|": index 0 is the sender address, and indices 1 and
                    ' 2 are the SMTP user name and password.
                    myMail.From = New System.Net.Mail.MailAddress(GBO.Programmoptionen.PARPC4.x3.Split("|"c)(0), "Pelvetor")

                    myMail.To.Add(GBO.A_BO.gUSR.USRemail)

                    If kv.KVKprojektnr = 809 Then
                        myMail.Subject = causa & " | " & String.Format("{0} Musterweg 12 Stiege {1}, Top {2}", GBO.A_BO.LadeCodebezeichnung("EINHEITENART", kaTem.kaTopEinheitenart, "A"), kaTem.kaBaulos, kaTem.kaTopEinheitennr)
                        ' String.Format has no placeholders here and just returns the joined text.
                        myMail.Body = String.Format("Musterweg 12" & vbTab & vbTab & "Stiege " & kaTem.kaBaulos)
                    End If
                    If kv.KVKprojektnr = 807 Then
                        myMail.Subject = causa & " | " & String.Format("Kauf {0} Top {1}", GBO.A_BO.LadeCodebezeichnung("EINHEITENART", kaTem.kaTopEinheitenart, "A"), kaTem.kaTopsWListe)
                        myMail.Body = String.Format("ROOMEO")
                    End If


                    ' These lines are added for every non-empty list regardless of project, so the
                    ' body can list more items than the memo in the file.
                    If kaTem.kaTopsWListe <> "" Then myMail.Body &= vbCrLf & "Wohnung/Büro" & vbTab & vbTab & vbTab & kaTem.kaTopsWListe
                    If kaTem.kaTG2Liste <> "" Then myMail.Body &= vbCrLf & "Tiefgarageneinstellplatz " & vbTab & kaTem.kaTG2Liste.Replace(vbCrLf, ", ")
                    If kaTem.kaEMListe <> "" Then myMail.Body &= vbCrLf & "Einlagerungsmöglichkeit" & vbTab & kaTem.kaEMListe
                    If kaTem.kaFDListe <> "" Then myMail.Body &= vbCrLf & "Fahrradabstellplatz" & vbTab & vbTab & kaTem.kaFDListe
                    If kaTem.ka2RListe <> "" Then myMail.Body &= vbCrLf & "Zweiradabstellplatz" & vbTab & vbTab & kaTem.ka2RListe.Replace(vbCrLf, ", ")
                    If kaTem.kaFLListe <> "" Then myMail.Body &= vbCrLf & "Lastenrad-Abstellplatz" & vbTab & vbTab & kaTem.kaFLListe.Replace(vbCrLf, ", ")
                    If kaTem.kaDGListe <> "" Then myMail.Body &= vbCrLf & "Dachgartenbeet" & vbTab & vbTab & kaTem.kaDGListe.Replace(vbCrLf, ", ")

                    myMail.BodyEncoding = System.Text.Encoding.UTF8

                    ' The attachments hold the files open until the message is disposed below.
                    ' That has to happen before the next iteration reopens the same paths for
                    ' writing.
                    myMail.Attachments.Add(New System.Net.Mail.Attachment(VELLENIA.syKonstanten.gTHdir & "\akten.imp"))
                    myMail.Attachments.Add(New System.Net.Mail.Attachment(VELLENIA.syKonstanten.gTHdir & "\namen.imp"))

                    Dim smptClient As New System.Net.Mail.SmtpClient
                    smptClient.Timeout = 50000
                    ' PARPC4.x1 is read as host|port|SSL flag, and SSL is on only for "J". A
                    ' non-numeric port makes CInt throw, which the outer Catch reports.
                    smptClient.Host = GBO.Programmoptionen.PARPC4.x1.Split("|"c)(0)
                    smptClient.Port = CInt(GBO.Programmoptionen.PARPC4.x1.Split("|"c)(1))
                    smptClient.EnableSsl = IIf(GBO.Programmoptionen.PARPC4.x1.Split("|"c)(2) = "J", True, False)
                    smptClient.Credentials = New System.Net.NetworkCredential(GBO.Programmoptionen.PARPC4.x3.Split("|"c)(1), GBO.Programmoptionen.PARPC4.x3.Split("|"c)(2))
                    ' A send failure is only shown, so the loop goes on with the next contract and
                    ' the final success message still appears.
                    Try
                        smptClient.Send(myMail)
                    Catch ex As Exception
                        MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler Email senden")
                    End Try

                    myMail.Dispose()
                    smptClient.Dispose()

                End If

            Next

            ' This clears the whole selection, including the active row added before the loop.
            UltraGrid1.Selected.Rows.Clear()

            If VELLENIA.syKonstanten.gTHmail = "J" Then
                MsgBox("Daten wurden exportiert und an " & vbCrLf & GBO.A_BO.gUSR.USRemail & " gesendet.", MsgBoxStyle.Information, "Datenexport für Advokat")
            Else
                MsgBox("Daten wurden exportiert.", MsgBoxStyle.Information, "Datenexport für Advokat")
            End If

        Catch ex As Exception
            ' Any other exception stops the whole export. Files already written stay on disk.
            MsgBox(ex.ToString, MsgBoxStyle.Information, "FEHLER - Datenexport für Advokat")
        End Try
    End Sub

    ''' <summary>
    ''' Turns an apostrophe into a double quote only at the start of the line, right after a
    ''' semicolon, right before a semicolon or at the end. For example, 'O'Brien';'x' becomes
    ''' "O'Brien";"x".
    ''' </summary>
    Private Function Anfuehrungszeichen(ByVal zeile As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(zeile, "(?<=^|;)'|'(?=;|$)", Chr(34).ToString())
    End Function

#End Region


End Class
