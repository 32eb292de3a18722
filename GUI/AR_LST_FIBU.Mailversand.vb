' Builds an e-mail with invoice documents from the rows checked in UltraGrid1 and opens it in a
' modal mail window. Send_Document_AR sends one record to its customer or bank. It picks the
' recipients, the subject and a text template from the record. Send_Document puts the documents of
' every checked row into one attachment list in the requested format. Both methods first need
' CHeckOutlook to succeed and commit pending grid edits. Both stop when A_BO.AR2zugferd returns
' False or when no attachment was gathered, and both share gMousePosX/Y and gCmdRC with the
' document picker.
Option Explicit On
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GCON.syToolbar
Imports System.Windows.Forms
Imports GBO
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Public Class AR_LST_FIBU
    Inherits System.Windows.Forms.UserControl

#Region "E-Mail Versand"

    ''' <summary>
    ''' nTO is compared only with "Kunde" and "Bank". Any other value opens the mail window with no
    ''' recipients, subject or template file.
    ''' </summary>
    Private Sub Send_Document_AR(ByVal nTO As String)
        Dim i, anzselect As Long
        Dim xGF As New GBO.GFALL
        Dim xST, xTO As New ArrayList
        Dim fn As String
        Dim xAR As AR
        Dim xSTL As MIVILORListe
        Dim vName As String
        Dim vFile As String

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Rechnung senden")
            Exit Sub
        End If

        If CHeckOutlook(False) = False Then Exit Sub

        UltraGrid1.UpdateData()

        ' Anzahl ausgewählter Datensätze ermitteln
        For i = 1 To UltraGrid1.Rows.Count
            ' The active row moves to each checked row, so with exactly one checked row it becomes
            ' the row that is sent. With none checked, the row that was already active is sent.
            If UltraGrid1.Rows(i - 1).Cells("Auswahl").Value = True Then UltraGrid1.ActiveRow = UltraGrid1.Rows(i - 1) : anzselect += 1
        Next

        ' Only more than one checked row is rejected; zero checked rows falls through to the
        ' active row.
        If anzselect > 1 Then
            MsgBox("Senden Kunde/Bank ist nur Einzelauswahl möglich", MsgBoxStyle.Critical, "Rechnung senden")
            Exit Sub
        End If

        xAR = New AR
        ' The row's zero-based ListIndex plus one selects the record in mARListe.
        xAR = mARListe.Get_AR(UltraGrid1.ActiveRow.ListIndex + 1)

        ' The attachment name joins _ADsube, the row's Belegart text and the document number.
        ' Without a number, the short date is used instead. For example, Meier, Rechnung and R-17
        ' give CleanFileName("Meier_Rechnung_R-17").
        If xAR.ARKbelegnummer > "" Then fn = CleanFileName(xAR._ADsube & "_" & UltraGrid1.ActiveRow.Cells("Belegart").Text & "_" & xAR.ARKbelegnummer)
        If xAR.ARKbelegnummer = "" Then fn = CleanFileName(xAR._ADsube & "_" & UltraGrid1.ActiveRow.Cells("Belegart").Text & "_" & xAR.ARKdatum.ToShortDateString)

        ' In die Storeablage auch ablegen
        xGF = xGF.Read_GFALL(xAR.ARKgfnummer)
        If xGF IsNot Nothing Then
            ' GFdok2Mail receives xST and returns it with the stored document appended.
            xST = A_BO.GFdok2Mail(xGF.GFAstoreid, "PDF", xST, True, fn)
        End If

        If xST.Count > 0 Then
            ' Only the first attachment is checked. If it is a PDF and AR2zugferd fails, the whole
            ' send ends here without a message.
            If xST(0).STfilename.ToString.ToLower.EndsWith("pdf") = True Then
                If A_BO.AR2zugferd(xAR, xST(0).STfilename) = False Then Exit Sub
            End If
        End If

        ' The cursor position is stored in globals before the document picker opens.
        gMousePosX = Windows.Forms.Control.MousePosition.X
        gMousePosY = Windows.Forms.Control.MousePosition.Y

        xSTL = New MIVILORListe
        ' Archived documents are looked up by the record's ARKarechnungsnr, ordered by store id.
        xSTL.Load_MIVILOR_Liste("AR", "", "WHERE DARrechnungsnr = " & xAR.ARKarechnungsnr & " ORDER BY DARstoreid")
        If xSTL.Count_MIVILOR > 0 Then
            Dim xDOK As New Dokumente_auswählen_show(xSTL, 0, "")
            ' The picker reports cancel through gCmdRC = "exit", which aborts the send.
            If gCmdRC = "exit" Then
                Exit Sub
            End If
            For i = 1 To xDOK.xST.Count
                ' Each picked document is added as a PDF with no file name override.
                xST = A_BO.GFdok2Mail(xDOK.xST(i - 1).ststoreid, "PDF", xST, True, "")
            Next
        End If

        If xST.Count = 0 Then
            MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Rechnung senden")
            Exit Sub
        End If

        ' A customer gets the primary address, plus the second address when it is positive. The
        ' subject names the project when there is one, otherwise the Belegart and the number.
        If nTO = "Kunde" Then
            xTO.Add(xAR.ARKadnr)
            If xAR.ARKadnr2 > 0 Then
                xTO.Add(xAR.ARKadnr2)
            End If
            If xAR.ARKprojektnr > 0 Then
                vName = xAR.ARKprojektnr & " | " & xAR._PJname & " | Rechnung " & xAR.ARKbelegnummer
            End If
            If xAR.ARKprojektnr = 0 Then
                vName = UltraGrid1.ActiveRow.Cells("Belegart").Text & " " & xAR.ARKbelegnummer
            End If
        End If

        If nTO = "Bank" Then
            ' Bank recipients apply only to contract type "1" with a contract number; otherwise
            ' the list and subject stay empty. With ARKthz = 0, KVBadnrbankP of contract part 1 is
            ' preferred over KVBadnrbank. Otherwise the project's PJadtreuhaender is used.
            If xAR.ARKvertragsart = "1" And xAR.ARKvertragsnr > 0 Then
                If xAR.ARKthz = 0 Then
                    Dim xVB As New KVERTRAG_BG
                    xVB = xVB.Read_KVERTRAG_BG(xAR.ARKvertragsnr, 1)
                    If xVB IsNot Nothing Then
                        If xVB.KVBadnrbankP <> 0 Then
                            xTO.Add(xVB.KVBadnrbankP)
                        ElseIf xVB.KVBadnrbank <> 0 Then
                            xTO.Add(xVB.KVBadnrbank)
                        End If
                    End If
                Else
                    Dim xP As New PROJEKT
                    xP = xP.Read_PROJEKT(xAR.ARKprojektnr)
                    If xP IsNot Nothing Then
                        If xP.PJadtreuhaender > 0 Then
                            xTO.Add(xP.PJadtreuhaender)
                        End If
                    End If
                End If

                ' The subject ends with kaKäuferkurz from the prepared purchase contract.
                Dim xKV As New Kaufvertrag_aufbereitet(xAR.ARKvertragsnr, "TH")
                vName = xAR.ARKprojektnr & " | " & xAR._PJname & " | Zahlungsanforderung " & xKV.kaKäuferkurz
            End If

        End If


        'E - Mail Vorlage lesen
        Dim xVorlage As New CODE_POS
        If nTO = "Kunde" Then
            ' The customer template is code EM1 and the bank template is EM2, both in the VORLAGEN
            ' table.
            xVorlage = xVorlage.Lade_CODE_POS("VORLAGEN", "EM1")
        End If
        If nTO = "Bank" Then
            xVorlage = xVorlage.Lade_CODE_POS("VORLAGEN", "EM2")
        End If

        ' A missing template is replaced by an empty one, so the CTPtxt1 check does not read from
        ' Nothing. An empty text leaves vFile unset.
        If xVorlage Is Nothing Then xVorlage = New CODE_POS
        If xVorlage.CTPtxt1 <> "" Then vFile = gDokPath & "\" & xVorlage.CTPtxt1
        Dim x1 As New FormWindow
        Dim x2 As New eMailversand
        x1.BringToFront()
        ' The mail control receives the project number, the recipients, the attachments, the
        ' subject and the template file path.
        x2.eMailversand_show(Me, "MAILWL", xAR.ARKprojektnr, xTO, Nothing, xST, vName, "MG:0", vFile, Nothing, 0, "", Nothing)
        x1.Controls.Add(x2)
        x1.Text = "   Mailversand"
        x1.BringToFront()
        ' The window is modal; it is disposed only after the user closes it.
        x1.ShowDialog()
        x1.Dispose()


    End Sub


    ''' <summary>
    ''' nFormat applies to the stored documents of the rows. Documents from the picker are always
    ''' added as PDF.
    ''' </summary>
    Private Sub Send_Document(ByVal nFormat As String)
        Dim i, anzselect As Long
        Dim xGF As New GBO.GFALL
        Dim xST, xTO As New ArrayList
        Dim fn As String
        Dim xAR As New AR

        If CHeckOutlook(False) = False Then Exit Sub

        Try

            UltraGrid1.UpdateData()
            ' Anzahl ausgewählter Datensätze ermitteln
            For i = 1 To UltraGrid1.Rows.Count
                ' This first pass only counts checked rows; it decides later whether the picker
                ' and the single-record subject are used.
                If UltraGrid1.Rows(i - 1).Cells("Auswahl").Value = True Then anzselect += 1
            Next

            For i = 1 To UltraGrid1.Rows.Count

                ' ====== START Wenn Rahmen markiert ======== Start
                If UltraGrid1.Rows(i - 1).Cells("Auswahl").Value = True Then

                    ' The record comes from the row's ARobjekt cell, not from mARListe.
                    xAR = UltraGrid1.Rows(i - 1).Cells("ARobjekt").Value

                    xGF = xGF.Read_GFALL(xAR.ARKgfnummer)

                    If xAR.ARKbelegnummer > "" Then fn = CleanFileName(xAR._ADsube & "_" & UltraGrid1.Rows(i - 1).Cells("Belegart").Text & "_" & xAR.ARKbelegnummer)
                    If xAR.ARKbelegnummer = "" Then fn = CleanFileName(xAR._ADsube & "_" & UltraGrid1.Rows(i - 1).Cells("Belegart").Text & "_" & xAR.ARKdatum.ToShortDateString)

                    ' In die Storeablage auch ablegen
                    Dim nFirst As Integer = xST.Count
                    If xGF IsNot Nothing Then
                            xST = A_BO.GFdok2Mail(xGF.GFAstoreid, nFormat, xST, True, fn)
                    End If

                    If xST.Count > nFirst Then
                        If xST(nFirst).STfilename.ToString.ToLower.EndsWith("pdf") = True Then
                            ' A failure leaves the method inside the Try, so no mail opens for any
                            ' row.
                            If A_BO.AR2zugferd(xAR, xST(nFirst).STfilename) = False Then Exit Sub
                        End If
                    End If

                    ' Extra archived documents are offered only when exactly one row is checked.
                    If anzselect = 1 Then
                        gMousePosX = Windows.Forms.Control.MousePosition.X
                        gMousePosY = Windows.Forms.Control.MousePosition.Y
                        Dim xSTL As New MIVILORListe
                        xSTL.Load_MIVILOR_Liste("AR", "", "WHERE DARrechnungsnr = " & xAR.ARKarechnungsnr & " ORDER BY DARstoreid")
                        If xSTL.Count_MIVILOR > 0 Then
                            Dim xDOK As New Dokumente_auswählen_show(xSTL, 0, "")
                            If gCmdRC = "exit" Then
                                Exit Sub
                            End If
                            ' A separate counter is used because i drives the outer row loop.
                            For i2 As Long = 1 To xDOK.xST.Count
                                xST = A_BO.GFdok2Mail(xDOK.xST(i2 - 1).ststoreid, "PDF", xST, True, "")
                            Next
                        End If
                    End If

                End If

                ' ====== ENDE Wenn Rahmen markiert ======== ENDE

            Next i

            If xST.Count = 0 Then
                MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Rechnungen senden")
                Exit Sub
            End If

            Dim x1 As New FormWindow
            Dim x2 As New eMailversand
            x1.BringToFront()
            ' Recipients are never filled here. A single row uses that record's project and
            ' _ADsube as the subject; several rows use txtPROJEKTNR and "Rechnungen".
            If anzselect = 1 Then
                x2.eMailversand_show(Me, "MAILWL", xAR.ARKprojektnr, xTO, Nothing, xST, "Rechnung " & xAR._ADsube, "MG:0", "", Nothing, 0, "", Nothing)
            Else
                x2.eMailversand_show(Me, "MAILWL", txtPROJEKTNR.Value, xTO, Nothing, xST, "Rechnungen", "MG:0", "", Nothing, 0, "", Nothing)
            End If
            x1.Controls.Add(x2)
            x1.Text = "   Mailversand"
            x1.BringToFront()
            x1.ShowDialog()
            x1.Dispose()

        Catch ex As Exception
            ' Any exception during collection or display is shown in full and ends the method.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Rechnungen senden")
        End Try


    End Sub

#End Region

End Class
