' Handlers and helpers on the address detail control. One helper turns quoted-printable escapes
' into characters. A check sends the entered employer number to a web service, shows whether it is
' on the HFU list and logs the answer. One print path exports a contact report to a text file and
' opens it. The other copies a Word template to the temp folder, fills its bookmarks from the
' form, pastes a cropped screenshot and opens the result. The Word steps share WordApp, WordDoc
' and IstGeladen: WordApp must exist before Word_Textmarke runs, and Word_Cleanup ends each run.
Imports System.Data
Imports System.Threading
Imports System.Data.SqlClient
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports System.Drawing.Printing
Imports VELLENIA


Partial Public Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Works on a copy, so the ByRef argument is left unchanged. Each escape is replaced by Chr, so
    ''' bytes map through the ANSI code page: "Gr=FC=DFe=3D1" becomes "Grüße=1".
    ''' </summary>
    Function DecodeQP(ByRef StrToDecode As String) As String
        Dim i As Integer
        Dim sTemp As String
        'LFB7 oder LFB8... Das is HEX für ÖÜÄ
        sTemp = StrToDecode
        ' Hex gives two uppercase digits for 127 to 255, so "=FC" matches Hex(252) directly.
        For i = 255 To 127 Step -1
            If InStr(1, sTemp, "=" & Hex(i)) <> 0 Then sTemp = Replace(sTemp, "=" & Hex(i), Chr(i))
        Next
        ' "=3D" is parked as a two-character marker so that the later removal of every remaining
        ' "=" cannot delete the decoded equals sign.
        If InStr(1, sTemp, "=" & Hex(&H3D)) <> 0 Then
            sTemp = Replace(sTemp, "=" & Hex(&H3D), Chr(&HFF) & Chr(&HFE))
        End If
        ' Codes 16 to 32 also have two hex digits, e.g. "=20" becomes a space.
        For i = 32 To 16 Step -1
            If InStr(1, sTemp, "=" & Hex(i)) <> 0 Then
                sTemp = Replace(sTemp, "=" & Hex(i), Chr(i))
            End If
        Next

        ' Codes below 16 have one hex digit, so a "0" is prepended: "=0A" becomes a line feed.
        For i = 15 To 0 Step -1
            If InStr(1, sTemp, "=" & "0" & Hex(i)) <> 0 Then
                sTemp = Replace(sTemp, "=" & "0" & Hex(i), Chr(i))
            End If
        Next

        'Ersetzen von Soft Line Breaks und evtl. vergessenen Sonderzeichen
        sTemp = Replace(sTemp, "=", "")
        ' Turns the marker back into "=" after stray "=" characters, such as those of soft line
        ' breaks, were removed.
        sTemp = Replace(sTemp, Chr(&HFF) & Chr(&HFE), "=")
        'Damit sollte eigentlich das ganze Zeichen gedeckt sein und der Text komplett übersetzt worden sein
        DecodeQP = sTemp
    End Function

    ''' <summary>
    ''' Sends one request with today's date and this company's UID, reads the first result entry and
    ''' shows it. The result is then logged under the address number, DGNR and Windows user. Any
    ''' exception from the service call or the log insert reaches the single handler and shows the
    ''' error text.
    ''' </summary>
    Private Sub cmdDGNRchk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDGNRchk.Click
        Try
            Dim WsAGH2 As New AGH2.DienstgeberAbfrageWS
            WsAGH2.Url = "https://www.sozialversicherung.at/agh-ws-prod/DienstgeberAbfrageWS_3_0"
            Dim ResultAGH2 As New AGH2.dtoDienstgeberAbfrageInput
            Dim DgInput() As AGH2.dtoAuftragnehmerRqDetail
            Dim DgResult() As AGH2.dtoAuftragnehmerRsDetail
            ' Arrays of one element: the service is asked about a single employer number per
            ' click.
            ReDim DgInput(0)
            ReDim DgResult(0)
            DgInput(0) = New AGH2.dtoAuftragnehmerRqDetail
            DgInput(0).dgnrAuftragnehmer = Trim(txtADdgnr.Text)
            Dim ReturnText As String
            ' Both checks run before any network call, so a missing UID or empty DGNR ends the
            ' handler with nothing logged.
            If gFirmaUid = "" Then
                MsgBox("UID-Nr. im Firmenstamm fehlt", MsgBoxStyle.Information, "Prüfen DGNR in HFU-Liste")
                Exit Sub
            End If
            If Len(txtADdgnr.Text) = 0 Then
                MsgBox("Keine DGNR eingegeben", MsgBoxStyle.Information, "Prüfen DGNR in HFU-Liste")
                Exit Sub
            End If
            ResultAGH2.uidAuftraggeber = gFirmaUid
            ResultAGH2.auftragnehmerRQ = DgInput
            ResultAGH2.stichtag = Now.Date
            DgResult = WsAGH2.dienstgeberAbfragen(ResultAGH2)
            ' Either flag "J" counts as listed. The EPU flag takes precedence in the text: both
            ' flags "J" show "JA (EPU)".
            If DgResult(0).hfuListeDgJN = "J" Or DgResult(0).hfuListeEpuJN = "J" Then
                ReturnText = "JA"
                If DgResult(0).hfuListeEpuJN = "J" Then ReturnText = "JA (EPU)"
                MsgBox("Unternehmen in HFU-Liste: " & vbTab & ReturnText & vbCrLf & vbCrLf & "DGNR: " & DgResult(0).dgnrAuftragnehmer & vbCrLf & DgResult(0).auftragnehmerName & vbCrLf & DgResult(0).auftragnehmerHauptanschrift & vbCrLf & "FN: " & DgResult(0).firmenbuchnummer, MsgBoxStyle.Information, "Prüfen DGNR in HFU-Liste")
            End If
            ' "NEIN" is given only when both flags are "N".
            If DgResult(0).hfuListeDgJN = "N" And DgResult(0).hfuListeEpuJN = "N" Then
                ReturnText = "NEIN"
                MsgBox("Unternehmen in HFU-Liste: " & vbTab & ReturnText & vbCrLf & vbCrLf & "DGNR: " & DgResult(0).dgnrAuftragnehmer & vbCrLf & DgResult(0).auftragnehmerName & vbCrLf & DgResult(0).auftragnehmerHauptanschrift & vbCrLf & "FN: " & DgResult(0).firmenbuchnummer, MsgBoxStyle.Information, "Prüfen DGNR in HFU-Liste")
            End If
            Dim DGnrLog As New GBO.DGNRLOG
            DGnrLog.DGLadnr = txtADadnr.Value
            DGnrLog.DGLdgnr = txtADdgnr.Value
            DGnrLog.DGLuser = gWinUser
            DGnrLog.DGLtime = Now
            DGnrLog.DGLresult = ReturnText
            DGnrLog.Insert_DGNRLOG(DGnrLog)
            Exit Sub
        Catch ex As Exception
            MsgBox("Bei der Kommunikation mit dem SVA-Server ist ein Fehler aufgetreten." & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Prüfen DGNR in HFU-Liste")
            Exit Sub
        End Try
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Dim Where As String
        Dim frmRepViewer As ReportViewer
        ' Address number is joined into the filter text that ReportShow applies.
        Where = "WHERE ADadnr = " & txtADadnr.Value

        ' Cursor auf Wartehase
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        frmRepViewer = New ReportViewer()
        frmRepViewer.Text = "Druck Kontaktdetails"

        ' Exports the report to a fixed file name in the temp folder, so each run replaces the
        ' previous export.
        frmRepViewer.ReportShow("", e, "Kontaktdetails", "Kontakt", "", "", Where, "", "ExportText", "", "", gTempPath & "\Pelvetor_Kontakt.txt", "")


        ' Cursor auf Normal
        Me.Cursor = System.Windows.Forms.Cursors.Default

        ' Opens the exported file after the wait cursor has been restored.
        Call P_OpenFile(gTempPath & "\Pelvetor_Kontakt.txt", "VIEW")


    End Sub

    Private Sub cmdPrintInt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintInt.Click

        Dim codePos As New GBO.CODE_POS
        ' The template file name comes from code position VORLAGEN/STI. An empty name ends the
        ' handler quietly.
        codePos = codePos.Lade_CODE_POS("VORLAGEN", "STI")
        If codePos Is Nothing Then codePos = New GBO.CODE_POS

        If codePos.CTPtxt1 = "" Then Exit Sub

        'Vorlagedokument in Temp kopieren
        Dim WordDokTemp As String = gTempPath & "\" & codePos.CTPtxt1
        Try
            ' Copies with overwrite so that the template in gDokPath is never filled itself.
            FileIO.FileSystem.CopyFile(gDokPath & "\" & codePos.CTPtxt1, WordDokTemp, True)
        Catch exCopy As Exception
            MsgBox(exCopy.ToString, MsgBoxStyle.Exclamation, "Vorlagedokument kopieren")
            Exit Sub
        End Try

        'Screen Copy Screen Canvas (30/130:715/569)
        System.Windows.Forms.SendKeys.Send("%({PRTSC})")
        System.Windows.Forms.SendKeys.Flush()
        Dim img As Bitmap = Clipboard.GetImage()
        If img Is Nothing Then
            MsgBox("Keine Bildschirmkopie in der Zwischenablage", MsgBoxStyle.Exclamation, "Bildschirmkopie")
            Exit Sub
        End If
        ' Crops 685 by 440 pixels starting at (30,130), ending at (715,570). The captured window
        ' must be at least that large.
        Dim croppedimg As Bitmap = img.Clone(New System.Drawing.Rectangle(New Point(30, 130), New Size(685, 440)), Imaging.PixelFormat.Undefined)
        Clipboard.SetImage(croppedimg)

        'Word Dokument öffnen 
        Try
            ' A Word instance already held in WordApp is reused and marked with IstGeladen, so
            ' Word_Cleanup shows it instead of quitting it.
            If WordApp Is Nothing Then
                WordApp = CreateObject("Word.Application", "")
                IstGeladen = False
            Else
                IstGeladen = True
            End If
        Catch x As Exception
            Me.Cursor = System.Windows.Forms.Cursors.Default
            MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Zahlungsfreigabe drucken")
            Exit Sub
        End Try


        Try
        Thread.Sleep(300)
        WordDoc = WordApp.Documents.Open(WordDokTemp)
        Dim benutz As New GBO.BENUTZER
        ' Lesen des aktiven Benutzers
        benutz = benutz.Read_BENUTZER(gWinUser, False)
        Word_Textmarke("Benutzer", benutz.USRname)
        Word_Textmarke("Datum", Now.ToShortDateString)
        ' Anrede, Titel and Land stay empty when no item is selected.
        Word_Textmarke("Anrede", If(txtADanrede.SelectedItem Is Nothing, "", txtADanrede.SelectedItem.DisplayText))
        Word_Textmarke("Titel", If(txtADtitel.SelectedItem Is Nothing, "", txtADtitel.SelectedItem.DisplayText))
        Word_Textmarke("Vorname", txtADvnf2.Text)
        Word_Textmarke("Familienname", txtADznf1.Text)
        Word_Textmarke("Beruf", txtADberuf.Text)
        Word_Textmarke("Bemerkungen", txtADbemerkung.Text)
        Word_Textmarke("Strasse", txtADstrasse.Text)
        Word_Textmarke("Plz", txtADplz.Text)
        Word_Textmarke("Land", If(txtADland.SelectedItem Is Nothing, "", txtADland.SelectedItem.DisplayText))
        Word_Textmarke("Ort", txtADort.Text)
        ' Without an object line: Strasse "Hauptstr. 1", Plz "1010", Ort "Wien" give "Hauptstr. 1"
        ' and "1010 Wien" on two lines, and "Hauptstr. 1, 1010 Wien" for Anschrift1z.
        If Len(txtADstrobjekt.Text) = 0 Then Word_Textmarke("Anschrift", txtADstrasse.Text & Chr(10) & txtADplz.Text & " " & txtADort.Text) ' Vbcrlf ineffektiv,chr(10) brachte Erfolg
        If Len(txtADstrobjekt.Text) = 0 Then Word_Textmarke("Anschrift1z", txtADstrasse.Text & ", " & txtADplz.Text & " " & txtADort.Text) ' Vbcrlf ineffektiv,chr(10) brachte Erfolg
        If Len(txtADstrobjekt.Text) > 0 Then Word_Textmarke("Anschrift", txtADstrasse.Text & Chr(10) & txtADstrobjekt.Text & Chr(10) & txtADplz.Text & " " & txtADort.Text) ' Vbcrlf ineffektiv,chr(10) brachte Erfolg
        If Len(txtADstrobjekt.Text) > 0 Then Word_Textmarke("Anschrift1z", txtADstrasse.Text & ", " & txtADstrobjekt.Text & ", " & txtADplz.Text & " " & txtADort.Text) ' Vbcrlf ineffektiv,chr(10) brachte Erfolg
        Word_Textmarke("Tel", txtADtelp.Text)
        Word_Textmarke("Mobil", txtADmobil1.Text)
        Word_Textmarke("TelFirma", txtADtelf.Text)
        Word_Textmarke("MobilFirma", txtADmobil2.Text)
        Word_Textmarke("eMail", txtADemail.Text)
        ' Private phone and mobile are joined with " | ", e.g. "01 234 | 0660 1". If the phone is
        ' empty, the mobile stands alone.
        Dim strTel As String = Trim(txtADtelp.Text)
        If strTel = "" Then
            strTel = Trim(txtADmobil1.Text)
        ElseIf Len(txtADmobil1.Text) > 0 Then
            strTel = strTel & " | " & Trim(txtADmobil1.Text)
        End If
        Word_Textmarke("Telefon", strTel)
        Dim strTelFa As String = Trim(txtADtelf.Text)
        If strTelFa = "" Then
            strTelFa = Trim(txtADmobil2.Text)
        ElseIf Len(txtADmobil2.Text) > 0 Then
            strTelFa = strTelFa & " | " & Trim(txtADmobil2.Text)
        End If
        Word_Textmarke("TelefonFirma", strTelFa)
        Word_Textmarke("Interessent", "")

        ' Pastes the cropped screenshot at the Word selection, which Word_Textmarke last moved
        ' onto an existing bookmark.
        WordApp.Selection.Paste()
        WordDoc.Save()
        WordDoc.Close()
        WordDoc = Nothing
        Call Word_Cleanup()
        Catch exWord As Exception
            ' On failure the copy is closed without saving, and Word is still released before the
            ' message.
            If WordDoc IsNot Nothing Then WordDoc.Close(False)
            WordDoc = Nothing
            Call Word_Cleanup()
            MsgBox(exWord.ToString, MsgBoxStyle.Critical, "Microsoft Word")
            Exit Sub
        End Try
        ' Opens the filled temp copy only after the Word session has ended.
        Call P_OpenFile(WordDokTemp, "VIEW")

        Exit Sub

    End Sub

    ''' <summary>
    ''' Quits Word only if this code started it. WordApp is cleared either way, so the next print
    ''' creates a new instance.
    ''' </summary>
    Private Sub Word_Cleanup()

        If Not IstGeladen Then
            WordApp.Quit()
        Else
            WordApp.Visible = True
        End If

        WordApp = Nothing
        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' A missing bookmark is skipped without notice. Any other error shows a message naming the
    ''' bookmark and then returns, so the remaining fields are still filled.
    ''' </summary>
    Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)

        Dim nRange As Object
        Dim nObj As Object

        Try
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Try
                    ' Selection failures are ignored because only the text replacement below is
                    ' required.
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                Catch
                End Try
            End If
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                nObj = WordApp.ActiveDocument.Bookmarks(nBookmark)
                nRange = nObj.Range
                ' Setting the text of a bookmark's range deletes the bookmark in Word. Re-adding
                ' it around the new range keeps the name in place for later writes and selections.
                nRange.Text = nText
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, nRange)
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
            Exit Sub
        End Try

    End Sub

End Class
