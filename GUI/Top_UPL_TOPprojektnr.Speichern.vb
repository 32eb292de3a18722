' Saves an edited row of the unit grid back to the TOPS record of the current project and, when
' the unit number cell changed, rewrites that number across the related tables. Before the grid
' commits a row, the handler looks up the record by the row's original unit number, copies the
' cells into it and writes it with Update_TOPS. Only after that write succeeds does it ask whether
' to rename. On consent, and when the new number is free, Einheit_umschreiben runs table by table;
' any failure sends control to a block that calls it again for each table with its last argument
' True and cancels the row. For units with status "4", or a second status starting with "6", the
' unit list of the linked sale or rental contract is rebuilt afterwards.
Imports OleDb
Imports Microsoft.VisualBasic.CompilerServices

Partial Public Class Top_UPL_TOPprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs for each row the grid is about to commit; setting e.Cancel stops the commit, which
    ''' happens on an empty unit number, a failed save, a new number already in use or a failed
    ''' rename.
    ''' </summary>
    Private Sub UltraGrid1_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles UltraGrid1.BeforeRowUpdate
        Dim TOPS As New GBO.TOPS
        Dim sEinheit1 As String
        Dim sEinheit2 As String
        ' The value before editing is the number the database still holds, so the record is read
        ' and all renames start from it; sEinheit2 is what the user typed.
        sEinheit1 = CStr(e.Row.Cells("Einheit").OriginalValue)
        'Einheit lesen
        Try
            ' CStr throws on a DBNull cell, so a cleared unit number lands in the Catch, which
            ' refuses the row before anything is read or written.
            sEinheit2 = CStr(e.Row.Cells("Einheit").Value)
        Catch ex As Exception
            MsgBox("Einheitennummer darf nicht leer sein", vbCritical, "Einheiten verwalten")
            e.Cancel = True
            Exit Sub
        End Try
        ' Reads by project and old unit number; when no record comes back the handler leaves
        ' without cancelling, so the grid commits the row while nothing is written to the
        ' database.
        TOPS = TOPS.Read_TOPS(lTOPprojektnr, sEinheit1, "1")
        If TOPS Is Nothing Then Exit Sub
        ' *********************************************************************************************
        ' Werte in die Tabelle TOPS übertragen
        TOPS.TOPbaulos = CStr(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Baulos").Value, VELLENIA.syKonstanten.enumObjectType.A_string))
        TOPS.TOPparifizierung = CStr(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Parifiz.").Value, VELLENIA.syKonstanten.enumObjectType.A_string))
        ' An empty parification falls back to the unit number as read, which is the old number
        ' when a rename follows; the rename below then carries it to the new number.
        Dim bParifLeer As Boolean = (TOPS.TOPparifizierung = "")
        If bParifLeer Then TOPS.TOPparifizierung = TOPS.TOPeinheitennr
        TOPS.TOPeinheitenart = CStr(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Art").Value, VELLENIA.syKonstanten.enumObjectType.A_string))
        TOPS.TOPgeschoss = CStr(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Geschoss").Value, VELLENIA.syKonstanten.enumObjectType.A_string))
        TOPS.TOPausrichtung = CStr(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Ausrichtung").Value, VELLENIA.syKonstanten.enumObjectType.A_string))
        TOPS.TOPzimmer = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Zi").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        ' Nutzwert is fetched as a decimal and narrowed with CLng, which rounds half to even: 12.5
        ' gives 12, 13.5 gives 14. Übergabe further down is narrowed the same way.
        TOPS.TOPnutzwert = CLng(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Nutzwert").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPgrundbuchsanteil = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Grundbuchsanteile").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPwohnflaeche = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("WFL m²").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPnutzflaeche = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("NFL m²").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPterasse = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Terasse m²").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPterrbox = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Terr.box m²").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPbalkon = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Balkon m²").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPloggia = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Loggia m²").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPgarten = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Gartenanteil m²").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPkellerabteil = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Kellerabteil m²").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPvkpreisbrutto = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("VK-Brutto").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPvkMODbrutto = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("VK-Brutto +/-").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPvkISTbrutto = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("VK-Brutto IST").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPvkSOLbrutto = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("VK-Brutto Portal").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPvkZUBbrutto = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Zubehör Brutto").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPvkpreisnetto = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("VK-Netto").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPvkMODnetto = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("VK-Netto +/-").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPvkISTnetto = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("VK-Netto IST").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPvkSOLnetto = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("VK-Netto Portal").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPvkZUBnetto = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Zubehör Netto").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPeinheitennrTG = CStr(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Einheit TG").Value, VELLENIA.syKonstanten.enumObjectType.A_string))
        TOPS.TOPeinheitennrKE = CStr(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Einheit Keller").Value, VELLENIA.syKonstanten.enumObjectType.A_string))
        TOPS.TOPwbf = CInt(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("WBF").Value, VELLENIA.syKonstanten.enumObjectType.A_integer))
        TOPS.TOPwbfB = CDec(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Sonst.Förderung").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPrzrate = CDbl(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Rate").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))
        TOPS.TOPweb = CInt(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Web").Value, VELLENIA.syKonstanten.enumObjectType.A_integer))
        ' TOPmiete is only tested against zero below, so any nonzero value counts.
        TOPS.TOPmiete = CInt(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Mietverwaltung").Value, VELLENIA.syKonstanten.enumObjectType.A_integer))
        TOPS.TOPvkbemnetto = CStr(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Bemerkung").Value, VELLENIA.syKonstanten.enumObjectType.A_string))
        TOPS.TOPuegabe = CLng(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Übergabe").Value, VELLENIA.syKonstanten.enumObjectType.A_decimal))

        ' A record with no buyer address, status "4" and a nonzero TOPmiete takes both addresses
        ' from _KVKadnr and _KVKadnr2 of the loaded record. With And rather than AndAlso, all
        ' three tests are evaluated every time.
        If TOPS.TOPvkadnr = 0 And TOPS.TOPehstatus = "4" And TOPS.TOPmiete <> 0 Then
            TOPS.TOPvkadnr = TOPS._KVKadnr
            TOPS.TOPvkadnr2 = TOPS._KVKadnr2
        End If


        ' Ende Werte in die Tabelle TOPS übertragen
        '************************************************************************************************
        If Not TOPS.Update_TOPS(TOPS) Then
            ' A failed save cancels the commit and skips the rename question, so a rename never
            ' runs on top of an unsaved row.
            e.Cancel = True
            Exit Sub
        End If


        '*****************************************************************
        '*****************************************************************
        ' Einheitennummer umändern???
        '*****************************************************************
        '*****************************************************************
        If sEinheit1 <> sEinheit2 Then
            'fragen, ob die Einheite von einheit1 auf einheit2 geändert werden soll
            If (MsgBox("Soll Einheit »" & sEinheit1 & "« in »" & sEinheit2 & "« geändert werden?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Einheitennummer ändern") = MsgBoxResult.No) Then
                ' Declining only puts the old number back into the cell; the other field values
                ' were already saved above and the row commits normally.
                e.Row.Cells("Einheit").Value = sEinheit1
            Else
                ' Check_TOPS looks for the new number within the same project. A clash cancels the
                ' commit, but the fields saved by Update_TOPS stay written under the old number.
                If GBO.TOPS.Check_TOPS(lTOPprojektnr, sEinheit2) Then
                    MsgBox("Einheitennummer bereits vorhanden - Änderung nicht möglich", MsgBoxStyle.Critical, "Einheiten verwalten")
                    e.Cancel = True
                Else
                    ' The rename is logged with the project number and both unit numbers before
                    ' the first table is touched, so the entry exists even when a later step
                    ' fails.
                    GBO.A_BO.PelvetorLog("Einheit " & lTOPprojektnr & "|" & sEinheit1 & "in " & sEinheit2 & " umschreiben", "RENAME")
                    ' Each call passes table, column, old and new number and a filter limiting it
                    ' to this project. The chain stops at the first False and jumps to Fehler, so
                    ' the tables after that point are not called with False.
                    If Not Einheit_umschreiben("DOK_TOP", "DTOeinheitennr", sEinheit1, sEinheit2, " AND DTOprojektnr = " & lTOPprojektnr, False) Then GoTo Fehler
                    If Not Einheit_umschreiben("GFALL", "GFeinheitennr", sEinheit1, sEinheit2, " AND GFprojektnr = " & lTOPprojektnr, False) Then GoTo Fehler
                    If Not Einheit_umschreiben("GFALL_VTL", "GFVeinheitennr", sEinheit1, sEinheit2, " AND GFVprojektnr = " & lTOPprojektnr, False) Then GoTo Fehler
                    If Not Einheit_umschreiben("KVERTRAG_TOP", "KVTeinheitennr", sEinheit1, sEinheit2, " AND KVTprojektnr = " & lTOPprojektnr, False) Then GoTo Fehler
                    If Not Einheit_umschreiben("MVERTRAG_TOP", "MVTeinheitennr", sEinheit1, sEinheit2, " AND MVTprojektnr = " & lTOPprojektnr, False) Then GoTo Fehler
                    If Not Einheit_umschreiben("MAENGEL", "MNGeinheitennr", sEinheit1, sEinheit2, " AND MNGprojektnr = " & lTOPprojektnr, False) Then GoTo Fehler
                    If Not Einheit_umschreiben("TOPS", "TOPeinheitennr", sEinheit1, sEinheit2, " AND TOPprojektnr = " & lTOPprojektnr, False) Then GoTo Fehler
                    ' Runs only when the parification was empty and fell back to the old number.
                    ' Its filter matches TOPeinheitennr against the new number, so it must come
                    ' after the TOPS rename on the line before or it would find no row. Replace
                    ' doubles apostrophes, so a unit O'1 becomes the literal 'O''1'.
                    If bParifLeer AndAlso Not Einheit_umschreiben("TOPS", "TOPparifizierung", sEinheit1, sEinheit2, " AND TOPprojektnr = " & lTOPprojektnr & " AND TOPeinheitennr = '" & Replace(sEinheit2, "'", "''") & "'", False) Then GoTo Fehler
                    If Not Einheit_umschreiben("TOP_STATUS", "TSTeinheitennr", sEinheit1, sEinheit2, " AND TSTprojektnr = " & lTOPprojektnr, False) Then GoTo Fehler
                    If Not Einheit_umschreiben("TOPSNU", "TSNeinheitennr", sEinheit1, sEinheit2, " AND TSNprojektnr = " & lTOPprojektnr, False) Then GoTo Fehler
                    ' TOPSNU is rewritten twice, once per column holding a unit number, so both
                    ' TSNeinheitennr and TSNzugeordnet get the new value.
                    If Not Einheit_umschreiben("TOPSNU", "TSNzugeordnet", sEinheit1, sEinheit2, " AND TSNprojektnr = " & lTOPprojektnr, False) Then GoTo Fehler
                    If Not Einheit_umschreiben("TOPZST", "TZSeinheitennr", sEinheit1, sEinheit2, " AND TZSprojektnr = " & lTOPprojektnr, False) Then GoTo Fehler
                    If Not Einheit_umschreiben("WWW", "WWeinheitennr", sEinheit1, sEinheit2, " AND WWprojektnr = " & lTOPprojektnr, False) Then GoTo Fehler
                    If Not Einheit_umschreiben("WWW_ANHANG", "WAeinheitennr", sEinheit1, sEinheit2, " AND WAprojektnr = " & lTOPprojektnr, False) Then GoTo Fehler
                    If Not Einheit_umschreiben("WIEDERVORLAGE", "TMNeinheitennr", sEinheit1, sEinheit2, " AND TMNprojektnr = " & lTOPprojektnr, False) Then GoTo Fehler

                    ' Status "4" rebuilds the sale contract's unit list. The lookup uses the new
                    ' number, which KVERTRAG_TOP already carries after the rename above.
                    If TOPS.TOPehstatus = "4" Then
                        ''Kaufvertrag umändern
                        Dim iCounter As Long
                        Dim KVERTRAG As New GBO.KVERTRAG
                        Dim KVERTRAGListe As New GBO.KVERTRAG_TOPListe
                        KVERTRAGListe.Load_KVERTRAG_TOP_Liste("", "WHERE KVTprojektnr = " & lTOPprojektnr & " AND KVTeinheitennr = '" & Replace(sEinheit2, "'", "''") & "'", False)
                        If KVERTRAGListe.Count_KVERTRAG_TOP > 0 Then
                            ' The first matching position gives the contract number. All positions
                            ' of that contract are then reloaded, sorted by CTPtxt3 descending and
                            ' then by unit number.
                            KVERTRAG = KVERTRAG.Read_KVERTRAG(KVERTRAGListe.Get_KVERTRAG_TOP(1).KVTvertragsnr)
                            ' Ticket 36565
                            KVERTRAGListe.Load_KVERTRAG_TOP_Liste("", "WHERE KVTvertragsnr = " & KVERTRAG.KVKvertragsnr & " ORDER BY [Abfrage CODE_POS EINHEITENART].CTPtxt3 DESC, KVTeinheitennr", True)
                            ' The index runs from 1 to Count and the numbers are joined with " |
                            ' ", so positions 7 and TG3 give "7 | TG3".
                            For iCounter = 1 To KVERTRAGListe.Count_KVERTRAG_TOP
                                Dim KVERTRAG_TOP As New GBO.KVERTRAG_TOP
                                KVERTRAG_TOP = KVERTRAGListe.Get_KVERTRAG_TOP(iCounter)
                                If iCounter = 1 Then
                                    KVERTRAG.KVKtops = KVERTRAG_TOP.KVTeinheitennr
                                Else
                                    KVERTRAG.KVKtops = KVERTRAG.KVKtops & " | " & KVERTRAG_TOP.KVTeinheitennr
                                End If
                            Next
                            ' The contract's Baulos comes from the first position in the sorted
                            ' order, which need not be the renamed unit.
                            KVERTRAG.KVKbaulos = KVERTRAGListe.Get_KVERTRAG_TOP(1)._TOPbaulos
                            KVERTRAG.Update_KVERTRAG_Tops(KVERTRAG)
                        End If
                    End If

                    ' Same rebuild for the rental contract when the second status starts with "6";
                    ' no Baulos is set here.
                    If TOPS.TOPehstatus2.StartsWith("6") Then
                        ''Mietverttrag umändern
                        Dim iCounter As Long
                        Dim MVERTRAG As New GBO.MVERTRAG
                        Dim MVERTRAGListe As New GBO.MVERTRAG_TOPListe
                        MVERTRAGListe.Load_MVERTRAG_TOP_Liste("", "WHERE MVTprojektnr = " & lTOPprojektnr & " AND MVTeinheitennr = '" & Replace(sEinheit2, "'", "''") & "'")
                        If MVERTRAGListe.Count_MVERTRAG_TOP > 0 Then
                            MVERTRAG = MVERTRAG.Read_MVERTRAG(MVERTRAGListe.Get_MVERTRAG_TOP(1).MVTvertragsnr)
                            ' Ticket 36565
                            MVERTRAGListe.Load_MVERTRAG_TOP_Liste("", "WHERE MVTvertragsnr = " & MVERTRAG.MVKvertragsnr & " ORDER BY [Abfrage CODE_POS EINHEITENART].CTPtxt3 DESC, MVTeinheitennr")
                            For iCounter = 1 To MVERTRAGListe.Count_MVERTRAG_TOP
                                Dim MVERTRAG_TOP As New GBO.MVERTRAG_TOP
                                MVERTRAG_TOP = MVERTRAGListe.Get_MVERTRAG_TOP(iCounter)
                                If iCounter = 1 Then
                                    MVERTRAG.MVKtops = MVERTRAG_TOP.MVTeinheitennr
                                Else
                                    MVERTRAG.MVKtops = MVERTRAG.MVKtops & " | " & MVERTRAG_TOP.MVTeinheitennr
                                End If
                            Next
                            MVERTRAG.Update_MVERTRAG_Tops(MVERTRAG)
                        End If
                    End If

                    ' Ends the successful path so execution does not fall through into the Fehler
                    ' block below.
                    Exit Sub

' Reached only by GoTo from the rename chain. Every table is called again with the last argument
' True, including those the chain never reached before the failure.
Fehler:
                    Einheit_umschreiben("DOK_TOP", "DTOeinheitennr", sEinheit1, sEinheit2, " AND DTOprojektnr = " & lTOPprojektnr, True)
                    Einheit_umschreiben("GFALL", "GFeinheitennr", sEinheit1, sEinheit2, " AND GFprojektnr = " & lTOPprojektnr, True)
                    Einheit_umschreiben("GFALL_VTL", "GFVeinheitennr", sEinheit1, sEinheit2, " AND GFVprojektnr = " & lTOPprojektnr, True)
                    Einheit_umschreiben("KVERTRAG_TOP", "KVTeinheitennr", sEinheit1, sEinheit2, " AND KVTprojektnr = " & lTOPprojektnr, True)
                    Einheit_umschreiben("MVERTRAG_TOP", "MVTeinheitennr", sEinheit1, sEinheit2, " AND MVTprojektnr = " & lTOPprojektnr, True)
                    Einheit_umschreiben("MAENGEL", "MNGeinheitennr", sEinheit1, sEinheit2, " AND MNGprojektnr = " & lTOPprojektnr, True)
                    ' Mirrors the order used above: this call filters on TOPeinheitennr equal to
                    ' the new number, so it has to run before the TOPS unit number call that
                    ' follows.
                    If bParifLeer Then Einheit_umschreiben("TOPS", "TOPparifizierung", sEinheit1, sEinheit2, " AND TOPprojektnr = " & lTOPprojektnr & " AND TOPeinheitennr = '" & Replace(sEinheit2, "'", "''") & "'", True)
                    Einheit_umschreiben("TOPS", "TOPeinheitennr", sEinheit1, sEinheit2, " AND TOPprojektnr = " & lTOPprojektnr, True)
                    Einheit_umschreiben("TOP_STATUS", "TSTeinheitennr", sEinheit1, sEinheit2, " AND TSTprojektnr = " & lTOPprojektnr, True)
                    Einheit_umschreiben("TOPSNU", "TSNeinheitennr", sEinheit1, sEinheit2, " AND TSNprojektnr = " & lTOPprojektnr, True)
                    Einheit_umschreiben("TOPSNU", "TSNzugeordnet", sEinheit1, sEinheit2, " AND TSNprojektnr = " & lTOPprojektnr, True)
                    Einheit_umschreiben("TOPZST", "TZSeinheitennr", sEinheit1, sEinheit2, " AND TZSprojektnr = " & lTOPprojektnr, True)
                    Einheit_umschreiben("WWW", "WWeinheitennr", sEinheit1, sEinheit2, " AND WWprojektnr = " & lTOPprojektnr, True)
                    Einheit_umschreiben("WWW_ANHANG", "WAeinheitennr", sEinheit1, sEinheit2, " AND WAprojektnr = " & lTOPprojektnr, True)
                    Einheit_umschreiben("WIEDERVORLAGE", "TMNeinheitennr", sEinheit1, sEinheit2, " AND TMNprojektnr = " & lTOPprojektnr, True)
                    ' The commit is cancelled after the calls so the grid does not keep the new
                    ' number; the fields saved by Update_TOPS stay written.
                    e.Cancel = True
                End If

            End If
        End If
    End Sub

End Class
