Imports VB = Microsoft.VisualBasic

Partial Public Class TOP_DTL_MK
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Any runtime error jumps to ERR_H, which reports it and leaves the control open. A failed
    ''' insert or update also leaves it open, through Exit Sub. Every other completed path ends at
    ''' Verlassen, which closes it.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Collects one "- ..." line per failed check. Its length also tells each check whether an
        ' earlier field has already failed.
        Dim strFehler As String
        Dim tops As New GBO.TOPS
        Dim Projekt As Long
        On Error GoTo ERR_H

        If txtTOPeinheitennr.Value = "" Then   'Objektnummer zuerst
            ' Focus moves only while no error has been recorded, so the cursor lands on the first
            ' invalid field in check order: unit number, then unit type, then floor.
            If Len(strFehler) = 0 Then txtTOPeinheitennr.Focus()
            strFehler = strFehler & "- Objektnummer fehlt" & VB.vbNewLine
        End If

        If txtTOPeinheitenart.SelectedItem Is Nothing Then
            If Len(strFehler) = 0 Then txtTOPeinheitenart.Focus()
            strFehler = strFehler & "- Einheitenart ungültig" & VB.vbNewLine
        End If

        ' The SUBE field is refreshed from the selling address number before the error check, so
        ' it updates even when saving is refused.
        txtSUBE.Text = GBO.ADRESSE.GetF_ADsube(txtTOPvkadnr.Text, False)


        If txtTOPgeschoss.SelectedItem Is Nothing Then
            If Len(strFehler) = 0 Then txtTOPgeschoss.Focus()
            strFehler = strFehler & "- Geschoss ungültig" & VB.vbNewLine
        End If

        If Len(strFehler) > 0 Then
            ' With two failures the user sees the heading, a blank line, then "- Objektnummer
            ' fehlt" and "- Geschoss ungültig" on separate lines.
            strFehler = "Folgende Fehler sind aufgetreten:" & VB.vbNewLine & VB.vbNewLine & strFehler
            MsgBox(strFehler, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
        Else
            Projekt = txtTOPprojektnr.Value
            ' nEinheit is the number the user wants. aEinheit is the number the record is stored
            ' under, and the two differ only after the number was edited.
            nEinheit = txtTOPeinheitennr.Value

            If Me.Tag = "UPD" Then
                ' Loading the stored record by the old number keeps values this form does not set.
                ' For a new record, old and new number are made equal, so the rename block further
                ' down is skipped.
                tops = tops.Read_TOPS(txtTOPprojektnr.Value, aEinheit, "")
            Else
                aEinheit = txtTOPeinheitennr.Value
            End If

            '...Weitere Werte Übernehmen
            tops.TOPprojektnr = txtTOPprojektnr.Value
            ' The record is saved under the old number. An edited number is applied only later by
            ' the rename steps, after the user confirms.
            tops.TOPeinheitennr = aEinheit
            tops.TOPparifizierung = txtTOPparifizierung.Value
            tops.TOPbezeichnung = txtTOPbezeichnung.Value
            tops.TOPeinheitenart = txtTOPeinheitenart.SelectedItem.DataValue
            tops.TOPgeschoss = txtTOPgeschoss.SelectedItem.DataValue
            tops.TOPzimmer = txtTOPzimmer.Value

            tops.TOPnutzwert = txtTOPnutzwert.Value
            tops.TOPgrundbuchsanteil = txtTOPgrundbuchsanteil.Value
            tops.TOPwohnflaeche = txtTOPwohnflaeche.Value
            tops.TOPnutzflaeche = txtTOPnutzflaeche.Value
            tops.TOPterasse = txtTOPterasse.Value
            tops.TOPbalkon = txtTOPbalkon.Value
            tops.TOPloggia = txtTOPloggia.Value
            tops.TOPgarten = txtTOPgarten.Value
            tops.TOPkellerabteil = txtTOPkellerabteil.Value
            If Not txtTOPsonstflaeche.SelectedItem Is Nothing Then
                tops.TOPsonstflaeche = CType(txtTOPsonstflaeche.SelectedItem.DataValue, String)
            Else
                tops.TOPsonstflaeche = Nothing
            End If
            tops.TOPsonstige = txtTOPsonstige.Value
            tops.TOPausrichtung = txtTOPausrichtung.Value
            ' TOPausführung is not taken from the form, and an empty value, as on a new record, is
            ' stored as "0".
            If Len(tops.TOPausführung) < 1 Then tops.TOPausführung = "0"
            tops.TOPobjektart = CType(txtTOPobjektart.SelectedItem.DataValue, String)
            ' The four price inputs are shared. For any object type other than "M" they fill the
            ' sale price fields and the rent and bk fields are zeroed. For "M" the same inputs go
            ' to rent and bk, and the sale prices are zeroed. Example: with "M" and 800 in
            ' txtTOPvkpreisbrutto, TOPmieteB becomes 800 and TOPvkpreisbrutto becomes 0.
            If tops.TOPobjektart <> "M" Then   ' wenn keine Miete Verkaufpreis 
                tops.TOPmiete = 0
                tops.TOPvkpreisbrutto = txtTOPvkpreisbrutto.Value
                tops.TOPvkpreisnetto = txtTOPvkpreisnetto.Value
                tops.TOPvkISTbrutto = txtTOPvkISTbrutto.Value
                tops.TOPvkISTnetto = txtTOPvkISTnetto.Value
                tops.TOPmieteB = 0
                tops.TOPmieteN = 0
                tops.TOPbkB = 0
                tops.TOPbkN = 0
                tops.TOPmieteMwstP = 0
                tops.TOPbkMwstP = 0
            Else
                tops.TOPmiete = -1
                tops.TOPvkpreisbrutto = 0
                tops.TOPvkpreisnetto = 0
                tops.TOPvkISTbrutto = 0
                tops.TOPvkISTnetto = 0
                tops.TOPmieteB = txtTOPvkpreisbrutto.Value
                tops.TOPmieteN = txtTOPvkpreisnetto.Value
                tops.TOPbkB = txtTOPvkISTbrutto.Value
                tops.TOPbkN = txtTOPvkISTnetto.Value
                tops.TOPmieteMwstP = txtTOPmieteMwstP.Value
                tops.TOPbkMwstP = txtTOPbkMwstP.Value
            End If
            tops.TOPvkbemnetto = txtTOPvkbemnetto.Text
            tops.TOPvkbembrutto = txtTOPvkbembrutto.Text
            tops.TOPeinheitennrTG = txtTOPeinheitennrTG.Text
            tops.TOPwbf = ChkTOPwbf.Checked
            If Not txtTOPehstatus.SelectedItem Is Nothing Then
                tops.TOPehstatus = CType(txtTOPehstatus.SelectedItem.DataValue, String)
            Else
                tops.TOPehstatus = Nothing
            End If
            tops.TOPwbfB = txtTOPwbfB.Value

            tops.TOPweb = ChkTOPweb.Checked
            tops.TOPmiete = ChkTOPmiete.Checked

            tops.TOPloek = txtTOPloek.Value
            tops.TOPobjekt = txtTOPobjekt.Value
            tops.TOPobjektKurz = txtTOPobjektKurz.Value
            tops.TOPausstattung = txtTOPausstattung.Value
            tops.TOPvkadnr = txtTOPvkadnr.Value
            tops.TOPregion = txtTOPregion.SelectedItem.DataValue
            tops.TOPstrasse = txtTOPstrasse.Value
            tops.TOPhnr = txtTOPhnr.Value
            tops.TOPland = txtTOPland.SelectedItem.DataValue
            tops.TOPplz = txtTOPplz.Value
            tops.TOPort = txtTOPort.Value
            ' TOPloek ends up as " ", or as "A" when the archive box is checked.
            tops.TOPloek = " "
            If chkArchiviert.Checked = True Then tops.TOPloek = "A"
            tops.TOPhwbwert = txtTOPhwbwert.Value
            tops.TOPhwbklasse = txtTOPhwbklasse.Text

            If Me.Tag = "NEU" Then
                ' A False result ends the method without closing, so the user can correct the
                ' input and retry. The portal and rename steps run only after a successful save.
                If Not tops.Insert_TOPS(tops) Then Exit Sub
            Else  ' update 
                tops.TOPaeda = txtTOPaeda.Text
                If Not tops.Update_TOPS(tops) Then Exit Sub
            End If
            ' The portal fields saved below are refreshed from their editing copies (suffix "a")
            ' only when the Portal tab is active. On other tabs they keep the values already in
            ' them.
            If TabControl.SelectedTab.Key = "Portal" Then

                ' Builds seven J/N flags in fixed order: individual options 1 to 6, then the
                ' picture option. Example: options 1 and 3 plus the picture checked gives
                ' "JNJNNNJ".
                txtWWtext5a.Text = IIf(chkWWindiv1.Checked = True, "J", "N") & IIf(chkWWindiv2.Checked = True, "J", "N") & IIf(chkWWindiv3.Checked = True, "J", "N") & IIf(chkWWindiv4.Checked = True, "J", "N") & IIf(chkWWindiv5.Checked = True, "J", "N") & IIf(chkWWindiv6.Checked = True, "J", "N") & IIf(chkWWindivPicture.Checked = True, "J", "N")
                txtWWtext1.Text = txtWWtext1a.Text
                txtWWtext2.Text = txtWWtext2a.Text
                txtWWtext3.Text = txtWWtext3a.Text
                txtWWtext4.Text = txtWWtext4a.Text
                txtWWtext5.Text = txtWWtext5a.Text
                txtWWsort.Text = txtWWsorta.Text
            End If
            '==== Online-Portal Objektbeschreibung in TOPWWW ablegen ====
            Dim top_W As New GBO.WWW
            ' A result of Nothing is treated as "no portal record yet" and decides between insert
            ' and update below. The key uses tops.TOPeinheitennr, which is still the old number.
            top_W = top_W.Read_WWW("T", tops.TOPprojektnr, tops.TOPeinheitennr)  ' versuchen Text zu lesen

            ' A record is written only if at least one of the five texts is non-empty. If all five
            ' are empty, an existing record is left unchanged, not cleared.
            If Len(txtWWtext1.Text) > 0 Or Len(txtWWtext2.Text) > 0 Or Len(txtWWtext3.Text) > 0 Or Len(txtWWtext4.Text) > 0 Or Len(txtWWtext5.Text) > 0 Then
                If top_W Is Nothing Then ' Neu
                    top_W = New GBO.WWW
                    top_W.WWart = "T"
                    top_W.WWprojektnr = tops.TOPprojektnr
                    top_W.WWeinheitennr = tops.TOPeinheitennr
                    top_W.WWtext1 = txtWWtext1.Text
                    top_W.WWtext2 = txtWWtext2.Text
                    top_W.WWtext3 = txtWWtext3.Text
                    top_W.WWtext4 = txtWWtext4.Text
                    top_W.WWtext5 = txtWWtext5.Text
                    top_W.WWvktop = txtWWvktop.Value
                    top_W.WWvktopz = txtWWvktopz.Value
                    top_W.WWsort = txtWWsort.Value
                    top_W.WWbes = txtWWbes.Value
                    ' WWhaus is set only when a house is selected. Otherwise it keeps its default
                    ' value on insert, or its loaded value on update.
                    If Not txtWWhaus.SelectedItem Is Nothing Then top_W.WWhaus = txtWWhaus.SelectedItem.DataValue
                    top_W.WWgeol = txtWWgeol.Value
                    top_W.WWgeob = txtWWgeob.Value
                    ' Two links share one field separated by "|", so "x" and "y" give "x|y".
                    ' Without a second link, the first is stored alone with no separator.
                    If txtWWlink2.Text <> "" Then
                        top_W.WWlink = txtWWlink1.Text & "|" & txtWWlink2.Text
                    Else
                        top_W.WWlink = txtWWlink1.Text
                    End If

                    top_W.Insert_WWW(top_W)
                Else
                    top_W.WWtext1 = txtWWtext1.Text
                    top_W.WWtext2 = txtWWtext2.Text
                    top_W.WWtext3 = txtWWtext3.Text
                    top_W.WWtext4 = txtWWtext4.Text
                    top_W.WWtext5 = txtWWtext5.Text
                    top_W.WWvktop = txtWWvktop.Value
                    top_W.WWvktopz = txtWWvktopz.Value
                    top_W.WWsort = txtWWsort.Value
                    top_W.WWbes = txtWWbes.Value
                    If Not txtWWhaus.SelectedItem Is Nothing Then top_W.WWhaus = txtWWhaus.SelectedItem.DataValue
                    top_W.WWgeol = txtWWgeol.Value
                    top_W.WWgeob = txtWWgeob.Value
                    If txtWWlink2.Text <> "" Then
                        top_W.WWlink = txtWWlink1.Text & "|" & txtWWlink2.Text
                    Else
                        top_W.WWlink = txtWWlink1.Text
                    End If

                    top_W.Update_WWW(top_W)
                End If
            End If

            ' Picture and document lists are re-sorted for the portals only when they were
            ' changed.
            If Me.tBilder.DokListeUpdated = True Then
                Me.tBilder.Dokumente_Immoportale_Sort()
            End If
            If Me.tDokumente.DokListeUpdated = True Then
                Me.tDokumente.Dokumente_Immoportale_Sort()
            End If
            ' This block is reached only on an update where the entered number differs from the
            ' stored one. The unit data is already saved under the old number at this point.
            If aEinheit <> nEinheit Then
                ' Answering No skips the rename and closes the control, so the other changes stay
                ' saved under the old number.
                If MsgBox("Soll Einheit »" & aEinheit & "« in »" & nEinheit & "« geändert werden?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Einheitennummer ändern") = MsgBoxResult.No Then GoTo Verlassen

                ' A True result means the new number already exists in this project, so the rename
                ' is abandoned and the control closes.
                If GBO.TOPS.Check_TOPS(txtTOPprojektnr.Value, nEinheit) Then
                    MsgBox("Einheitennummer bereits vorhanden - Änderung nicht möglich", MsgBoxStyle.Critical, "Einheit ändern")
                    GoTo Verlassen
                End If

                GBO.A_BO.PelvetorLog("Einheit " & Projekt & "|" & aEinheit & "in " & nEinheit & " umschreiben", "RENAME")

                ' The unit number column is rewritten table by table, restricted to the project.
                ' TOPSNU is handled twice, once for its own unit column and once for
                ' TSNzugeordnet. The first call returning False jumps to Fehler, and later tables
                ' are not touched.
                If Not Einheit_umschreiben("DOK_TOP", "DTOeinheitennr", aEinheit, nEinheit, " AND DTOprojektnr = " & Projekt, False) Then GoTo Fehler
                If Not Einheit_umschreiben("GFALL", "GFeinheitennr", aEinheit, nEinheit, " AND GFprojektnr = " & Projekt, False) Then GoTo Fehler
                If Not Einheit_umschreiben("GFALL_VTL", "GFVeinheitennr", aEinheit, nEinheit, " AND GFVprojektnr = " & Projekt, False) Then GoTo Fehler
                If Not Einheit_umschreiben("KVERTRAG_TOP", "KVTeinheitennr", aEinheit, nEinheit, " AND KVTprojektnr = " & Projekt, False) Then GoTo Fehler
                If Not Einheit_umschreiben("MVERTRAG_TOP", "MVTeinheitennr", aEinheit, nEinheit, " AND MVTprojektnr = " & Projekt, False) Then GoTo Fehler
                If Not Einheit_umschreiben("MAENGEL", "MNGeinheitennr", aEinheit, nEinheit, " AND MNGprojektnr = " & Projekt, False) Then GoTo Fehler
                If Not Einheit_umschreiben("TOPS", "TOPeinheitennr", aEinheit, nEinheit, " AND TOPprojektnr = " & Projekt, False) Then GoTo Fehler
                If Not Einheit_umschreiben("TOP_STATUS", "TSTeinheitennr", aEinheit, nEinheit, " AND TSTprojektnr = " & Projekt, False) Then GoTo Fehler
                If Not Einheit_umschreiben("TOPSNU", "TSNeinheitennr", aEinheit, nEinheit, " AND TSNprojektnr = " & Projekt, False) Then GoTo Fehler
                If Not Einheit_umschreiben("TOPSNU", "TSNzugeordnet", aEinheit, nEinheit, " AND TSNprojektnr = " & Projekt, False) Then GoTo Fehler
                If Not Einheit_umschreiben("TOPZST", "TZSeinheitennr", aEinheit, nEinheit, " AND TZSprojektnr = " & Projekt, False) Then GoTo Fehler
                If Not Einheit_umschreiben("WWW", "WWeinheitennr", aEinheit, nEinheit, " AND WWprojektnr = " & Projekt, False) Then GoTo Fehler
                If Not Einheit_umschreiben("WWW_ANHANG", "WAeinheitennr", aEinheit, nEinheit, " AND WAprojektnr = " & Projekt, False) Then GoTo Fehler
                If Not Einheit_umschreiben("WIEDERVORLAGE", "TMNeinheitennr", aEinheit, nEinheit, " AND TMNprojektnr = " & Projekt, False) Then GoTo Fehler

                ' For status "4" the linked purchase contract's unit list still names the old
                ' number, so it is rebuilt. The lookup uses nEinheit because the rows were already
                ' renamed, and single quotes are doubled to keep the SQL literal intact.
                If tops.TOPehstatus = "4" Then  ' Kaufvertrag ändern
                    Dim i As Long
                    Dim KV As New GBO.KVERTRAG
                    Dim KV_TOPS As New GBO.KVERTRAG_TOPListe
                    KV_TOPS.Load_KVERTRAG_TOP_Liste("", "WHERE KVTprojektnr = " & Projekt & " AND KVTeinheitennr = '" & Replace(nEinheit, "'", "''") & "'", False)

                    If KV_TOPS.Count_KVERTRAG_TOP > 0 Then
                        ' The first matching row supplies the contract number. All units of that
                        ' contract are then reloaded, sorted by the unit type's CTPtxt3
                        ' descending, then by unit number.
                        KV = KV.Read_KVERTRAG(KV_TOPS.Get_KVERTRAG_TOP(1).KVTvertragsnr)
                        KV_TOPS.Load_KVERTRAG_TOP_Liste("", "WHERE KVTvertragsnr = " & KV.KVKvertragsnr & " ORDER BY [Abfrage CODE_POS EINHEITENART].CTPtxt3 DESC, KVTeinheitennr", True)
                        For i = 1 To KV_TOPS.Count_KVERTRAG_TOP
                            Dim TOP As New GBO.KVERTRAG_TOP
                            TOP = KV_TOPS.Get_KVERTRAG_TOP(i)

                            ' Unit numbers are joined with " | ", so units W1, W2 and G1 give "W1
                            ' | W2 | G1".
                            If i = 1 Then
                                KV.KVKtops = TOP.KVTeinheitennr
                            Else
                                KV.KVKtops = KV.KVKtops & " | " & TOP.KVTeinheitennr
                            End If
                        Next
                        ' The contract's Baulos comes from the first unit in the sorted order.
                        KV.KVKbaulos = KV_TOPS.Get_KVERTRAG_TOP(1)._TOPbaulos   ' Baulos Vertrag

                        KV.Update_KVERTRAG_Tops(KV)
                    End If
                End If

                ' The rental contract is handled the same way when TOPehstatus2 starts with "6".
                ' That value is not set here and carries whatever Read_TOPS loaded, since this
                ' block runs only on updates.
                If tops.TOPehstatus2.StartsWith("6") Then  ' Mietvertrag ändern
                    Dim i As Long
                    Dim MV As New GBO.MVERTRAG
                    Dim MV_TOPS As New GBO.MVERTRAG_TOPListe
                    MV_TOPS.Load_MVERTRAG_TOP_Liste("", "WHERE MVTprojektnr = " & Projekt & " AND MVTeinheitennr = '" & Replace(nEinheit, "'", "''") & "'")

                    If MV_TOPS.Count_MVERTRAG_TOP > 0 Then
                        MV = MV.Read_MVERTRAG(MV_TOPS.Get_MVERTRAG_TOP(1).MVTvertragsnr)
                        MV_TOPS.Load_MVERTRAG_TOP_Liste("", "WHERE MVTvertragsnr = " & MV.MVKvertragsnr & " ORDER BY [Abfrage CODE_POS EINHEITENART].CTPtxt3 DESC, MVTeinheitennr")
                        For i = 1 To MV_TOPS.Count_MVERTRAG_TOP
                            Dim TOP As New GBO.MVERTRAG_TOP
                            TOP = MV_TOPS.Get_MVERTRAG_TOP(i)

                            If i = 1 Then
                                MV.MVKtops = TOP.MVTeinheitennr
                            Else
                                MV.MVKtops = MV.MVKtops & " | " & TOP.MVTeinheitennr
                            End If
                        Next

                        MV.Update_MVERTRAG_Tops(MV)
                    End If
                End If
                ' A successful rename skips the Fehler steps.
                GoTo Verlassen
Fehler:
                ' Fehler is reached when any rename step fails. It calls every one of the 14 steps
                ' again with the last argument True, including tables that were never reached. It
                ' then falls through to Verlassen, so the control also closes with "ok" on this
                ' path.
                Einheit_umschreiben("DOK_TOP", "DTOeinheitennr", aEinheit, nEinheit, " AND DTOprojektnr = " & Projekt, True)
                Einheit_umschreiben("GFALL", "GFeinheitennr", aEinheit, nEinheit, " AND GFprojektnr = " & Projekt, True)
                Einheit_umschreiben("GFALL_VTL", "GFVeinheitennr", aEinheit, nEinheit, " AND GFVprojektnr = " & Projekt, True)
                Einheit_umschreiben("KVERTRAG_TOP", "KVTeinheitennr", aEinheit, nEinheit, " AND KVTprojektnr = " & Projekt, True)
                Einheit_umschreiben("MVERTRAG_TOP", "MVTeinheitennr", aEinheit, nEinheit, " AND MVTprojektnr = " & Projekt, True)
                Einheit_umschreiben("MAENGEL", "MNGeinheitennr", aEinheit, nEinheit, " AND MNGprojektnr = " & Projekt, True)
                Einheit_umschreiben("TOPS", "TOPeinheitennr", aEinheit, nEinheit, " AND TOPprojektnr = " & Projekt, True)
                Einheit_umschreiben("TOP_STATUS", "TSTeinheitennr", aEinheit, nEinheit, " AND TSTprojektnr = " & Projekt, True)
                Einheit_umschreiben("TOPSNU", "TSNeinheitennr", aEinheit, nEinheit, " AND TSNprojektnr = " & Projekt, True)
                Einheit_umschreiben("TOPSNU", "TSNzugeordnet", aEinheit, nEinheit, " AND TSNprojektnr = " & Projekt, True)
                Einheit_umschreiben("TOPZST", "TZSeinheitennr", aEinheit, nEinheit, " AND TZSprojektnr = " & Projekt, True)
                Einheit_umschreiben("WWW", "WWeinheitennr", aEinheit, nEinheit, " AND WWprojektnr = " & Projekt, True)
                Einheit_umschreiben("WWW_ANHANG", "WAeinheitennr", aEinheit, nEinheit, " AND WAprojektnr = " & Projekt, True)
                Einheit_umschreiben("WIEDERVORLAGE", "TMNeinheitennr", aEinheit, nEinheit, " AND TMNprojektnr = " & Projekt, True)
            End If
Verlassen:
            ' This tells the caller that the dialog ended through OK.
            VELLENIA.syKonstanten.gCmdRC = "ok"
            Me.Parent.Dispose()
        End If
        Exit Sub

ERR_H:
        ' On this path the parent is not disposed and gCmdRC is not set, so the user stays in the
        ' form after the message.
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in TOP_cmdOK_Click")
    End Sub

End Class
