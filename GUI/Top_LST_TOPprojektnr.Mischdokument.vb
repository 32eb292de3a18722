' Merges one unit record (GBO.TOPS) into a copy of a Word or Excel template and turns the result
' into stored, exported, printed or combined documents. Mischdokument first builds file names and
' titles from placeholder patterns. Outside "Verzeichnis" mode it registers the copy in the
' MIVILOR store and the DOK_TOP table; in that mode it works on a temp copy only. It then loads
' the project, the Baulos and up to two related units and fills the template's named markers
' through Excel_Textmarke, Excel_Zahlmarke or Word_Textmarke. Saving, PDF export and printing run
' through the shared Office objects ExcelApp, ExcelBook, ExcelSheet, WordApp and WordDoc, which
' Excel_Cleanup or Word_Cleanup release afterwards. When exposé rows are given, the PDFs they name
' are concatenated into one file, a cover text can be stamped on its first page, and that file is
' stored as a document of its own.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO.A_BO
Imports System.IO
Imports System.Threading

Partial Public Class Top_LST_TOPprojektnr
    Inherits UserControl

#Region "Private Functions"
#Region "Mischdokument erstellen"
    ''' <summary>
    ''' Returns True when the merge and all requested follow-up steps finished. It returns False on
    ''' a missing template, a cancel, a failed Office start or load, a failed insert, or a recorded
    ''' error in the exposé step. nPelvetor selects the mode: "Verzeichnis" works on a temp copy
    ''' without store records, while "Ersetzen" and "Belassen" decide in batch runs what happens to
    ''' an existing document of the same title. nEinzel marks an interactive run, nPrint "J" or "1"
    ''' requests printing, and nEXPdoc lists the parts of an exposé.
    ''' </summary>
    Private Function Mischdokument(ByVal nTOP As GBO.TOPS, ByVal nDatei As String, ByVal nTitel As String,
                                   ByVal nEinzel As Boolean, ByVal nPelvetor As String,
                                   ByVal nPrint As String, ByVal nPrinter As String, ByVal nCopies As Long,
                                   ByVal nEXPdoc As DataTable, ByVal nEXPdir As String, ByVal nEXPname As String,
                                   ByVal nPortalDoc As Boolean, ByVal nDeckblatt As String) As Boolean
        ' Set by non-fatal failures such as a failed PDF export or a missing or unreadable exposé
        ' part. It is read only at the end of the exposé block, so it changes the result only when
        ' nEXPdoc has rows.
        Dim mFehler As Boolean
        ' Related units read from TOPeinheitennrTG and TOPeinheitennrKE. Each one becomes Nothing
        ' when its number is empty, and the marker blocks that need it are then skipped.
        Dim vTopg, vTopk As New GBO.TOPS
        ' Scratch strings for the two long unit descriptions and for the list of areas; each
        ' branch rebuilds them from scratch.
        Dim wbfT, wbfK, wbfBezeichnung As String
        ' rNEU titles the stored merge copy and rErr titles the stored exposé PDF. Both titles are
        ' also used to find earlier records of the same unit that should be deleted.
        Dim rNEU, rErr As String
        Dim mName As String
        Dim mDokument As String
        Dim mNameNeu As String
        Dim vProjekt As New GBO.PROJEKT
        Dim vBaulos As New GBO.BAULOS
        Dim vStore As New GBO.MIVILOR
        Dim vDokBO As New GBO.DOK_TOP
        Dim vDokList As New GBO.DOK_TOPListe
        Dim vAnhang As GBO.WWW_ANHANG

        Me.Cursor = Cursors.WaitCursor
        ' Serves as a 1-based index into DOK_TOP lists and as a 0-based row index into nEXPdoc.
        Dim intCount As Long
        ' Room-count token such as "3-Zi", used in the exposé file name and in the cover text.
        Dim ZIme As String
        ' Final path of the exposé PDF; when there are no exposé rows, it is also the path of the
        ' merged PDF.
        Dim mDateiNVII As String
        ' The exposé name pattern with every placeholder removed; it becomes part of the exposé's
        ' store file name.
        Dim mDateiENamA As String

        Try

            ' Captured before the default is applied, because the next line makes nEXPdir
            ' non-empty. Later, this flag alone decides whether the result is opened for viewing.
            Dim mEXPdirLeer As Boolean = (nEXPdir = "")
            If nEXPdir = "" Then nEXPdir = gUserApplPath & "\temp\Expose"
            CreateDirectory(nEXPdir)

            ' Whole room counts print without decimals (3 gives "3-Zi"); other counts print with
            ' one decimal (2.5 gives "2.5-Zi", using the culture's separator). A count of zero
            ' prints as "-Zi", because the "#" format drops a lone zero.
            If Math.Ceiling(nTOP.TOPzimmer) = Math.Floor(nTOP.TOPzimmer) Then
                ZIme = Format(nTOP.TOPzimmer, "#") & "-Zi"
            Else
                ZIme = Format(nTOP.TOPzimmer, "#.0") & "-Zi"
            End If
            ' Expands the caller's name pattern: &P becomes the project number, &T "Top " plus the
            ' unit number, &B the Baulos, &G the GESCHOSS description and &Z the room token.
            ' Spaces then become underscores, so "Expose &P &T" for project 120, unit 5 gives
            ' "Expose_120_Top_5.pdf" inside nEXPdir.
            mDateiNVII = nEXPdir & "\" & nEXPname.Replace("&P", nTOP.TOPprojektnr).Replace("&T", "Top " & nTOP.TOPeinheitennr).Replace("&B", nTOP.TOPbaulos).Replace("&G", LadeCodebezeichnung("GESCHOSS", nTOP.TOPgeschoss, "A")).Replace("&Z", ZIme).Replace(" ", "_") & ".pdf"

            ' With exposé rows, the merged PDF is only an intermediate part and goes to the temp
            ' folder. Without rows, it is written straight to the final path.
            If nEXPdoc.Rows.Count > 0 Then
                mNameNeu = gUserApplPath & "\temp\" & nTOP.TOPprojektnr & "_" & nTitel & "_Top_" & nTOP.TOPeinheitennr & ".pdf"
            Else
                mNameNeu = mDateiNVII
            End If
            ' Uses the same placeholders but removes them instead of filling them, so the token
            ' keeps only the fixed text of the pattern. The unit number is put in front of it when
            ' the exposé's store name is built.
            mDateiENamA = CleanFileName(nEXPname.Replace("&P", "").Replace("&B", "").Replace("&T", "").Replace("&G", "").Replace("&Z", "")).Replace(" ", "_")
            ' For example, nTitel "Datenblatt" and unit "5" give "Datenblatt Top 5". The duplicate
            ' search below matches exactly this title.
            rNEU = nTitel & " Top " & nTOP.TOPeinheitennr
            ' For example, the pattern "Expose &P" with unit 5 gives "Expose Top 5": placeholders
            ' are dropped and the text is trimmed before " Top " and the unit number are added.
            rErr = Trim(nEXPname.Replace("&P", "").Replace("&B", "").Replace("&T", "").Replace("&G", "").Replace("&Z", "")) & " Top " & nTOP.TOPeinheitennr

            ' The template is nDatei under gDokPath. It is checked before any store record or
            ' document copy exists, so a missing template returns False without creating either.
            mName = gDokPath & "\" & nDatei
            Dim infoFile As New FileInfo(mName)
            If Not infoFile.Exists Then
                MsgBox("Vorlagedokument " & mName & " nicht gefunden.",
                       MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Dokument erstellen")
                Return False
            End If

            ' Outside "Verzeichnis" mode, the merge runs on a copy registered in the document
            ' store, and earlier copies with the same title are either replaced or kept.
            If nPelvetor <> "Verzeichnis" Then
                ' Finds the DOK_TOP rows of this unit whose store title equals rNEU. Single quotes
                ' are doubled so the values stay inside the SQL literals. The project filter uses
                ' the class member lTOPprojektnr.
                vDokList.Load_DOK_TOP_Liste("",
                                            "WHERE DTOprojektnr = " & lTOPprojektnr &
                                            " AND DTOeinheitennr = '" & Replace(nTOP.TOPeinheitennr, "'", "''") &
                                            "' AND STtitel = '" & Replace(rNEU, "'", "''") & "'", False)
                If vDokList.Count_DOK_TOP > 0 Then
                    Trace.WriteLine("Mischdokument " & nTOP.TOPeinheitennr & " vorhandenes löschen")
                    ' Only an interactive run asks the user. rC is not declared in this method, so
                    ' its value comes from the surrounding class or module.
                    If nEinzel Then
                        rC = MsgBox("Vorhandenes Dokument " & rNEU & " ersetzen?",
                                    MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "Dokument erstellen")
                    Else
                        ' In batch mode the choice comes from nPelvetor instead of a dialog.
                        If nPelvetor = "Ersetzen" Then rC = MsgBoxResult.Yes
                        If nPelvetor = "Belassen" Then rC = MsgBoxResult.No
                    End If
                    ' Cancel aborts the whole unit. Every answer other than No deletes the old
                    ' records before a new copy is made.
                    If rC = MsgBoxResult.Cancel Then Return False
                    If rC <> MsgBoxResult.No Then

                        ' DOK_TOP lists use 1-based indexes. Each old entry loses its DOK_TOP row
                        ' and its store entry (via miviLor_löschen). If gPgmIP is positive and the
                        ' entry is flagged for the web (-1 is True), its web attachment in area
                        ' "D" is deleted too.
                        For intCount = 1 To vDokList.Count_DOK_TOP
                            vDokBO = New GBO.DOK_TOP
                            vDokBO = vDokList.Get_DOK_TOP(intCount)
                            vDokBO.Delete_DOK_TOP(vDokBO)
                            miviLor_löschen(vDokBO.DTOstoreid)

                            If gPgmIP > 0 And vDokBO._STweb = -1 Then
                                vAnhang = New GBO.WWW_ANHANG
                                With vAnhang
                                    .WAbereich = "D"
                                    .WAprojektnr = vDokBO.DTOprojektnr
                                    .WAeinheitennr = vDokBO.DTOeinheitennr
                                    .WAstoreid = vDokBO.DTOstoreid
                                    .Delete_WWW_ANHANG(vAnhang)
                                End With
                            End If

                        Next intCount
                    End If
                End If

                Trace.WriteLine("Mischdokument " & nTOP.TOPeinheitennr & " neues anlegen MIVILOR")
                vStore = New GBO.MIVILOR
                ' A fresh store id from GetNewRecordID names the copy. STfiletype is the
                ' template's extension without the dot, so ".docx" gives "docx", and the extension
                ' is then appended to the generated file name.
                vStore.STstoreid = GetNewRecordID("ST")
                vStore.STfilename = CreateFileName(nTOP.TOPprojektnr, 0, vStore.STstoreid, "TO", nTitel)
                vStore.STfileorig = mName
                vStore.STfiletype = infoFile.Extension.Substring(1, Len(infoFile.Extension) - 1)
                vStore.STfilename = vStore.STfilename & infoFile.Extension
                ' mDokument is the archived copy under gFilePath. All markers are written into
                ' this copy, never into the template.
                mDokument = gFilePath & vStore.STfilename
                FileCopy(vStore.STfileorig, mDokument)
                vStore.SThnr = 1
                vStore.STtitel = rNEU
                vStore.STdescription = ""
                vStore.STdatum = Today
                ' A failed insert leaves the Try block through Exit Try and reaches the final
                ' Return False after the Catch block.
                If Not vStore.Insert_MIVILOR(vStore) Then Exit Try

                Trace.WriteLine("Mischdokument " & nTOP.TOPeinheitennr & " neues anlegen DOK_TOP")
                ' Links the new store entry to the unit, so the title search finds it in later
                ' runs.
                vDokBO.DTOstoreid = vStore.STstoreid
                vDokBO.DTOprojektnr = nTOP.TOPprojektnr
                vDokBO.DTOeinheitennr = nTOP.TOPeinheitennr
                If Not vDokBO.Insert_DOK_TOP(vDokBO) Then Exit Try

            Else
                ' In directory mode, the template is copied to the temp folder under a name built
                ' from project, title and unit, and no store or DOK_TOP records are touched.
                CreateDirectory(gUserApplPath & "\temp\Expose")
                mDokument = gUserApplPath & "\temp\" & nTOP.TOPprojektnr & "_" & nTitel & "_Top_" & nTOP.TOPeinheitennr & infoFile.Extension
                FileCopy(mName, mDokument)
            End If

            vProjekt = vProjekt.Read_PROJEKT(nTOP.TOPprojektnr)
            vBaulos = vBaulos.Read_BAULOS(nTOP.TOPprojektnr, nTOP.TOPbaulos)
            ' The Baulos falls back to an empty object, so its fields can be read further down
            ' without null checks.
            If vBaulos Is Nothing Then vBaulos = New GBO.BAULOS()
            ' Related units are read by number only; an empty number leaves the variable Nothing.
            vTopg = CType(IIf(nTOP.TOPeinheitennrTG.Length > 0, vTopg.Read_TOPS(nTOP.TOPprojektnr, nTOP.TOPeinheitennrTG, ""), Nothing), GBO.TOPS)
            vTopk = CType(IIf(nTOP.TOPeinheitennrKE.Length > 0, vTopk.Read_TOPS(nTOP.TOPprojektnr, nTOP.TOPeinheitennrKE, ""), Nothing), GBO.TOPS)
            ' The extension selects the Office program. XLS and XLSX need separate checks because
            ' a name ending in "XLSX" does not end in "XLS". Any other extension is copied but not
            ' merged.
            If mDokument.ToUpper.EndsWith("XLS") Or
               mDokument.ToUpper.EndsWith("XLSX") Then
                Trace.WriteLine("Mischdokument " & nTOP.TOPeinheitennr & " neues anlegen EXCEL")
                Try
                Catch ex As Exception

                End Try
                Try
                    ' An ExcelApp instance left over from an earlier call is reused; IstGeladen
                    ' records whether such an instance already existed.
                    If ExcelApp Is Nothing Then
                        ExcelApp = CreateObject("Excel.Application")
                        IstGeladen = False
                    Else
                        IstGeladen = True
                    End If
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    MsgBox("Excel kann nicht gestartet werden", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Dokument erstellen")
                    Return False
                End Try

                Try
                    ' Excel stays hidden, and the markers are written while the first worksheet is
                    ' active.
                    ExcelApp.Visible = False
                    ExcelBook = ExcelApp.Workbooks.Open(mDokument)
                    ExcelSheet = ExcelBook.Worksheets(1)
                    ExcelSheet.Activate()
                Catch ex As Exception
                    ' A load failure returns False, but the store and DOK_TOP records created
                    ' above are kept.
                    Me.Cursor = Cursors.Default
                    MsgBox("Fehler beim Laden von Datei " & mDokument & "!" & vbNewLine & ex.ToString, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Dokument erstellen")
                    ExcelSheet = Nothing
                    ExcelBook = Nothing
                    Excel_Cleanup()
                    Return False
                End Try

                ' Header markers: project fields, the current user from gUSR and today's date in
                ' gDatfmt. Excel_Textmarke takes text and Excel_Zahlmarke takes numbers; both
                ' address a marker by its name.
                Excel_Textmarke("Projektnummer", vProjekt.PJprojektnr, False)
                Excel_Textmarke("Projektcode", vProjekt.PJkurzzeichen, False)
                Excel_Textmarke("Projekt", vProjekt.PJname, False)
                Excel_Textmarke("Benutzer", gUSR.USRname, False)
                Excel_Textmarke("BenutzerKurz", gUSR.USRkurzz, False)
                Excel_Textmarke("Datum", Format(Date.Now, gDatfmt), False)

                Excel_Zahlmarke("AnlegerUst", vProjekt.PJustproz, False)

                Excel_Textmarke("Baulos", nTOP.TOPbaulos, False)
                Excel_Textmarke("BaulosBemerkungen", vBaulos.BLbemerkung, False)
                Excel_Textmarke("BaulosAnschrift", vBaulos.BLanschrift, False)

                Excel_Textmarke("Top", nTOP.TOPeinheitennr, False)
                Excel_Textmarke("TopParifizierung", nTOP.TOPparifizierung, False)
                ' TOPbezeichnung, TOPtext and Einheitenart all come from the EINHEITENART code.
                ' Geschoss and GeschossLang read the same floor code, through LadeCodebezeichnung
                ' and LadeCodebezeichnung_2 respectively.
                Excel_Textmarke("TOPbezeichnung", LadeCodebezeichnung_2("EINHEITENART", nTOP.TOPeinheitenart, "A"), False)
                Excel_Textmarke("TOPtext", LadeCodebezeichnung_2("EINHEITENART", nTOP.TOPeinheitenart, "A") & " Top " & nTOP.TOPeinheitennr, False)
                Excel_Textmarke("Einheitenart", LadeCodebezeichnung_2("EINHEITENART", nTOP.TOPeinheitenart, "A"), False)
                Excel_Textmarke("Geschoss", LadeCodebezeichnung("GESCHOSS", nTOP.TOPgeschoss, "A"), False)
                Excel_Textmarke("GeschossLang", LadeCodebezeichnung_2("GESCHOSS", nTOP.TOPgeschoss, "A"), False)
                Excel_Zahlmarke("Zimmer", nTOP.TOPzimmer, True)
                Excel_Zahlmarke("TopNutzwerte", nTOP.TOPnutzwert, True)
                Excel_Zahlmarke("TopNutzfläche", nTOP.TOPnutzflaeche, True)
                Excel_Zahlmarke("TopWohnfläche", nTOP.TOPwohnflaeche, True)
                ' The Verkaufsfläche markers take TOPwohnflaeche, the same value as the Wohnfläche
                ' markers.
                Excel_Zahlmarke("TopVerkaufsfläche", nTOP.TOPwohnflaeche, True)
                Excel_Textmarke("TopNutzflächeCa", "ca. " & nTOP.TOPnutzflaeche, True)
                Excel_Textmarke("TopWohnflächeCa", "ca. " & nTOP.TOPwohnflaeche, True)
                Excel_Textmarke("TopVerkaufsflächeCa", "ca. " & nTOP.TOPwohnflaeche, True)
                Excel_Zahlmarke("TopTerrasse", nTOP.TOPterasse, True)
                Excel_Zahlmarke("TopTerrassenBox", nTOP.TOPterrbox, True)
                Excel_Zahlmarke("TopBalkon", nTOP.TOPbalkon, True)
                Excel_Zahlmarke("TopLoggia", nTOP.TOPloggia, True)
                Excel_Zahlmarke("TopGarten", nTOP.TOPgarten, True)
                Excel_Zahlmarke("TopKeller", nTOP.TOPkellerabteil, True)
                Excel_Textmarke("TopSonstigeText", LadeCodebezeichnung("SONSTFLAECHE", nTOP.TOPsonstflaeche, "A"), False)
                Excel_Zahlmarke("TopSonstige", nTOP.TOPsonstige, True)
                Excel_Zahlmarke("TopBrutto", nTOP.TOPvkpreisbrutto, True)
                Excel_Zahlmarke("TopNetto", nTOP.TOPvkpreisnetto, True)
                Excel_Zahlmarke("TopBruttoIst", nTOP.TOPvkISTbrutto, True)
                Excel_Zahlmarke("TopNettoIst", nTOP.TOPvkISTnetto, True)
                Excel_Zahlmarke("TopBruttoZubehör", nTOP.TOPvkZUBbrutto, True)
                Excel_Zahlmarke("TopNettoZubehör", nTOP.TOPvkZUBnetto, True)
                ' Portal prices add the Zubehör price to the SOL price, so 300,000 plus 15,000
                ' gives 315,000.
                Excel_Zahlmarke("TopBruttoPortal", nTOP.TOPvkSOLbrutto + nTOP.TOPvkZUBbrutto, True)
                Excel_Zahlmarke("TopNettoPortal", nTOP.TOPvkSOLnetto + nTOP.TOPvkZUBnetto, True)
                Excel_Zahlmarke("TOPnettoM", nTOP.TOPmieteN, True)
                ' VAT shares are gross minus net: a rent of 1,200 gross and 1,000 net gives 200.
                ' The BK pair is handled the same way.
                Excel_Zahlmarke("TOPmwstM", nTOP.TOPmieteB - nTOP.TOPmieteN, True)
                Excel_Zahlmarke("TOPbruttoM", nTOP.TOPmieteB, True)
                Excel_Zahlmarke("TOPnettoBK", nTOP.TOPbkN, True)
                Excel_Zahlmarke("TOPmwstBK", nTOP.TOPbkB - nTOP.TOPbkN, True)
                Excel_Zahlmarke("TOPbruttoBK", nTOP.TOPbkB, True)
                Excel_Textmarke("Status", LadeCodebezeichnung("EHSTATUS", nTOP.TOPehstatus, "A"), True)

                ' Per-m² prices are written only when Wohnfläche is non-zero, which avoids
                ' dividing by zero; 300,000 over 75 m² gives 4000. Otherwise these markers keep
                ' whatever the template holds.
                If nTOP.TOPwohnflaeche <> 0 Then Excel_Textmarke("TopPreisM2", MathRound(nTOP.TOPvkpreisbrutto / nTOP.TOPwohnflaeche, 0), True)
                If nTOP.TOPwohnflaeche <> 0 Then Excel_Textmarke("TopPreisM2netto", MathRound(nTOP.TOPvkpreisnetto / nTOP.TOPwohnflaeche, 0), True)

                If nTOP.TOPwohnflaeche <> 0 Then Excel_Textmarke("TopPreisM2Ist", MathRound(nTOP.TOPvkISTbrutto / nTOP.TOPwohnflaeche, 0), True)
                If nTOP.TOPwohnflaeche <> 0 Then Excel_Textmarke("TopPreisM2IstNetto", MathRound(nTOP.TOPvkISTnetto / nTOP.TOPwohnflaeche, 0), True)

                ' Funding markers are written only for units with TOPwbf set (-1 is True). The
                ' rate comes from the Baulos when it is above zero, otherwise from the project.
                If nTOP.TOPwbf = -1 Then
                    If vBaulos.BLwbf > 0 Then
                        Excel_Textmarke("TopWBF", vBaulos.BLwbf, True)
                    Else
                        Excel_Textmarke("TopWBF", vProjekt.PJwbf, True)
                    End If

                    ' A stored TOPwbfauto is kept; only zero triggers the calculation, and the
                    ' result is written back into nTOP, which the caller shares. The area is
                    ' TOPwohnflaeche, capped by PJwbfmax when that is non-zero and not above it.
                    ' With rate 500 and area 72.3: (36150 - 49) / 100 = 361.01, rounded to 361,
                    ' times 100 gives 36100.
                    If nTOP.TOPwbfauto = 0 Then
                        If vBaulos.BLwbf > 0 Then
                            If vProjekt.PJwbfmax = 0 Or vProjekt.PJwbfmax > nTOP.TOPwohnflaeche Then
                                nTOP.TOPwbfauto = MathRound(((vBaulos.BLwbf * nTOP.TOPwohnflaeche - (49)) / 100), 0) * 100
                            Else
                                nTOP.TOPwbfauto = (MathRound(((vBaulos.BLwbf * vProjekt.PJwbfmax - (49)) / 100), 0) * 100)
                            End If

                        Else
                            If vProjekt.PJwbfmax = 0 Or vProjekt.PJwbfmax > nTOP.TOPwohnflaeche Then
                                nTOP.TOPwbfauto = MathRound(((vProjekt.PJwbf * nTOP.TOPwohnflaeche - (49)) / 100), 0) * 100
                            Else
                                nTOP.TOPwbfauto = (MathRound(((vProjekt.PJwbf * vProjekt.PJwbfmax - (49)) / 100), 0) * 100)
                            End If
                            ' A fixed project amount in PJwbffix replaces the calculated value.
                            ' This happens only in the project-rate path, not when the Baulos has
                            ' its own rate.
                            If vProjekt.PJwbffix > 0 Then nTOP.TOPwbfauto = vProjekt.PJwbffix
                        End If
                    End If
                    Excel_Zahlmarke("TopWBFbetrag", nTOP.TOPwbfauto, True)
                End If

                Excel_Zahlmarke("TopSonstigeFörderung", nTOP.TOPwbfB, True)
                ' wbfT includes the word "Top" and wbfK does not. In this branch both use
                ' TOPparifizierung; the Word branch uses the unit number instead. An example is
                ' "Name  |  Top 5  |  3-Zi-Wohnung".
                wbfT = vProjekt.PJname & "  |  Top " & nTOP.TOPparifizierung & "  |  "
                wbfK = vProjekt.PJname & "  |  " & nTOP.TOPparifizierung & "  |  "
                ' Unit type "W" is described by its room count plus "-Zi-Wohnung"; every other
                ' type by its EINHEITENART description.
                If nTOP.TOPeinheitenart = "W" Then
                    If Math.Ceiling(nTOP.TOPzimmer) = Math.Floor(nTOP.TOPzimmer) Then
                        wbfT = wbfT & Format(nTOP.TOPzimmer, "#") & "-Zi-Wohnung"
                        wbfK = wbfK & Format(nTOP.TOPzimmer, "#") & "-Zi-Wohnung"
                    Else
                        wbfT = wbfT & Format(nTOP.TOPzimmer, "#.0") & "-Zi-Wohnung"
                        wbfK = wbfK & Format(nTOP.TOPzimmer, "#.0") & "-Zi-Wohnung"
                    End If
                Else
                    wbfT = wbfT & LadeCodebezeichnung_2("EINHEITENART", nTOP.TOPeinheitenart, "A")
                    wbfK = wbfK & LadeCodebezeichnung_2("EINHEITENART", nTOP.TOPeinheitenart, "A")
                End If
                Excel_Textmarke("TopLangbezeichnung", wbfT, True)
                Excel_Textmarke("TopLangbezeichnung2", wbfK, True)
                wbfBezeichnung = ""
                ' Lists only positive areas, each prefixed by ", ". When Wohnfläche is zero the
                ' list starts with the separator, and the StartsWith check strips it. Areas of 0,
                ' 10 Nutzfläche and 5 Balkon give "10m² Nutzfläche, 5m² Balkon".
                If nTOP.TOPwohnflaeche > 0 Then wbfBezeichnung = nTOP.TOPwohnflaeche & "m² Verkaufsfläche"
                If nTOP.TOPnutzflaeche > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPnutzflaeche & "m² Nutzfläche"
                If nTOP.TOPterasse > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPterasse & "m² Terrasse"
                If nTOP.TOPterrbox > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPterrbox & "m² Terrassenbox"
                If nTOP.TOPbalkon > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPbalkon & "m² Balkon"
                If nTOP.TOPloggia > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPloggia & "m² Loggia"
                If nTOP.TOPgarten > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPgarten & "m² Garten"
                If nTOP.TOPkellerabteil > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPkellerabteil & "m² Kellerabteil"
                If nTOP.TOPsonstige > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPsonstige & "m² " & LadeCodebezeichnung("SONSTFLAECHE", nTOP.TOPsonstflaeche, "A")
                If wbfBezeichnung.StartsWith(", ") Then wbfBezeichnung = wbfBezeichnung.Substring(2)

                Excel_Textmarke("TopFlächen", wbfBezeichnung, True)
                Excel_Textmarke("TopFlächenCa", "ca. " & wbfBezeichnung, True)

                wbfBezeichnung = ""
                ' A shorter variant with only Wohnfläche, garden and cellar, joined by "  |  ".
                If nTOP.TOPwohnflaeche > 0 Then wbfBezeichnung = "Wohnfläche " & nTOP.TOPwohnflaeche & "m²"
                If nTOP.TOPgarten > 0 Then wbfBezeichnung = wbfBezeichnung & "  |  Garten " & nTOP.TOPgarten & "m²"
                If nTOP.TOPkellerabteil > 0 Then wbfBezeichnung = wbfBezeichnung & "  |  Keller " & nTOP.TOPkellerabteil & "m²"
                Excel_Textmarke("TopFlächen2", wbfBezeichnung, True)

                ' Top2/Top_2 and, further down, TopK/Top_3 carry the related numbers from nTOP
                ' even when the related unit could not be loaded. The detail markers need the
                ' loaded record.
                Excel_Textmarke("Top2", nTOP.TOPeinheitennrTG, True)
                Excel_Textmarke("Top_2", nTOP.TOPeinheitennrTG, True)
                If vTopg IsNot Nothing Then
                    Excel_Textmarke("Top2Parifizierung", vTopg.TOPparifizierung, True)
                    Excel_Textmarke("Einheitenart2", LadeCodebezeichnung_2("EINHEITENART", vTopg.TOPeinheitenart, "A"),
                                    True)
                    Excel_Zahlmarke("Top2Verkaufsfläche", vTopg.TOPwohnflaeche, True)
                    Excel_Textmarke("Top2VerkaufsflächeCa", "ca. " & vTopg.TOPwohnflaeche, True)
                    Excel_Zahlmarke("Top2Wohnfläche", vTopg.TOPwohnflaeche, True)
                    Excel_Textmarke("Top2WohnflächeCa", "ca. " & vTopg.TOPwohnflaeche, True)
                    Excel_Zahlmarke("Top2Nutzfläche", vTopg.TOPnutzflaeche, True)
                    Excel_Textmarke("Top2NutzflächeCa", "ca. " & vTopg.TOPnutzflaeche, True)
                    Excel_Zahlmarke("Top2Brutto", vTopg.TOPvkpreisbrutto, True)
                    Excel_Zahlmarke("Top2Netto", vTopg.TOPvkpreisnetto, True)
                    Excel_Zahlmarke("Top2BruttoIst", vTopg.TOPvkISTbrutto, True)
                    Excel_Zahlmarke("Top2NettoIst", vTopg.TOPvkISTnetto, True)
                    Excel_Zahlmarke("TOP2nettoM", vTopg.TOPmieteN, True)
                    Excel_Zahlmarke("TOP2mwstM", vTopg.TOPmieteB - vTopg.TOPmieteN, True)
                    Excel_Zahlmarke("TOP2bruttoM", vTopg.TOPmieteB, True)
                    Excel_Zahlmarke("TOP2nettoBK", vTopg.TOPbkN, True)
                    Excel_Zahlmarke("TOP2mwstBK", vTopg.TOPbkB - vTopg.TOPbkN, True)
                    Excel_Zahlmarke("TOP2bruttoBK", vTopg.TOPbkB, True)
                End If

                Excel_Textmarke("TopK", nTOP.TOPeinheitennrKE, True)
                Excel_Textmarke("Top_3", nTOP.TOPeinheitennrKE, True)

                If vTopk IsNot Nothing Then
                    Excel_Textmarke("Top3Parifizierung", vTopk.TOPparifizierung, True)
                    Excel_Textmarke("Einheitenart3", LadeCodebezeichnung_2("EINHEITENART", vTopk.TOPeinheitenart, "A"),
                                    True)
                    Excel_Zahlmarke("Top3Verkaufsfläche", vTopk.TOPwohnflaeche, True)
                    Excel_Textmarke("Top3VerkaufsflächeCa", "ca. " & vTopk.TOPwohnflaeche, True)
                    Excel_Zahlmarke("Top3wohnfläche", vTopk.TOPwohnflaeche, True)
                    Excel_Textmarke("Top3WohnflächeCa", "ca. " & vTopk.TOPwohnflaeche, True)
                    Excel_Zahlmarke("Top3Nutzfläche", vTopk.TOPnutzflaeche, True)
                    Excel_Textmarke("Top3NutzflächeCa", "ca. " & vTopk.TOPnutzflaeche, True)
                    Excel_Zahlmarke("Top3Brutto", vTopk.TOPvkpreisbrutto, True)
                    Excel_Zahlmarke("Top3Netto", vTopk.TOPvkpreisnetto, True)
                    Excel_Zahlmarke("Top3BruttoIst", vTopk.TOPvkISTbrutto, True)
                    Excel_Zahlmarke("Top3NettoIst", vTopk.TOPvkISTnetto, True)
                    Excel_Zahlmarke("TOP3nettoM", vTopk.TOPmieteN, True)
                    Excel_Zahlmarke("TOP3mwstM", vTopk.TOPmieteB - vTopk.TOPmieteN, True)
                    Excel_Zahlmarke("TOP3bruttoM", vTopk.TOPmieteB, True)
                    Excel_Zahlmarke("TOP3nettoBK", vTopk.TOPbkN, True)
                    Excel_Zahlmarke("TOP3mwstBK", vTopk.TOPbkB - vTopk.TOPbkN, True)
                    Excel_Zahlmarke("TOP3bruttoBK", vTopk.TOPbkB, True)
                End If

                Try
                    ExcelApp.Range("A1").Select()
                Catch ex As Exception
                End Try
                ' Saves the filled copy in place, so the stored document keeps the merged values.
                ExcelBook.Save()

                ' nEXPdir was defaulted above when empty, so this test passes in every call and
                ' the first worksheet is exported to mNameNeu. The first argument, 0, selects PDF
                ' as the fixed format. A failed export only sets mFehler.
                If nPelvetor = "Verzeichnis" Or nEXPdir <> "" Then
                    Try
                        ExcelBook.Worksheets(1).ExportAsFixedFormat(0, mNameNeu, 0)
                    Catch ex As Exception
                        MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "Dokument als PDF speichern")
                        mFehler = True
                    End Try
                End If

                ' Excel's PrintOut takes the copy count as its third argument, so nCopies counts
                ' extra copies and 0 prints one. "J" prints the whole workbook, "1" only the first
                ' worksheet.
                If nPrint = "J" Then
                    ExcelBook.PrintOut(,, (nCopies + 1), , nPrinter)
                End If
                If nPrint = "1" Then
                    ExcelBook.Worksheets(1).PrintOut(,, (nCopies + 1), , nPrinter)
                End If

                ' Closes the workbook and drops the shared references before Excel_Cleanup.
                ' GC.Collect then lets the released COM wrappers be finalized.
                ExcelBook.Close()
                ExcelBook = Nothing
                ExcelSheet = Nothing
                Excel_Cleanup()
                GC.Collect()
            End If

            ' The Word branch follows the Excel one but formats numbers into text itself: 1234.5
            ' with "###,##0.00" gives 1,234.50 in an English culture.
            If mDokument.ToUpper.EndsWith("DOC") Or
               mDokument.ToUpper.EndsWith("DOCX") Then
                Try
                Catch ex As Exception
                End Try
                Try
                    ' As with Excel, a WordApp instance from an earlier call is reused, and
                    ' IstGeladen notes whether it already existed.
                    If WordApp Is Nothing Then
                        WordApp = CreateObject("Word.Application")
                        IstGeladen = False
                    Else
                        IstGeladen = True
                    End If
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Dokument erstellen")
                    Return False
                End Try

                Try
                    WordApp.Visible = False
                    Thread.Sleep(300)
                    WordDoc = WordApp.Documents.Open(mDokument)
                    Try
                        ' View type 3 is Word's print layout view. A failure to set it is ignored
                        ' and the merge continues.
                        WordDoc.ActiveWindow.View.Type = 3
                    Catch
                    End Try
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    MsgBox("Fehler beim Laden von Datei " & mDokument & "!" & vbNewLine & ex.ToString, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Dokument erstellen")
                    WordDoc = Nothing
                    Word_Cleanup()
                    Return False
                End Try

                ' Word_Textmarke takes only a marker name and a text, so each value below is
                ' formatted before the call where needed.
                Word_Textmarke("Projektnummer", vProjekt.PJprojektnr)
                Word_Textmarke("Projektcode", vProjekt.PJkurzzeichen)
                Word_Textmarke("Projekt", vProjekt.PJname)
                Word_Textmarke("Benutzer", gUSR.USRname)
                Word_Textmarke("BenutzerKurz", gUSR.USRkurzz)
                Word_Textmarke("Datum", Format(Date.Now, gDatfmt))

                Word_Textmarke("Baulos", nTOP.TOPbaulos)
                Word_Textmarke("BaulosBemerkungen", vBaulos.BLbemerkung)
                Word_Textmarke("BaulosAnschrift", vBaulos.BLanschrift)

                Word_Textmarke("Top", nTOP.TOPeinheitennr)
                Word_Textmarke("TopParifizierung", nTOP.TOPparifizierung)
                Word_Textmarke("Einheitenart", LadeCodebezeichnung_2("EINHEITENART", nTOP.TOPeinheitenart, "A"))
                Word_Textmarke("Geschoss", LadeCodebezeichnung("GESCHOSS", nTOP.TOPgeschoss, "A"))
                Word_Textmarke("GeschossLang", LadeCodebezeichnung_2("GESCHOSS", nTOP.TOPgeschoss, "A"))
                ' Zimmer is passed unformatted, areas with two decimals and thousands grouping,
                ' and Nutzwerte as a whole number.
                Word_Textmarke("Zimmer", nTOP.TOPzimmer)
                Word_Textmarke("TopNutzwerte", Format(nTOP.TOPnutzwert, "###,##0"))
                Word_Textmarke("TopVerkaufsfläche", Format(nTOP.TOPwohnflaeche, "###,##0.00"))
                Word_Textmarke("TopWohnfläche", Format(nTOP.TOPwohnflaeche, "###,##0.00"))
                Word_Textmarke("TopNutzfläche", Format(nTOP.TOPnutzflaeche, "###,##0.00"))
                Word_Textmarke("TopTerrasse", Format(nTOP.TOPterasse, "###,##0.00"))
                Word_Textmarke("TopTerrassenBox", Format(nTOP.TOPterrbox, "###,##0.00"))
                Word_Textmarke("TopBalkon", Format(nTOP.TOPbalkon, "###,##0.00"))
                Word_Textmarke("TopLoggia", Format(nTOP.TOPloggia, "###,##0.00"))
                Word_Textmarke("TopGarten", Format(nTOP.TOPgarten, "###,##0.00"))
                Word_Textmarke("TopKeller", Format(nTOP.TOPkellerabteil, "###,##0.00"))
                Word_Textmarke("TopSonstigeText", LadeCodebezeichnung("SONSTFLAECHE", nTOP.TOPsonstflaeche, "A"))
                Word_Textmarke("TopSonstige", Format(nTOP.TOPsonstige, "###,##0.00"))

                ' The same funding calculation as in the Excel branch, including writing the
                ' result back into nTOP.TOPwbfauto.
                If nTOP.TOPwbf = -1 Then
                    If vBaulos.BLwbf > 0 Then
                        Word_Textmarke("TopWBF", vBaulos.BLwbf)
                    Else
                        Word_Textmarke("TopWBF", vProjekt.PJwbf)
                    End If
                    If nTOP.TOPwbfauto = 0 Then
                        If vBaulos.BLwbf > 0 Then
                            If vProjekt.PJwbfmax = 0 Or vProjekt.PJwbfmax > nTOP.TOPwohnflaeche Then
                                nTOP.TOPwbfauto = MathRound(((vBaulos.BLwbf * nTOP.TOPwohnflaeche - (49)) / 100), 0) * 100
                            Else
                                nTOP.TOPwbfauto = (MathRound(((vBaulos.BLwbf * vProjekt.PJwbfmax - (49)) / 100), 0) * 100)
                            End If

                        Else
                            If vProjekt.PJwbfmax = 0 Or vProjekt.PJwbfmax > nTOP.TOPwohnflaeche Then
                                nTOP.TOPwbfauto = MathRound(((vProjekt.PJwbf * nTOP.TOPwohnflaeche - (49)) / 100), 0) * 100
                            Else
                                nTOP.TOPwbfauto = (MathRound(((vProjekt.PJwbf * vProjekt.PJwbfmax - (49)) / 100), 0) * 100)

                            End If
                            If vProjekt.PJwbffix > 0 Then nTOP.TOPwbfauto = vProjekt.PJwbffix
                        End If
                    End If
                    Word_Textmarke("TopWBFbetrag", nTOP.TOPwbfauto)

                End If
                Word_Textmarke("TopSonstigeFörderung", nTOP.TOPwbfB)
                ' Unlike the Excel branch, the long descriptions here use the unit number instead
                ' of TOPparifizierung.
                wbfT = vProjekt.PJname & "  |  Top " & nTOP.TOPeinheitennr & "  |  "
                wbfK = vProjekt.PJname & "  |  " & nTOP.TOPeinheitennr & "  |  "
                If nTOP.TOPeinheitenart = "W" Then
                    If Math.Ceiling(nTOP.TOPzimmer) = Math.Floor(nTOP.TOPzimmer) Then
                        wbfT = wbfT & Format(nTOP.TOPzimmer, "#") & "-Zi-Wohnung"
                        wbfK = wbfK & Format(nTOP.TOPzimmer, "#") & "-Zi-Wohnung"
                    Else
                        wbfT = wbfT & Format(nTOP.TOPzimmer, "#.0") & "-Zi-Wohnung"
                        wbfK = wbfK & Format(nTOP.TOPzimmer, "#.0") & "-Zi-Wohnung"
                    End If
                Else
                    wbfT = wbfT & LadeCodebezeichnung_2("EINHEITENART", nTOP.TOPeinheitenart, "A")
                    wbfK = wbfK & LadeCodebezeichnung_2("EINHEITENART", nTOP.TOPeinheitenart, "A")
                End If
                Word_Textmarke("TopLangbezeichnung", wbfT)
                Word_Textmarke("TopLangbezeichnung2", wbfK)
                wbfBezeichnung = ""

                ' Word gets only the TopFlächen list; no Ca variant and no TopFlächen2 marker are
                ' written in this branch.
                If nTOP.TOPwohnflaeche > 0 Then wbfBezeichnung = nTOP.TOPwohnflaeche & "m² Verkaufsfläche"
                If nTOP.TOPnutzflaeche > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPnutzflaeche & "m² Nutzfläche"
                If nTOP.TOPterasse > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPterasse & "m² Terrasse"
                If nTOP.TOPterrbox > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPterrbox & "m² Terrassenbox"
                If nTOP.TOPbalkon > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPbalkon & "m² Balkon"
                If nTOP.TOPloggia > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPloggia & "m² Loggia"
                If nTOP.TOPgarten > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPgarten & "m² Garten"
                If nTOP.TOPkellerabteil > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPkellerabteil & "m² Kellerabteil"
                If nTOP.TOPsonstige > 0 Then wbfBezeichnung = wbfBezeichnung & ", " & nTOP.TOPsonstige & "m² " & LadeCodebezeichnung("SONSTFLAECHE", nTOP.TOPsonstflaeche, "A")
                If wbfBezeichnung.StartsWith(", ") Then wbfBezeichnung = wbfBezeichnung.Substring(2)
                Word_Textmarke("TopFlächen", wbfBezeichnung)

                Word_Textmarke("TopBrutto", Format(nTOP.TOPvkpreisbrutto, "##,###,##0.00"))
                Word_Textmarke("TopNetto", Format(nTOP.TOPvkpreisnetto, "##,###,##0.00"))
                Word_Textmarke("TopBruttoIst", Format(nTOP.TOPvkISTbrutto, "##,###,##0.00"))
                Word_Textmarke("TopNettoIst", Format(nTOP.TOPvkISTnetto, "##,###,##0.00"))
                Word_Textmarke("TopBruttoZubehör", Format(nTOP.TOPvkZUBbrutto, "##,###,##0.00"))
                Word_Textmarke("TopNettoZubehör", Format(nTOP.TOPvkZUBnetto, "##,###,##0.00"))
                Word_Textmarke("TopBruttoPortal", Format(nTOP.TOPvkSOLbrutto + nTOP.TOPvkZUBbrutto, "##,###,##0.00"))
                Word_Textmarke("TopNettoPortal", Format(nTOP.TOPvkSOLnetto + nTOP.TOPvkZUBnetto, "##,###,##0.00"))
                Word_Textmarke("TOPnettoM", Format(nTOP.TOPmieteN, "#,###,##0.00"))
                Word_Textmarke("TOPmwstM", Format(nTOP.TOPmieteB - nTOP.TOPmieteN, "#,###,##0.00"))
                Word_Textmarke("TOPbruttoM", Format(nTOP.TOPmieteB, "#,###,##0.00"))
                Word_Textmarke("TOPnettoBK", Format(nTOP.TOPbkN, "#,###,##0.00"))
                Word_Textmarke("TOPmwstBK", Format((nTOP.TOPbkB - nTOP.TOPbkN), "#,###,##0.00"))
                Word_Textmarke("TOPbruttoBK", Format(nTOP.TOPbkB, "#,###,##0.00"))

                Word_Textmarke("Status", LadeCodebezeichnung("EHSTATUS", nTOP.TOPehstatus, "A"))
                ' Per-m² prices are rounded to whole units and grouped. Only the gross and net
                ' list prices are written here, without the Ist variants that Excel receives.
                If nTOP.TOPwohnflaeche <> 0 Then Word_Textmarke("TopPreisM2", Format(MathRound(nTOP.TOPvkpreisbrutto / nTOP.TOPwohnflaeche, 0), "###,###"))
                If nTOP.TOPwohnflaeche <> 0 Then Word_Textmarke("TopPreisM2netto", Format(MathRound(nTOP.TOPvkpreisnetto / nTOP.TOPwohnflaeche, 0), "###,###"))
                ' Here the Top_2/TopG and Top_3/TopK numbers come from the loaded related units,
                ' so these markers stay untouched when a related unit is missing.
                If vTopg IsNot Nothing Then
                    Word_Textmarke("Top_2", vTopg.TOPeinheitennr)
                    Word_Textmarke("TopG", vTopg.TOPeinheitennr)
                    Word_Textmarke("Top2Parifizierung", vTopg.TOPparifizierung)
                    Word_Textmarke("Einheitenart2", LadeCodebezeichnung_2("EINHEITENART", vTopg.TOPeinheitenart, "A"))
                    Word_Textmarke("Top2Verkaufsfläche", Format(vTopg.TOPwohnflaeche, "###,##0.00"))
                    Word_Textmarke("Top2Wohnfläche", Format(vTopg.TOPwohnflaeche, "###,##0.00"))
                    Word_Textmarke("Top2Nutzfläche", Format(vTopg.TOPnutzflaeche, "###,##0.00"))
                    Word_Textmarke("Top2Brutto", Format(vTopg.TOPvkpreisbrutto, "##,###,##0.00"))
                    Word_Textmarke("Top2Netto", Format(vTopg.TOPvkpreisnetto, "##,###,##0.00"))
                    Word_Textmarke("Top2BruttoIst", Format(vTopg.TOPvkISTbrutto, "##,###,##0.00"))
                    Word_Textmarke("Top2NettoIst", Format(vTopg.TOPvkISTnetto, "##,###,##0.00"))
                    Word_Textmarke("TOP2nettoM", Format(vTopg.TOPmieteN, "#,###,##0.00"))
                    Word_Textmarke("TOP2mwstM", Format(vTopg.TOPmieteB - vTopg.TOPmieteN, "#,###,##0.00"))
                    Word_Textmarke("TOP2bruttoM", Format(vTopg.TOPmieteB, "#,###,##0.00"))
                    Word_Textmarke("TOP2nettoBK", Format(vTopg.TOPbkN, "#,###,##0.00"))
                    Word_Textmarke("TOP2mwstBK", Format(vTopg.TOPbkB - vTopg.TOPbkN, "#,###,##0.00"))
                    Word_Textmarke("TOP2bruttoBK", Format(vTopg.TOPbkB, "#,###,##0.00"))
                End If
                If vTopk IsNot Nothing Then
                    Word_Textmarke("Top_3", vTopk.TOPeinheitennr)
                    Word_Textmarke("TopK", vTopk.TOPeinheitennr)
                    Word_Textmarke("Top3Parifizierung", vTopk.TOPparifizierung)
                    Word_Textmarke("Einheitenart3", LadeCodebezeichnung_2("EINHEITENART", vTopk.TOPeinheitenart, "A"))
                    Word_Textmarke("Top3Verkaufsfläche", Format(vTopk.TOPwohnflaeche, "###,##0.00"))
                    Word_Textmarke("Top3Wohnfläche", Format(vTopk.TOPwohnflaeche, "###,##0.00"))
                    Word_Textmarke("Top3Nutzfläche", Format(vTopk.TOPnutzflaeche, "###,##0.00"))
                    Word_Textmarke("Top3Brutto", Format(vTopk.TOPvkpreisbrutto, "##,###,##0.00"))
                    Word_Textmarke("Top3Netto", Format(vTopk.TOPvkpreisnetto, "##,###,##0.00"))
                    Word_Textmarke("Top3BruttoIst", Format(vTopk.TOPvkISTbrutto, "##,###,##0.00"))
                    Word_Textmarke("Top3NettoIst", Format(vTopk.TOPvkISTnetto, "##,###,##0.00"))
                    Word_Textmarke("TOP3nettoM", Format(vTopk.TOPmieteN, "#,###,##0.00"))
                    Word_Textmarke("TOP3mwstM", Format(vTopk.TOPmieteB - vTopk.TOPmieteN, "#,###,##0.00"))
                    Word_Textmarke("TOP3bruttoM", Format(vTopk.TOPmieteB, "#,###,##0.00"))
                    Word_Textmarke("TOP3nettoBK", Format(vTopk.TOPbkN, "#,###,##0.00"))
                    Word_Textmarke("TOP3mwstBK", Format(vTopk.TOPbkB - vTopk.TOPbkN, "#,###,##0.00"))
                    Word_Textmarke("TOP3bruttoBK", Format(vTopk.TOPbkB, "#,###,##0.00"))
                End If

                Try
                    ' Updates the document's fields, so fields that depend on the filled markers
                    ' show the new values. Failures are ignored.
                    WordDoc.Fields.Update()
                Catch ex As Exception
                End Try
                ' The filled copy is saved before export and printing, so both work from the
                ' merged state.
                WordDoc.Save()
                ' The Word branch exports to PDF for "Verzeichnis" or when exposé parts are to be
                ' merged. The Excel branch exports whenever nEXPdir is not empty.
                If nPelvetor = "Verzeichnis" Or nEXPdoc.Rows.Count > 0 Then
                    Try
                        ' 17 selects PDF among Word's export formats. A failed export only sets
                        ' mFehler.
                        WordDoc.ExportAsFixedFormat(mNameNeu, 17, False, 1, , , , , , , , , , True)
                    Catch ex As Exception
                        MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "Dokument als PDF speichern")
                        mFehler = True
                    End Try
                End If

                ' Word prints to nPrinter by setting ActivePrinter on the application. The copy
                ' count is the eighth argument, nCopies + 1 as in Excel. nPrint "1" has no
                ' separate path in this branch.
                If nPrint = "J" Then
                    WordApp.ActivePrinter = nPrinter
                    WordDoc.PrintOut(, , , , , , , (nCopies + 1))
                End If
                ' False closes without saving again, because the document was already saved above.
                WordDoc.Close(False)
                WordDoc = Nothing
                Word_Cleanup()
                GC.Collect()
            End If

            ' Only an interactive run with no caller-given export directory opens the merged copy
            ' (stored or temp) for viewing.
            If nEinzel And mEXPdirLeer Then
                P_OpenFile(mDokument, "VIEW")
            End If

            ' Exposé assembly: a new PDF is created at mDateiNVII, and FileMode.Create replaces an
            ' existing file. The PDFs named by the rows are appended in table order.
            If nEXPdoc.Rows.Count > 0 Then
                Trace.WriteLine("Mischdokument " & nTOP.TOPeinheitennr & " Exposé")
                Dim vPDF As New Vintasoft.Imaging.Pdf.PdfDocument(mDateiNVII, FileMode.Create,
                                                                  New Vintasoft.Imaging.Pdf.PdfFormat("1.6", True, True))
                Dim mFile As String
                For intCount = 0 To nEXPdoc.Rows.Count - 1
                    ' Art False takes the full path from PfadDatei. Art True with Datei "*" means
                    ' the PDF just exported to mNameNeu; any other Datei is resolved per unit by
                    ' GetVarTopFileName from Pfad, Datei and the unit number.
                    If nEXPdoc.Rows(intCount).Item("Art") = False Then mFile = nEXPdoc.Rows(intCount).Item("PfadDatei")
                    If nEXPdoc.Rows(intCount).Item("Art") = True Then
                        If nEXPdoc.Rows(intCount).Item("Datei") = "*" Then mFile = mNameNeu Else _
                        mFile = GetVarTopFileName(nEXPdoc.Rows(intCount).Item("Pfad"), nEXPdoc.Rows(intCount).Item("Datei"), nTOP.TOPeinheitennr)
                    End If
                    ' A missing part is reported, marked in mFehler and skipped; the remaining
                    ' rows are still appended.
                    If FileExists(mFile) = False Then
                        MsgBox("Top " & nTOP.TOPeinheitennr & ": Datei " & mFile & " nicht gefunden.",
                               MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Expose erstellen")
                        mFehler = True
                    Else

                        Try
                            ' The part's pages are copied into the exposé, and the exposé is saved
                            ' after each part, so parts added before a later failure are already
                            ' written to the file.
                            Dim eDoc = New Vintasoft.Imaging.Pdf.PdfDocument(mFile, True)
                            vPDF.Pages.AddRange(eDoc.Pages.ToArray)
                            eDoc.Dispose()
                            vPDF.SaveChanges()
                        Catch ex As Exception
                            ' An unreadable part ends the whole unit with False after the exposé
                            ' is disposed. Unlike a missing file, it is not skipped.
                            MsgBox(String.Format("Fehler beim Verarbeiten der Datei {0}{1}{2}{3}", mFile, vbNewLine, vbNewLine, ex.ToString), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Expose erstellen")
                            mFehler = True
                            vPDF.Dispose()
                            Return False
                        End Try
                    End If
                Next
                ' A cover text is drawn on the first page, using the font, colour and position
                ' settings from xDB.
                If nDeckblatt <> "" Then
                    Using g = Vintasoft.Imaging.Pdf.Drawing.PdfGraphics.FromPage(vPDF.Pages(0))
                        Dim font As New Vintasoft.Imaging.Drawing.Gdi.GdiFont(xDB.FontName, xDB.FontSize, False, True)
                        Dim brush As New Vintasoft.Imaging.Pdf.Drawing.PdfBrush(Drawing.Color.FromArgb(xDB.ColorRed, xDB.ColorGreen, xDB.ColorBlue))
                        Dim textV3 As New Vintasoft.Imaging.Drawing.TextLayoutProperties()
                        Dim textPoint As New PointF
                        ' Alignment "L" measures PosBorder from the page's left edge and "R" from
                        ' its right edge. Any other value leaves X at zero and keeps the default
                        ' alignment.
                        If xDB.Alignment = "L" Then
                            textV3.TextAlignment = Vintasoft.Imaging.AnchorType.Left
                            textPoint.X = vPDF.Pages(0).MediaBox.Left + xDB.PosBorder
                        End If
                        If xDB.Alignment = "R" Then
                            textV3.TextAlignment = Vintasoft.Imaging.AnchorType.Right
                            textPoint.X = vPDF.Pages(0).MediaBox.Right - xDB.PosBorder
                        End If
                        textPoint.Y = xDB.PosBottom
                        ' Uses the same placeholders as the file name but keeps spaces, so "&P &T"
                        ' gives "120 Top 5".
                        Dim sDeck As String = nDeckblatt.Replace("&P", nTOP.TOPprojektnr).Replace("&B", nTOP.TOPbaulos).Replace("&T", "Top " & nTOP.TOPeinheitennr).Replace("&G", LadeCodebezeichnung("GESCHOSS", nTOP.TOPgeschoss, "A")).Replace("&Z", ZIme)
                        g.DrawString(sDeck, font, brush, textPoint, textV3)
                    End Using
                    vPDF.SaveChanges()
                End If
                ' The exposé is disposed before the store copy below reads the file.
                vPDF.Dispose()
                ' In directory mode the exposé exists only at mDateiNVII; otherwise it is stored
                ' as a document of its own.
                If nPelvetor <> "Verzeichnis" Then
                    ' Older exposés titled rErr are removed only in "Ersetzen" mode. With any
                    ' other mode, the new record is added next to them.
                    If nPelvetor = "Ersetzen" Then
                        vDokList.Load_DOK_TOP_Liste("",
                                                    "WHERE DTOprojektnr = " & lTOPprojektnr &
                                                    " AND DTOeinheitennr = '" & Replace(nTOP.TOPeinheitennr, "'", "''") &
                                                    "' AND STtitel = '" & Replace(rErr, "'", "''") & "'", False)
                        If vDokList.Count_DOK_TOP > 0 Then
                            For intCount = 1 To vDokList.Count_DOK_TOP
                                vDokBO = New GBO.DOK_TOP
                                vDokBO = vDokList.Get_DOK_TOP(intCount)
                                vDokBO.Delete_DOK_TOP(vDokBO)
                                miviLor_löschen(vDokBO.DTOstoreid)
                                ' The same web-attachment cleanup as for replaced merge copies
                                ' above.
                                If gPgmIP > 0 And vDokBO._STweb = -1 Then
                                    Dim vAnhangAlt As New GBO.WWW_ANHANG
                                    With vAnhangAlt
                                        .WAbereich = "D"
                                        .WAprojektnr = vDokBO.DTOprojektnr
                                        .WAeinheitennr = vDokBO.DTOeinheitennr
                                        .WAstoreid = vDokBO.DTOstoreid
                                        .Delete_WWW_ANHANG(vAnhangAlt)
                                    End With
                                End If
                            Next intCount
                        End If
                    End If

                    vStore = New GBO.MIVILOR
                    vStore.STstoreid = GetNewRecordID("ST")
                    ' The store name combines the unit number with mDateiENamA. The file type is
                    ' fixed to pdf, and STweb follows nPortalDoc.
                    vStore.STfilename = CreateFileName(nTOP.TOPprojektnr, 0, vStore.STstoreid, "TO",
                                                            nTOP.TOPeinheitennr & "_" & mDateiENamA)
                    vStore.STfileorig = mDateiNVII
                    vStore.STfiletype = "pdf"
                    vStore.STfilename = vStore.STfilename & ".pdf"
                    mDokument = gFilePath & vStore.STfilename
                    FileCopy(mDateiNVII, mDokument)
                    vStore.SThnr = 1
                    vStore.STtitel = rErr
                    vStore.STdescription = ""
                    vStore.STdatum = Today
                    vStore.STweb = nPortalDoc
                    ' Each failed insert from here on leaves the Try block through Exit Try, and
                    ' the method returns False.
                    If Not vStore.Insert_MIVILOR(vStore) Then Exit Try

                    vDokBO = New GBO.DOK_TOP
                    vDokBO.DTOstoreid = vStore.STstoreid
                    vDokBO.DTOprojektnr = nTOP.TOPprojektnr
                    vDokBO.DTOeinheitennr = nTOP.TOPeinheitennr
                    If Not vDokBO.Insert_DOK_TOP(vDokBO) Then Exit Try
                    ' A portal document also gets a web attachment in area "D" with WAsort 0,
                    ' labelled with the store title.
                    If nPortalDoc Then
                        Dim vAnhangNeu As New GBO.WWW_ANHANG
                        With vAnhangNeu
                            .WAbereich = "D"
                            .WAprojektnr = nTOP.TOPprojektnr
                            .WAeinheitennr = nTOP.TOPeinheitennr
                            .WAstoreid = vStore.STstoreid
                            .WAsort = 0
                            .WAtext = vStore.STtitel
                            If Not .Insert_WWW_ANHANG(vAnhangNeu) Then Exit Try
                        End With
                    End If
                End If

                Trace.WriteLine("Mischdokument " & nTOP.TOPeinheitennr & " Exposé Ende " & mFehler)

                ' mFehler makes the whole run return False even though the exposé was written and
                ' stored.
                If mFehler Then
                    Return False
                End If
            End If
            Return True

        Catch ex As Exception
            ' Any unexpected error is shown with its full text. Both Office sessions are then
            ' released, and errors raised during that cleanup are swallowed.
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Dokument erstellen")
            Try
                ExcelSheet = Nothing
                ExcelBook = Nothing
                Excel_Cleanup()
                WordDoc = Nothing
                Word_Cleanup()
                GC.Collect()
            Catch
            End Try
            Return False
        End Try

        ' Reached only through Exit Try after a failed insert.
        Return False
    End Function
#End Region

#End Region

End Class
