' Lets the invoice list control open, create, copy, cancel and mail outgoing invoices for the
' selected grid row. Each action maps the active row to an invoice: the 0-based grid ListIndex
' plus one gives the position in mARListe. Each action then opens a modal FormWindow that hosts a
' detail or mail control. Afterwards the shared flag VELLENIA.syKonstanten.gCmdRC is read to
' decide whether to refresh the list and raise Ar_LST_ARKarechnungsnr_Click, or to delete a record
' that was created in advance. Permissions come from gSec: "2" allows copy and delete, and "1"
' turns edit windows into display windows.
Imports GBO.ARListe

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree

Partial Public Class Ar_LST_ARKarechnungsnr
    Inherits System.Windows.Forms.UserControl

    ' Datatable für Daten der Grid

    ' ============================================================================
    '                   R E C O R D - F U N K T I O N E N   A U F R U F E N 
    ' ============================================================================
    Private Sub Update_Record(ByVal nModus As String)

        ' nModus selects the action: "UPD" edits the selected invoice, "NEW" starts a batch
        ' creation for the current project, and "SOFORT" creates an immediate invoice. rc is
        ' reused: it first holds the list position, then the invoice number, and at the end it is
        ' sent to the parent.
        Dim xAR As New GBO.AR
        Dim rc As Long
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' Get_AR is 1-based, so ListIndex 0 (the first row) maps to position 1.
            rc = UltraGrid1.ActiveRow.ListIndex + 1
            xAR = mARListe.Get_AR(rc)
            rc = xAR.ARKarechnungsnr
            ' Reloads the invoice by its number so the dialog gets the current stored state rather
            ' than the list snapshot.
            xAR = xAR.Read_AR(rc)
            If xAR Is Nothing Then Exit Sub
            Dim d_args As New AR_Args(xAR)

            ' Aufruf GUI-Detailfenster
            If xAR.ARKrechart <> "X" Then
                Dim Win As New FormWindow
                Dim NewDTL As New AR_DTL
                Win.Controls.Add(NewDTL)
                Call NewDTL.AR_DTL_show("", d_args)
                ' The title assignments run in order, so a later one overrides an earlier one. A
                ' booked invoice (ARKbuchkz "2") always ends with the booked display title, even
                ' when gSec is "1".
                If nModus = "UPD" Then Win.Text = "   Ändern"
                If gSec = "1" Then Win.Text = "   Anzeige"
                If nModus = "UPD" And xAR.ARKbuchkz = "2" Then Win.Text = "   Anzeige (Rechnung bereits gebucht)"
                Win.ShowDialog()
                Win.Dispose()
            Else
                Dim Win As New FormWindow
                Dim NewDTL As New AR_DTL_direkt
                Win.Controls.Add(NewDTL)
                If nModus = "SOFORT" Then Win.Text = "   Sofortrechnung"
                If nModus = "UPD" Then Win.Text = "   Ändern"
                If gSec = "1" Then Win.Text = "   Anzeige"
                If nModus = "UPD" And xAR.ARKbuchkz = "2" Then Win.Text = "   Anzeige (Rechnung bereits gebucht)"

                Call NewDTL.AR_DTL_direkt_show("", d_args)
                Win.ShowDialog()
                Win.Dispose()
            End If
        End If

        ' Batch creation is for a project. Projects with PJland "IT" or PJprojektart "M" are
        ' rejected before any record is read.
        If nModus = "NEW" Then
            Dim PR As New GBO.PROJEKT
            PR = PR.Read_PROJEKT(lARKprojektnr)
            If PR.PJland = "IT" Or PR.PJprojektart = "M" Then
                MsgBox("Für dieses Projekt ist kein Sammelabruf möglich", MsgBoxStyle.Critical, "Rechnungen erstellen")
                Exit Sub
            End If
            ' Invoice number 0 is read to build the arguments for the creation control. rc stays
            ' 0, so a later "ok" sends number 0 to the parent.
            rc = 0
            xAR = xAR.Read_AR(rc)
            Dim d_args As New AR_Args(xAR)

            Dim Win As New FormWindow
            Dim NewDTL As New AR_NEW
            Call NewDTL.AR_NEW_show("", d_args, 0, lARKprojektnr)
            Win.Controls.Add(NewDTL)
            If nModus = "NEW" Then Win.Text = "   Neuanlage"
            Win.ShowDialog()
            Win.Dispose()
        End If

        If nModus = "SOFORT" Then
            Dim PR As New GBO.PROJEKT
            ' Without a project (lARKprojektnr 0), no project is read, and the accounting circle
            ' and area are set to "0".
            If lARKprojektnr <> 0 Then
                PR = PR.Read_PROJEKT(lARKprojektnr)
            Else
                PR.PJrekreis = "0"
                PR.PJbereich = "0"
            End If
            ' The immediate invoice is given a new ID and inserted before the dialog opens, so the
            ' direct-entry control works on a stored record. If the insert fails, nothing is
            ' shown.
            xAR.ARKarechnungsnr = GBO.A_BO.GetNewRecordID("AR")
            xAR.ARKprojektnr = lARKprojektnr
            xAR.ARKrekreis = PR.PJrekreis
            xAR.ARKrechart = "X"
            xAR.ARKvertragsart = "R"
            xAR.ARKdatum = Now.Date.ToShortDateString
            xAR.ARKbenutzerfuer = VELLENIA.syKonstanten.gWinUser
            xAR.ARKuser = VELLENIA.syKonstanten.gWinUser
            xAR.ARKbereich = PR.PJbereich

            If Not xAR.Insert_AR(xAR) Then Exit Sub

            xAR = xAR.Read_AR(xAR.ARKarechnungsnr)
            Dim d_args As New AR_Args(xAR)
            Dim Win As New FormWindow
            Dim NewDTL As New AR_DTL_direkt
            Win.Controls.Add(NewDTL)
            Win.Text = "   Neu"
            Call NewDTL.AR_DTL_direkt_show("", d_args)
            Win.ShowDialog()
            Win.Dispose()
            ' When the dialog leaves gCmdRC at "exit", the record inserted above is deleted again,
            ' so a cancelled creation leaves no invoice behind.
            If VELLENIA.syKonstanten.gCmdRC = "exit" Then GBO.A_BO.Ausgangsrechnung_löschen(xAR.ARKarechnungsnr)
        End If
        ' Only an "ok" result reloads the grid for the current project and date, and then notifies
        ' the parent with invoice number rc. In the "SOFORT" branch rc is never assigned, so it is
        ' still 0 there.
        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            ' RCs refresehen / nur hierbei
            Call Ar_LST_ARKarechnungsnr_show(lARKprojektnr, lARKdatum)

            ' Interaktion mit Parentform
            xAR = New GBO.AR()
            xAR.ARKarechnungsnr = rc
            Dim rcEventArgs As New AR_Args(xAR)
            RaiseEvent Ar_LST_ARKarechnungsnr_Click(Me, rcEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Copies a selected immediate invoice and opens the copy for editing. It requires gSec "2" and
    ''' ARKrechart "X".
    ''' </summary>
    Private Sub Copy_Record()
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung AR")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim xAR As New GBO.AR
        xAR = mARListe.Get_AR(UltraGrid1.ActiveRow.ListIndex + 1)
        If xAR.ARKrechart <> "X" Then
            MsgBox("Nur Sofortrechnungen können kopiert werden", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim cAR As New GBO.AR
        ' The copy already exists as a record after this call. Both checks of gCmdRC below
        ' therefore either keep it or delete it.
        cAR = GBO.A_BO.Ausgangsrechnung_kopieren(xAR)
        ' An "exit" result right after copying skips the dialog entirely, and the copy is deleted
        ' below.
        If VELLENIA.syKonstanten.gCmdRC = "exit" Then
        Else
            Dim d_args As New AR_Args(cAR)
            Dim Win As New FormWindow
            Dim NewDTL As New AR_DTL_direkt
            Win.Controls.Add(NewDTL)
            Win.Text = "   Ändern"
            Call NewDTL.AR_DTL_direkt_show("", d_args)
            Win.ShowDialog()
            Win.Dispose()
        End If

        ' Any result other than "exit" keeps the copy and reloads the list. No parent event is
        ' raised here.
        If VELLENIA.syKonstanten.gCmdRC = "exit" Then
            GBO.A_BO.Ausgangsrechnung_löschen(cAR.ARKarechnungsnr)
        Else
            Call Ar_LST_ARKarechnungsnr_show(lARKprojektnr, lARKdatum)
        End If

    End Sub

    ' =========================================================================================================
    '                           L Ö S C H E N 
    ' =========================================================================================================
    Private Sub Delete_record()

        ' Cancelling needs permission level "2", and a booked invoice (ARKbuchkz "2") cannot be
        ' cancelled.
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung AR")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", vbCritical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim xAR As New GBO.AR
        xAR = mARListe.Get_AR(UltraGrid1.ActiveRow.ListIndex + 1)
        If xAR.ARKbuchkz = "2" Then
            MsgBox("Rechnung ist bereits gebucht", vbCritical, "Delete_Record")
            Exit Sub
        End If

        ' The Yes/No answer is stored in the shared VELLENIA.syKonstanten.rC before it is
        ' compared.
        VELLENIA.syKonstanten.rC = MsgBox("Rechnung » " & xAR.ARKarechnungsnr & " « stornieren ?", vbYesNo, "Rechnungsstorno bestätigen")
        If VELLENIA.syKonstanten.rC = vbYes Then
            Call GBO.A_BO.Ausgangsrechnung_löschen(xAR.ARKarechnungsnr)

            ' Neu Laden der Datatable mit neuer LIste
            Call Ar_LST_ARKarechnungsnr_show(lARKprojektnr, lARKdatum)

            ' INteraktion mit Parentform
            xAR.ARKarechnungsnr = 0
            ' The parent receives invoice number 0 after the deletion, because the selected
            ' invoice no longer exists.
            Dim rcEventArgs As New AR_Args(xAR)
            RaiseEvent Ar_LST_ARKarechnungsnr_Click(Me, rcEventArgs)

        End If
    End Sub

    ''' <summary>
    ''' Refreshes the open amount, paid amount and payment date of the selected grid row from the
    ''' stored invoice, without reloading the whole list.
    ''' </summary>
    Public Sub Update_AR_in_View()
        Dim pos As Long

        Dim aR As New GBO.AR
        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If
        ' pos is 1-based for mARListe, and dT rows are 0-based. ListIndex 3 gives pos 4, reads
        ' Get_AR(4) and writes dT.Rows(3).
        pos = UltraGrid1.ActiveRow.ListIndex + 1
        aR = mARListe.Get_AR(pos)
        aR = aR.Read_AR(aR.ARKarechnungsnr)
        If aR Is Nothing Then
            Exit Sub
        End If
        ' The format "#,###,##0.00" gives 1234.5 as "1,234.50" in the current culture's
        ' separators, and 0 as "0.00".
        dT.Rows(pos - 1)("offen") = Format(aR.ARKoffen, "#,###,##0.00")
        dT.Rows(pos - 1)("bezahlt") = Format(aR.ARKbezahlt, "#,###,##0.00")
        ' The payment date is cleared first and filled only when it lies after 1/1/1900, so an
        ' unset date shows as empty.
        dT.Rows(pos - 1)("Datum bezahlt") = DBNull.Value
        If aR.ARKdatbezahlt > #1/1/1900# Then dT.Rows(pos - 1)("Datum bezahlt") = Format(aR.ARKdatbezahlt, "d")

    End Sub

    ''' <summary>
    ''' Mails the selected invoice as PDF. nTO chooses the recipients, subject and mail template:
    ''' "Kunde" (customer) or "Bank".
    ''' </summary>
    Private Sub Send_Document_AR(ByVal nTO As String)
        ' Ausagngsrechnungen als Mail versenden

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Rechnung senden")
            Exit Sub
        End If

        Dim newGFAL As New GBO.GFALL
        Dim Liste As New ArrayList
        Dim ListeGF As New ArrayList
        If Not VELLENIA.syFunktionen.CHeckOutlook(False) Then Exit Sub

        ' Rechnungsdatensatz
        Dim xAR As New GBO.AR
        xAR = mARListe.Get_AR(UltraGrid1.ActiveRow.ListIndex + 1)
        Dim DateinameAR As String
        ' The attachment name is built from _ADsube, the Belegart cell and the document number. If
        ' there is no document number, the invoice date is used instead. The result then passes
        ' through CleanFileName.
        If xAR.ARKbelegnummer > "" Then DateinameAR = xAR._ADsube & "_" & UltraGrid1.ActiveRow.Cells("Belegart").Text & "_" & xAR.ARKbelegnummer
        If xAR.ARKbelegnummer = "" Then DateinameAR = xAR._ADsube & "_" & UltraGrid1.ActiveRow.Cells("Belegart").Text & "_" & xAR.ARKdatum.ToShortDateString
        DateinameAR = VELLENIA.syFunktionen.CleanFileName(DateinameAR)

        ' GF-Dokumente
        newGFAL = newGFAL.Read_GFALL(xAR.ARKgfnummer)
        If newGFAL IsNot Nothing Then
            ListeGF = GBO.A_BO.GFdok2Mail(newGFAL.GFAstoreid, "PDF", ListeGF, True, DateinameAR)
        End If
        ' If the first attachment is a PDF, AR2zugferd processes that file with the invoice data.
        ' A false result aborts the mailing before any dialog opens.
        If ListeGF.Count > 0 Then
            If ListeGF(0).STfilename.ToString.ToLower.EndsWith("pdf") Then
                If Not GBO.A_BO.AR2zugferd(xAR, ListeGF(0).STfilename) Then Exit Sub
            End If
        End If

        ' The current mouse position is stored in shared globals before the document selection
        ' dialog opens.
        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y

        Dim Listruf As New GBO.MIVILORListe
        Call Listruf.Load_MIVILOR_Liste("AR", "", "WHERE DARrechnungsnr = " & xAR.ARKarechnungsnr & " ORDER BY DARstoreid")
        ' Additional stored documents are listed by invoice number in storeid order. The selection
        ' dialog opens only if such documents exist or ARKstoreid2 is set. Each chosen document is
        ' added as a PDF under its own name, and "exit" cancels the whole mailing.
        If Listruf.Count_MIVILOR > 0 Or xAR.ARKstoreid2 > 0 Then
            Dim xStore As New Dokumente_auswählen_show(Listruf, xAR.ARKstoreid2, "Anhang Fibu")
            If VELLENIA.syKonstanten.gCmdRC = "exit" Then Exit Sub
            Dim anz As Long = xStore.xST.Count
            For i As Long = 1 To anz
                ListeGF = GBO.A_BO.GFdok2Mail(xStore.xST(i - 1).ststoreid, "PDF", ListeGF, True, "")
            Next
        End If

        ' =========================================================================================================
        If ListeGF.Count = 0 Then
            MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Rechnung senden")
            Exit Sub
        End If

        Dim xBetreff As String
        Dim VorlagenPath As String

        '_____________________________________________________________________________________________________
        If nTO = "Kunde" Then
            ' Customer mail goes to ARKadnr, plus ARKadnr2 when one is set. The subject holds the
            ' project number and name when there is a project, and otherwise the Belegart and the
            ' document number.
            Liste.Add(xAR.ARKadnr)
            If xAR.ARKadnr2 > 0 Then Liste.Add(xAR.ARKadnr2)

            If xAR.ARKprojektnr > 0 Then xBetreff = xAR.ARKprojektnr & " | " & xAR._PJname & " | Rechnung " & xAR.ARKbelegnummer
            If xAR.ARKprojektnr = 0 Then xBetreff = UltraGrid1.ActiveRow.Cells("Belegart").Text & " " & xAR.ARKbelegnummer
        End If

        '_____________________________________________________________________________________________________
        If nTO = "Bank" Then

            ' Bei Bauträger an die Bank
            If xAR.ARKvertragsart = "1" And xAR.ARKvertragsnr > 0 Then
                ' For contract type "1" with a contract number, ARKthz 0 takes the bank from the
                ' contract's first KVERTRAG_BG entry, preferring KVBadnrbankP over KVBadnrbank.
                ' Otherwise the project's PJadtreuhaender is used. In any other case the recipient
                ' list stays empty and xBetreff is not set.
                If xAR.ARKthz = 0 Then
                    Dim newKV_BG As New GBO.KVERTRAG_BG
                    newKV_BG = newKV_BG.Read_KVERTRAG_BG(xAR.ARKvertragsnr, 1)
                    If newKV_BG IsNot Nothing Then
                        If newKV_BG.KVBadnrbankP <> 0 Then
                            Liste.Add(newKV_BG.KVBadnrbankP)
                        Else
                            If newKV_BG.KVBadnrbank <> 0 Then Liste.Add(newKV_BG.KVBadnrbank)
                        End If
                    End If
                Else
                    Dim newPRC As New GBO.PROJEKT
                    newPRC = newPRC.Read_PROJEKT(xAR.ARKprojektnr)
                    If newPRC IsNot Nothing Then
                        If newPRC.PJadtreuhaender > 0 Then Liste.Add(newPRC.PJadtreuhaender)
                    End If
                End If
                Dim newKV As New GBO.Kaufvertrag_aufbereitet(xAR.ARKvertragsnr, "TH")
                xBetreff = xAR.ARKprojektnr & " | " & xAR._PJname & " | Zahlungsanforderung " & newKV.kaKäuferkurz

            End If

        End If

        '_____________________________________________________________________________________________________
        Dim codeEM As New GBO.CODE_POS
        ' Template code "EM1" is used for customer mail and "EM2" for bank mail. When no code is
        ' found, an empty CODE_POS is used, so CTPtxt1 is blank and no template path is passed.
        If nTO = "Kunde" Then codeEM = codeEM.Lade_CODE_POS("VORLAGEN", "EM1")
        If nTO = "Bank" Then codeEM = codeEM.Lade_CODE_POS("VORLAGEN", "EM2")
        If codeEM Is Nothing Then codeEM = New GBO.CODE_POS

        '_____________________________________________________________________________________________________
        If Not codeEM.CTPtxt1 = "" Then VorlagenPath = VELLENIA.syKonstanten.gDokPath & "\" & codeEM.CTPtxt1

        '_____________________________________________________________________________________________________
        Dim Win As New FormWindow
        Dim NewOnbase As New eMailversand
        Win.BringToFront()
        ' The mail control receives the recipients, attachments, subject and optional template
        ' path. It is then shown modally in its own window, which is disposed after it closes.
        NewOnbase.eMailversand_show(Me, "MAILWL", xAR.ARKprojektnr, Liste, Nothing, ListeGF, xBetreff, "MG:0",
                                    VorlagenPath, Nothing, 0, "", Nothing)
        Win.Controls.Add(NewOnbase)
        Win.Text = "   Mailversand"
        Win.BringToFront()
        Win.ShowDialog()
        Win.Dispose()

    End Sub

    ''' <summary>
    ''' Mails the selected invoice to the customer addresses. It works like Send_Document_AR, but
    ''' the main document is converted to nFormat, the subject is fixed to "Rechnung" plus _ADsube,
    ''' and no template path is passed.
    ''' </summary>
    Private Sub Send_Document(ByVal nFormat As String)
        ' Dokumente als Mail versenden

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Rechnung senden")
            Exit Sub
        End If

        Dim newGFAL As New GBO.GFALL
        Dim Empfänger As New ArrayList
        Dim Anlageneu As New ArrayList
        If Not VELLENIA.syFunktionen.CHeckOutlook(False) Then Exit Sub

        ' Rechnungsdatensatz
        Dim xAR As New GBO.AR
        xAR = mARListe.Get_AR(UltraGrid1.ActiveRow.ListIndex + 1)
        newGFAL = newGFAL.Read_GFALL(xAR.ARKgfnummer)

        Dim DateinameAR As String
        If xAR.ARKbelegnummer > "" Then DateinameAR = xAR._ADsube & "_" & UltraGrid1.ActiveRow.Cells("Belegart").Text & "_" & xAR.ARKbelegnummer
        If xAR.ARKbelegnummer = "" Then DateinameAR = xAR._ADsube & "_" & UltraGrid1.ActiveRow.Cells("Belegart").Text & "_" & xAR.ARKdatum.ToShortDateString
        DateinameAR = VELLENIA.syFunktionen.CleanFileName(DateinameAR)

        ' GF-Dokumente
        If newGFAL IsNot Nothing Then
            ' Only the main document uses nFormat, and it is processed by AR2zugferd only when the
            ' resulting file ends in "pdf". Documents chosen later are always added as PDF.
            Anlageneu = GBO.A_BO.GFdok2Mail(newGFAL.GFAstoreid, nFormat, Anlageneu, True, DateinameAR)
        End If
        If Anlageneu.Count > 0 Then
            If Anlageneu(0).STfilename.ToString.ToLower.EndsWith("pdf") Then
                If Not GBO.A_BO.AR2zugferd(xAR, Anlageneu(0).STfilename) Then Exit Sub
            End If
        End If

        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y

        Dim Listruf As New GBO.MIVILORListe
        Call Listruf.Load_MIVILOR_Liste("AR", "", "WHERE DARrechnungsnr = " & xAR.ARKarechnungsnr & " ORDER BY DARstoreid")
        If Listruf.Count_MIVILOR > 0 Or xAR.ARKstoreid2 > 0 Then
            Dim xStore As New Dokumente_auswählen_show(Listruf, xAR.ARKstoreid2, "Anhang Fibu")
            If VELLENIA.syKonstanten.gCmdRC = "exit" Then Exit Sub
            Dim anz As Long = xStore.xST.Count
            For i As Long = 1 To anz
                Anlageneu = GBO.A_BO.GFdok2Mail(xStore.xST(i - 1).ststoreid, "PDF", Anlageneu, True, "")
            Next
        End If

        If Anlageneu.Count = 0 Then
            MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Rechnung senden")
            Exit Sub
        End If

        ' ARKadnr is always added as a recipient, and ARKadnr2 only when it is greater than 0.
        Empfänger.Add(xAR.ARKadnr)
        If xAR.ARKadnr2 > 0 Then Empfänger.Add(xAR.ARKadnr2)
        Dim Win As New FormWindow
        Dim NewOnbase As New eMailversand
        Win.BringToFront()
        NewOnbase.eMailversand_show(Me, "MAILWL", xAR.ARKprojektnr, Empfänger, Nothing, Anlageneu,
                                    "Rechnung " & xAR._ADsube, "MG:0", "", Nothing, 0, "", Nothing)
        Win.Controls.Add(NewOnbase)
        Win.Text = "   Mailversand"
        Win.BringToFront()
        Win.ShowDialog()
        Win.Dispose()
    End Sub

End Class
