' Creates a unit document from a template. It copies the template file, registers the copy in the
' document store and in the unit's document list, and then fills named placeholders in the copy
' through Excel or Word automation. The data comes from the unit, its project, its construction
' lot and up to two linked units. Before that, earlier documents made from the same template for
' the same unit can be replaced, either after asking the user or, in batch mode, according to
' nReplace. The Excel and Word branches fill almost the same field set, but Excel receives raw
' numbers through Excel_Zahlmarke while Word receives strings preformatted with Format, and only
' Excel can print just the first sheet. The Office application objects, document references and
' IstGeladen are class fields; the load-failure paths and the outer handler clear the document
' references before calling the matching cleanup helper.
#Region "Imports"

Imports GBO

#End Region ' Imports

Partial Public Class Mietverwaltung_Einheiten
    Inherits System.Windows.Forms.UserControl


#Region "Funktionen"

#Region "Mischdokument"

    ''' <summary>
    ''' Returns True once the copy is registered, and also merged when it is an Excel or Word file.
    ''' Returns False on a missing template, Cancel, a failed Excel or Word start or load, a failed
    ''' insert or any caught exception. nEinzel selects single mode, which shows the replace prompt
    ''' and opens the result. nPrint "J" prints the whole document, "1" prints only the first sheet
    ''' in Excel, and nCopies + 1 copies are printed.
    ''' </summary>
    Private Function Mischdokument(nTOP As TOPS, nDok As String, nTitel As String, nEinzel As Boolean, nReplace As Boolean, nPrint As String, nPrinter As String, nCopies As Long) As Boolean

        ' TOPTG and TOPKE hold the linked units named by TOPeinheitennrTG and TOPeinheitennrKE;
        ' they become Nothing when no such number is set, and that gates the Top2 and Top3
        ' placeholder blocks.
        Dim TOPTG As New TOPS
        Dim TOPKE As New TOPS
        Dim Projektdaten As New PROJEKT
        Dim Baulosdaten As New BAULOS
        Dim Speicherdaten As New MIVILOR
        ' DokumentTOP is reused: it walks the old entries during deletion and is then filled and
        ' inserted as the link between the new store record and the unit.
        Dim DokumentTOP As New DOK_TOP
        Dim DokumenteTOP As New DOK_TOPListe

        Me.Cursor = Cursors.WaitCursor

        Try
            ' Templates are resolved under the global document path; this full path is also the
            ' STfileorig value that identifies earlier copies of the same template.
            Dim mFile As String = VELLENIA.syKonstanten.gDokPath & "\" & nDok
            Dim mDestinationFile As String

            ' The template is checked before the replace step, so existing documents stay when
            ' it is missing.
            Dim mInfo As New System.IO.FileInfo(mFile)
            If mInfo.Exists = False Then
                MsgBox("Vorlagedokument " & mFile & " nicht gefunden.", MsgBoxStyle.Critical, "Dokument erstellen")
                Return False
            End If

            ' Matching project, unit and STfileorig finds earlier documents made from this
            ' template for this unit. Single quotes in the unit number and the path are doubled so
            ' they stay inside the SQL string literals, e.g. Top 1'A becomes Top 1''A.
            DokumenteTOP.Load_DOK_TOP_Liste("", "WHERE DTOprojektnr = " & Me.lTOPprojektnr & " AND DTOeinheitennr = '" & Replace(nTOP.TOPeinheitennr, "'", "''") & "' AND STfileorig = '" & Replace(mFile, "'", "''") & "'", False)
            If DokumenteTOP.Count_DOK_TOP > 0 Then
                ' In single mode the user decides; in batch mode nReplace maps straight to vbYes
                ' or vbNo, so no dialog appears.
                If nEinzel Then
                    VELLENIA.syKonstanten.rC = MsgBox("Vorhandenes Dokument " & nTitel & " ersetzen?", MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel, "Dokument erstellen")
                Else
                    If nReplace Then VELLENIA.syKonstanten.rC = vbYes
                    If nReplace = False Then VELLENIA.syKonstanten.rC = vbNo
                End If
                ' Cancel ends without creating anything. No skips the deletion, so a second entry
                ' for the same template is added. Every other answer deletes the old entries
                ' first.
                If VELLENIA.syKonstanten.rC = vbCancel Then Return False
                If VELLENIA.syKonstanten.rC = vbNo Then GoTo Mischdokument_1
                ' The list is 1-based. For each old entry the code removes the unit link, then the
                ' stored file record by DTOstoreid. When gPgmIP is positive and _STweb is -1 (True
                ' in VB), it also removes the web attachment in area "D".
                For i = 1 To DokumenteTOP.Count_DOK_TOP
                    DokumentTOP = New DOK_TOP
                    DokumentTOP = DokumenteTOP.Get_DOK_TOP(i)
                    DokumentTOP.Delete_DOK_TOP(DokumentTOP)
                    A_BO.miviLor_löschen(DokumentTOP.DTOstoreid)
                    If VELLENIA.syKonstanten.gPgmIP > 0 And DokumentTOP._STweb = -1 Then
                        Dim Anhang As New WWW_ANHANG
                        With Anhang
                            .WAbereich = "D"
                            .WAprojektnr = DokumentTOP.DTOprojektnr
                            .WAeinheitennr = DokumentTOP.DTOeinheitennr
                            .WAstoreid = DokumentTOP.DTOstoreid
                            .Delete_WWW_ANHANG(Anhang)
                        End With
                    End If
                Next
            End If
Mischdokument_1:

            ' The new store id is drawn first because the generated file name embeds it, so each
            ' copy gets a name tied to its own store record.
            Speicherdaten.STstoreid = A_BO.GetNewRecordID("ST")
            Speicherdaten.STfilename = VELLENIA.syFunktionen.CreateFileName(nTOP.TOPprojektnr, 0, Speicherdaten.STstoreid, "TO", nTitel)
            Speicherdaten.STfileorig = mFile
            ' FileInfo.Extension includes the dot, so Substring drops the first character: ".docx"
            ' gives "docx" as STfiletype, and the full ".docx" is then appended to the generated
            ' name.
            Speicherdaten.STfiletype = mInfo.Extension.Substring(1, Len(mInfo.Extension) - 1)
            Speicherdaten.STfilename = Speicherdaten.STfilename & mInfo.Extension
            mDestinationFile = VELLENIA.syKonstanten.gFilePath & Speicherdaten.STfilename

            ' All merging happens on this copy under gFilePath; the template itself is only read.
            ' The copy exists on disk before the store record is inserted.
            FileCopy(Speicherdaten.STfileorig, mDestinationFile)

            Speicherdaten.SThnr = 1
            Speicherdaten.STtitel = nTitel
            Speicherdaten.STdescription = ""
            Speicherdaten.STdatum = Today
            ' A failed insert jumps to the end label, so the function returns its default False,
            ' leaving the copied file unmerged.
            If Speicherdaten.Insert_MIVILOR(Speicherdaten) = False Then GoTo Mischdokument_Exit

            With DokumentTOP

                .DTOstoreid = Speicherdaten.STstoreid
                .DTOprojektnr = nTOP.TOPprojektnr
                .DTOeinheitennr = nTOP.TOPeinheitennr
                ' Store id, project and unit overwrite whatever DokumentTOP held from the deletion
                ' loop; a failed insert again leaves through the end label with False.
                If .Insert_DOK_TOP(DokumentTOP) = False Then GoTo Mischdokument_Exit

            End With

            ' Gegenüberliegende TOP_TG ermitteln
            If nTOP.TOPeinheitennrTG.Length > 0 Then
                ' Read_TOPS is called on an instance and its result replaces that instance; the
                ' linked unit is read from the same project as nTOP.
                TOPTG = TOPTG.Read_TOPS(nTOP.TOPprojektnr, nTOP.TOPeinheitennrTG, "")
            Else
                TOPTG = Nothing
            End If

            ' Gegenüberliegende TOP_KE ermitteln
            If nTOP.TOPeinheitennrKE.Length > 0 Then
                TOPKE = TOPKE.Read_TOPS(nTOP.TOPprojektnr, nTOP.TOPeinheitennrKE, "")
            Else
                TOPKE = Nothing
            End If

            ' Projektdaten ermitteln
            Projektdaten = Projektdaten.Read_PROJEKT(nTOP.TOPprojektnr)

            ' Baulosdaten des TOPs ermitteln
            Baulosdaten = Baulosdaten.Read_BAULOS(nTOP.TOPprojektnr, nTOP.TOPbaulos)
            ' A missing lot is replaced by an empty BAULOS so the later BLwbf checks never
            ' dereference Nothing.
            If Baulosdaten Is Nothing Then Baulosdaten = New BAULOS

            ' Both suffixes are tested because "XLSX" does not end with "XLS", and upper-casing
            ' makes ".Xls" match too. A file matching neither this nor the Word test, such as
            ' ".pdf", stays registered but unfilled.
            If mDestinationFile.ToUpper.EndsWith("XLS") Or mDestinationFile.ToUpper.EndsWith("XLSX") Then

#Region "Excel File"

                Try
                Catch ex As Exception
                End Try

                ' Try to use the Excel Class to get an instance for OLE Automation from Excel
                Try
                    ' Try to get an object instance for Excel
                    If ExcelApp Is Nothing Then
                        ' Excel is late-bound through its ProgID. An ExcelApp field left set by an
                        ' earlier call is reused. IstGeladen records whether the instance already
                        ' existed (True) or was created here (False).
                        ExcelApp = CreateObject("Excel.Application")
                        IstGeladen = False
                    Else
                        IstGeladen = True
                    End If
                Catch e As Exception
                    Me.Cursor = Cursors.Default
                    MsgBox("Excel kann nicht gestartet werden", MsgBoxStyle.Critical, "Dokument erstellen")
                    Return False
                End Try

                Try
                    ' Make Excel invisible, do all work in memory
                    ExcelApp.Visible = False
                    ' Excel is shown only when the Windows user name equals one fixed account; for
                    ' everyone else the instance stays hidden.
                    If VELLENIA.syKonstanten.gWinUser = "pelvetor" Then
                        ExcelApp.Visible = True
                    End If
                    ' Open the Excel File as a Workbook object
                    ExcelBook = ExcelApp.Workbooks.Open(mDestinationFile)

                    ' COM collections are 1-based, so index 1 is the first worksheet, and only
                    ' that sheet is activated before the placeholders are filled.
                    ExcelSheet = ExcelBook.Worksheets(1)
                    ExcelSheet.Activate()

                Catch e As Exception
                    Me.Cursor = Cursors.Default
                    MsgBox("Fehler beim Laden von Datei " & mDestinationFile & "!" & vbNewLine & e.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
                    ' The workbook and sheet references are dropped before Excel_Cleanup runs, so
                    ' no reference to the failed workbook outlives the shared cleanup.
                    ExcelSheet = Nothing
                    ExcelBook = Nothing
                    Excel_Cleanup()
                    Return False
                End Try

                ' Excel_Textmarke passes values as text and Excel_Zahlmarke passes them as
                ' numbers; unlike the Word branch, numbers here are handed over unformatted.
                Excel_Textmarke("Projektnummer", Projektdaten.PJprojektnr, False)
                Excel_Textmarke("Projektcode", Projektdaten.PJkurzzeichen, False)
                Excel_Textmarke("Projekt", Projektdaten.PJname, False)

                Excel_Textmarke("Benutzer", A_BO.gUSR.USRname, False)
                Excel_Textmarke("BenutzerKurz", A_BO.gUSR.USRkurzz, False)
                Excel_Textmarke("Datum", Format(Date.Now, VELLENIA.syKonstanten.gDatfmt), False)

                Excel_Textmarke("Baulos", nTOP.TOPbaulos, False)

                Excel_Textmarke("Top", nTOP.TOPeinheitennr, False)
                Excel_Textmarke("TopParifizierung", nTOP.TOPparifizierung, False)
                Excel_Textmarke("Einheitenart", A_BO.LadeCodebezeichnung_2("EINHEITENART", nTOP.TOPeinheitenart, "A"), False)
                Excel_Textmarke("Geschoss", A_BO.LadeCodebezeichnung("GESCHOSS", nTOP.TOPgeschoss, "A"), False)
                Excel_Textmarke("GeschossLang", A_BO.LadeCodebezeichnung_2("GESCHOSS", nTOP.TOPgeschoss, "A"), False)

                Excel_Zahlmarke("Zimmer", nTOP.TOPzimmer, True)
                Excel_Zahlmarke("TopNutzwerte", nTOP.TOPnutzwert, True)

                Excel_Zahlmarke("TopNutzfläche", nTOP.TOPnutzflaeche, True)
                Excel_Zahlmarke("TopWohnfläche", nTOP.TOPwohnflaeche, True)
                ' The Verkaufsfläche placeholders take TOPwohnflaeche, the same value as the
                ' Wohnfläche ones.
                Excel_Zahlmarke("TopVerkaufsfläche", nTOP.TOPwohnflaeche, True)

                ' The "ca." variants concatenate the raw number, which converts with the current
                ' culture, e.g. 75.5 becomes "ca. 75,5" under German settings.
                Excel_Textmarke("TopNutzflächeCa", "ca. " & nTOP.TOPnutzflaeche, True)
                Excel_Textmarke("TopWohnflächeCa", "ca. " & nTOP.TOPwohnflaeche, True)
                Excel_Textmarke("TopVerkaufsflächeCa", "ca. " & nTOP.TOPwohnflaeche, True)

                Excel_Zahlmarke("TopTerasse", nTOP.TOPterasse, True)
                ' Both spellings of the terrace placeholder are filled from TOPterasse, so
                ' templates using either name get the value.
                Excel_Zahlmarke("TopTerrasse", nTOP.TOPterasse, True)
                Excel_Zahlmarke("TopTerrassenBox", nTOP.TOPterrbox, True)
                Excel_Zahlmarke("TopBalkon", nTOP.TOPbalkon, True)
                Excel_Zahlmarke("TopLoggia", nTOP.TOPloggia, True)
                Excel_Zahlmarke("TopGarten", nTOP.TOPgarten, True)
                Excel_Zahlmarke("TopKeller", nTOP.TOPkellerabteil, True)

                Excel_Textmarke("TopSonstigeText", A_BO.LadeCodebezeichnung("SONSTFLAECHE", nTOP.TOPsonstflaeche, "A"), False)
                Excel_Zahlmarke("TopSonstige", nTOP.TOPsonstige, True)

                Excel_Zahlmarke("TopBrutto", nTOP.TOPvkpreisbrutto, True)
                Excel_Zahlmarke("TopNetto", nTOP.TOPvkpreisnetto, True)
                Excel_Zahlmarke("TopBruttoIst", nTOP.TOPvkISTbrutto, True)
                Excel_Zahlmarke("TopNettoIst", nTOP.TOPvkISTnetto, True)

                Excel_Zahlmarke("TOPnettoM", nTOP.TOPmieteN, True)
                ' VAT is derived as gross minus net, e.g. TOPmieteB 550 and TOPmieteN 500 give 50;
                ' the BK fields and the linked units use the same subtraction.
                Excel_Zahlmarke("TOPmwstM", nTOP.TOPmieteB - nTOP.TOPmieteN, True)
                Excel_Zahlmarke("TOPbruttoM", nTOP.TOPmieteB, True)

                Excel_Zahlmarke("TOPnettoBK", nTOP.TOPbkN, True)
                Excel_Zahlmarke("TOPmwstBK", nTOP.TOPbkB - nTOP.TOPbkN, True)
                Excel_Zahlmarke("TOPbruttoBK", nTOP.TOPbkB, True)

                Excel_Textmarke("Status", A_BO.LadeCodebezeichnung("EHSTATUS", nTOP.TOPehstatus, "A"), True)

                ' Both per-area prices are skipped when TOPwohnflaeche is 0, avoiding a division
                ' by zero. For example, 300000 over 75 gives 4000 after MathRound to 0 decimals.
                If nTOP.TOPwohnflaeche <> 0 Then Excel_Zahlmarke("TopPreisM2", VELLENIA.syFunktionen.MathRound(CDec(nTOP.TOPvkpreisbrutto / nTOP.TOPwohnflaeche), 0), True)
                If nTOP.TOPwohnflaeche <> 0 Then Excel_Zahlmarke("TopPreisM2netto", VELLENIA.syFunktionen.MathRound(CDec(nTOP.TOPvkpreisnetto / nTOP.TOPwohnflaeche), 0), True)

                ' The funding block runs only when TOPwbf is -1, the value of True in VB;
                ' otherwise TopWBF and TopWBFbetrag stay unfilled.
                If nTOP.TOPwbf = -1 Then

                    ' A positive lot rate takes precedence; otherwise the project rate is shown.
                    If Baulosdaten.BLwbf > 0 Then Excel_Textmarke("TopWBF", Baulosdaten.BLwbf, True) Else Excel_Textmarke("TopWBF", Projektdaten.PJwbf, True)

                    ' An amount already stored in TOPwbfauto is kept; only 0 triggers the
                    ' calculation, and the result is written back into the caller's nTOP object.
                    If nTOP.TOPwbfauto = 0 Then
                        If Baulosdaten.BLwbf > 0 Then
                            ' The area is capped by PJwbfmax unless that is 0 or larger than the
                            ' living area. With PJwbfmax 80 and TOPwohnflaeche 95, 80 is used;
                            ' with 0 or 120, 95 is used.
                            If Projektdaten.PJwbfmax = 0 Or Projektdaten.PJwbfmax > nTOP.TOPwohnflaeche Then
                                ' Subtracting 49 before rounding to hundreds pushes the amount
                                ' down. Rate 1200 times 75.4 is 90480; minus 49 is 90431; over 100
                                ' is 904.31, rounded to 904, giving 90400. Plain rounding of 904.8
                                ' would give 90500.
                                nTOP.TOPwbfauto = VELLENIA.syFunktionen.MathRound(CDec(((Baulosdaten.BLwbf * nTOP.TOPwohnflaeche) - 49) / 100), 0) * 100
                            Else
                                nTOP.TOPwbfauto = VELLENIA.syFunktionen.MathRound(CDec(((Baulosdaten.BLwbf * Projektdaten.PJwbfmax) - 49) / 100), 0) * 100
                            End If
                        Else
                            If Projektdaten.PJwbfmax = 0 Or Projektdaten.PJwbfmax > nTOP.TOPwohnflaeche Then
                                nTOP.TOPwbfauto = VELLENIA.syFunktionen.MathRound(CDec(((Projektdaten.PJwbf * nTOP.TOPwohnflaeche) - 49) / 100), 0) * 100
                            Else
                                nTOP.TOPwbfauto = VELLENIA.syFunktionen.MathRound(CDec(((Projektdaten.PJwbf * Projektdaten.PJwbfmax) - 49) / 100), 0) * 100
                            End If
                            ' A positive fixed project amount overrides the computed one, but only
                            ' in the project-rate branch; a positive lot rate ignores PJwbffix.
                            If Projektdaten.PJwbffix > 0 Then nTOP.TOPwbfauto = Projektdaten.PJwbffix
                        End If
                    End If

                    Excel_Textmarke("TopWBFbetrag", nTOP.TOPwbfauto, False)
                End If

                Excel_Zahlmarke("TopSonstigeFörderung", nTOP.TOPwbfB, True)

                ' The two long names differ only in the "Top " prefix before TOPparifizierung;
                ' both get the same suffix below.
                Dim mBezeichnung As String = Projektdaten.PJname & "  |  Top " & nTOP.TOPparifizierung & "  |  "
                Dim mBezeichnung2 As String = Projektdaten.PJname & "  |  " & nTOP.TOPparifizierung & "  |  "

                ' Wohnungszimmer anhängen
                If nTOP.TOPeinheitenart = "W" Then
                    ' Ceiling equals Floor only for whole numbers, so 3 gives "3-Zi-Wohnung" and
                    ' 2.5 gives "2.5-Zi-Wohnung" with the culture's decimal separator. Format "#"
                    ' turns 0 into an empty string.
                    If Math.Ceiling(nTOP.TOPzimmer) = Math.Floor(nTOP.TOPzimmer) Then
                        mBezeichnung = mBezeichnung & Format(nTOP.TOPzimmer, "#") & "-Zi-Wohnung"
                        mBezeichnung2 = mBezeichnung2 & Format(nTOP.TOPzimmer, "#") & "-Zi-Wohnung"
                    Else
                        mBezeichnung = mBezeichnung & Format(nTOP.TOPzimmer, "#.0") & "-Zi-Wohnung"
                        mBezeichnung2 = mBezeichnung2 & Format(nTOP.TOPzimmer, "#.0") & "-Zi-Wohnung"
                    End If
                Else
                    ' Units of any other type get the long text of their unit type code instead of
                    ' a room count.
                    mBezeichnung = mBezeichnung & A_BO.LadeCodebezeichnung_2("EINHEITENART", nTOP.TOPeinheitenart, "A")
                    mBezeichnung2 = mBezeichnung2 & A_BO.LadeCodebezeichnung_2("EINHEITENART", nTOP.TOPeinheitenart, "A")
                End If

                Excel_Textmarke("TopLangbezeichnung", mBezeichnung, True)
                Excel_Textmarke("TopLangbezeichnung2", mBezeichnung2, True)

                ' The separator after the sales area is added only when a usable area follows it.
                ' Every later part brings its own leading ", ", which is stripped at the end if
                ' the string starts with it.
                Dim mFlaechen As String = ""
                If nTOP.TOPwohnflaeche > 0 Then mFlaechen = nTOP.TOPwohnflaeche & "m² Verkaufsfläche"
                If Len(mFlaechen) > 0 And nTOP.TOPnutzflaeche > 0 Then mFlaechen = mFlaechen & ", "
                If nTOP.TOPnutzflaeche > 0 Then mFlaechen = mFlaechen & nTOP.TOPnutzflaeche & "m² Nutzfläche"
                If nTOP.TOPterasse > 0 Then mFlaechen = mFlaechen & ", " & nTOP.TOPterasse & "m² Terrasse"
                If nTOP.TOPbalkon > 0 Then mFlaechen = mFlaechen & ", " & nTOP.TOPbalkon & "m² Balkon"
                If nTOP.TOPloggia > 0 Then mFlaechen = mFlaechen & ", " & nTOP.TOPloggia & "m² Loggia"
                If nTOP.TOPgarten > 0 Then mFlaechen = mFlaechen & ", " & nTOP.TOPgarten & "m² Garten"
                If nTOP.TOPkellerabteil > 0 Then mFlaechen = mFlaechen & ", " & nTOP.TOPkellerabteil & "m² Kellerabteil"
                If nTOP.TOPsonstige > 0 Then mFlaechen = mFlaechen & ", " & nTOP.TOPsonstige & "m² " & A_BO.LadeCodebezeichnung("SONSTFLAECHE", nTOP.TOPsonstflaeche, "A")
                ' With only a 12 m² terrace the string is ", 12m² Terrasse" before this step and
                ' "12m² Terrasse" after it.
                If mFlaechen.StartsWith(", ") Then mFlaechen = mFlaechen.Substring(2)
                Excel_Textmarke("TopFlächen", mFlaechen, True)
                Excel_Textmarke("TopFlächenCa", "ca. " & mFlaechen, True)

                Dim mFlaechen2 As String = ""
                If nTOP.TOPwohnflaeche > 0 Then mFlaechen2 = "Wohnfläche " & nTOP.TOPwohnflaeche & "m²"
                If nTOP.TOPgarten > 0 Then mFlaechen2 = mFlaechen2 & "  |  Garten " & nTOP.TOPgarten & "m²"
                If nTOP.TOPkellerabteil > 0 Then mFlaechen2 = mFlaechen2 & "  |  Keller " & nTOP.TOPkellerabteil & "m²"
                Excel_Textmarke("TopFlächen2", mFlaechen2, True)


                ' TopG and Top_2 both show the linked unit number even when it is empty; the
                ' detail placeholders follow only when the linked unit was read.
                Excel_Textmarke("TopG", nTOP.TOPeinheitennrTG, True)
                Excel_Textmarke("Top_2", nTOP.TOPeinheitennrTG, True)
                If Not TOPTG Is Nothing Then
                    Excel_Textmarke("Top2Parifizierung", TOPTG.TOPparifizierung, True)
                    Excel_Textmarke("Einheitenart2", A_BO.LadeCodebezeichnung_2("EINHEITENART", TOPTG.TOPeinheitenart, "A"), True)

                    Excel_Zahlmarke("Top2Verkaufsfläche", TOPTG.TOPwohnflaeche, True)
                    Excel_Zahlmarke("Top2Wohnfläche", TOPTG.TOPwohnflaeche, True)
                    Excel_Zahlmarke("Top2Nutzfläche", TOPTG.TOPnutzflaeche, True)

                    Excel_Textmarke("Top2VerkaufsflächeCa", "ca. " & TOPTG.TOPwohnflaeche, True)
                    Excel_Textmarke("Top2WohnflächeCa", "ca. " & TOPTG.TOPwohnflaeche, True)
                    Excel_Textmarke("Top2NutzflächeCa", "ca. " & TOPTG.TOPnutzflaeche, True)

                    Excel_Zahlmarke("Top2Brutto", TOPTG.TOPvkpreisbrutto, True)
                    Excel_Zahlmarke("Top2Netto", TOPTG.TOPvkpreisnetto, True)
                    Excel_Zahlmarke("Top2BruttoIst", TOPTG.TOPvkISTbrutto, True)
                    Excel_Zahlmarke("Top2NettoIst", TOPTG.TOPvkISTnetto, True)

                    Excel_Zahlmarke("TOP2nettoM", TOPTG.TOPmieteN, True)
                    Excel_Zahlmarke("TOP2mwstM", TOPTG.TOPmieteB - TOPTG.TOPmieteN, True)
                    Excel_Zahlmarke("TOP2bruttoM", TOPTG.TOPmieteB, True)

                    Excel_Zahlmarke("TOP2nettoBK", TOPTG.TOPbkN, True)
                    Excel_Zahlmarke("TOP2mwstBK", TOPTG.TOPbkB - TOPTG.TOPbkN, True)
                    Excel_Zahlmarke("TOP2bruttoBK", TOPTG.TOPbkB, True)

                End If

                Excel_Textmarke("TopK", nTOP.TOPeinheitennrKE, True)
                Excel_Textmarke("Top_3", nTOP.TOPeinheitennrKE, True)
                If Not TOPKE Is Nothing Then

                    Excel_Textmarke("Top3Parifizierung", TOPKE.TOPparifizierung, True)
                    Excel_Textmarke("Einheitenart3", A_BO.LadeCodebezeichnung_2("EINHEITENART", TOPKE.TOPeinheitenart, "A"), True)

                    Excel_Zahlmarke("Top3Verkaufsfläche", TOPKE.TOPwohnflaeche, True)
                    Excel_Zahlmarke("Top3wohnfläche", TOPKE.TOPwohnflaeche, True)
                    Excel_Zahlmarke("Top3Nutzfläche", TOPKE.TOPnutzflaeche, True)

                    Excel_Textmarke("Top3VerkaufsflächeCa", "ca. " & TOPKE.TOPwohnflaeche, True)
                    Excel_Textmarke("Top3WohnflächeCa", "ca. " & TOPKE.TOPwohnflaeche, True)
                    Excel_Textmarke("Top3NutzflächeCa", "ca. " & TOPKE.TOPnutzflaeche, True)

                    Excel_Zahlmarke("Top3Brutto", TOPKE.TOPvkpreisbrutto, True)
                    Excel_Zahlmarke("Top3Netto", TOPKE.TOPvkpreisnetto, True)
                    Excel_Zahlmarke("Top3BruttoIst", TOPKE.TOPvkISTbrutto, True)
                    Excel_Zahlmarke("Top3NettoIst", TOPKE.TOPvkISTnetto, True)

                    Excel_Zahlmarke("TOP3nettoM", TOPKE.TOPmieteN, True)
                    Excel_Zahlmarke("TOP3mwstM", TOPKE.TOPmieteB - TOPKE.TOPmieteN, True)
                    Excel_Zahlmarke("TOP3bruttoM", TOPKE.TOPmieteB, True)

                    Excel_Zahlmarke("TOP3nettoBK", TOPKE.TOPbkN, True)
                    Excel_Zahlmarke("TOP3mwstBK", TOPKE.TOPbkB - TOPKE.TOPbkN, True)
                    Excel_Zahlmarke("TOP3bruttoBK", TOPKE.TOPbkB, True)

                End If

                Try
                    ' Selecting A1 sets the selected cell that is saved with the workbook; any
                    ' error here is ignored so saving still happens.
                    ExcelApp.Range("A1").Select()
                Catch
                End Try

                ' Saving comes before printing and closing, so the filled copy is on disk even if
                ' printing then throws.
                ExcelBook.Save()

                If nPrint = "J" Then
                    ' Excel's PrintOut takes copies as its third and the printer as its fifth
                    ' argument; adding 1 means nCopies 0 prints one copy.
                    ExcelBook.PrintOut(, , nCopies + 1, , nPrinter)
                End If

                ' "1" prints only the first worksheet; values other than "J" and "1" skip
                ' printing.
                If nPrint = "1" Then
                    ExcelBook.Worksheets(1).PrintOut(, , nCopies + 1, , nPrinter)
                End If

                ' The workbook was just saved, so Close finds no pending changes.
                ExcelBook.Close()
                ExcelBook = Nothing

                ExcelSheet = Nothing
                Excel_Cleanup()

                ' Forcing a collection after the references are set to Nothing lets the runtime
                ' release its COM wrappers for the workbook and sheet.
                System.GC.Collect()

#End Region

            End If

            ' Tested separately from the Excel case; "DOCX" needs its own test because it does not
            ' end with "DOC".
            If mDestinationFile.ToUpper.EndsWith("DOC") Or mDestinationFile.ToUpper.EndsWith("DOCX") Then

#Region "Word File"

                Try
                Catch exa As Exception
                End Try

                ' Try to use the Word Class to get an instance for OLE Automation from Word
                Try
                    ' Try to get an object instance for Word
                    If WordApp Is Nothing Then
                        WordApp = CreateObject("Word.Application")
                        ' Same reuse rule as for Excel: the WordApp field persists across calls,
                        ' and IstGeladen records whether the instance already existed.
                        IstGeladen = False
                    Else
                        IstGeladen = True
                    End If
                Catch e As Exception
                    Me.Cursor = Cursors.Default
                    MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Dokument erstellen")
                    ' Exit Function returns the default False, the same result as Return False in
                    ' the Excel branch.
                    Exit Function
                End Try

                Try
                    ' Make Word invisible, do all work in memory
                    WordApp.Visible = False
                    Threading.Thread.Sleep(300)

                    ' The copy under gFilePath is opened, never the template.
                    WordDoc = WordApp.Documents.Open(mDestinationFile)
                    Try
                        ' A failure while switching the view is ignored, so the document still
                        ' counts as loaded.
                        WordDoc.ActiveWindow.View.Type = 3 'Print View
                    Catch

                    End Try

                Catch e As Exception
                    Me.Cursor = Cursors.Default
                    MsgBox("Fehler beim Laden von Datei " & mDestinationFile & "!" & vbNewLine & e.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
                    WordDoc = Nothing
                    Word_Cleanup()
                    Exit Function
                End Try

                Word_Textmarke("Projektnummer", Projektdaten.PJprojektnr)
                Word_Textmarke("Projektcode", Projektdaten.PJkurzzeichen)
                Word_Textmarke("Projekt", Projektdaten.PJname)

                Word_Textmarke("Benutzer", A_BO.gUSR.USRname)
                Word_Textmarke("BenutzerKurz", A_BO.gUSR.USRkurzz)
                Word_Textmarke("Datum", Format(Date.Now, VELLENIA.syKonstanten.gDatfmt))

                Word_Textmarke("Baulos", nTOP.TOPbaulos)

                Word_Textmarke("Top", nTOP.TOPeinheitennr)
                Word_Textmarke("TopParifizierung", nTOP.TOPparifizierung)
                Word_Textmarke("Einheitenart", A_BO.LadeCodebezeichnung_2("EINHEITENART", nTOP.TOPeinheitenart, "A"))
                Word_Textmarke("Geschoss", A_BO.LadeCodebezeichnung("GESCHOSS", nTOP.TOPgeschoss, "A"))
                Word_Textmarke("GeschossLang", A_BO.LadeCodebezeichnung_2("GESCHOSS", nTOP.TOPgeschoss, "A"))

                ' The room count is passed unformatted. Areas use grouping and two decimals, e.g.
                ' 1234.5 gives "1,234.50" or "1.234,50" depending on culture.
                Word_Textmarke("Zimmer", nTOP.TOPzimmer)
                ' Usage values are grouped without decimals, so 1234.6 becomes "1,235" in an
                ' English culture.
                Word_Textmarke("TopNutzwerte", Format(nTOP.TOPnutzwert, "###,##0"))

                Word_Textmarke("TopVerkaufsfläche", Format(nTOP.TOPwohnflaeche, "###,##0.00"))
                Word_Textmarke("TopWohnfläche", Format(nTOP.TOPwohnflaeche, "###,##0.00"))
                Word_Textmarke("TopNutzfläche", Format(nTOP.TOPnutzflaeche, "###,##0.00"))
                Word_Textmarke("TopTerasse", Format(nTOP.TOPterasse, "###,##0.00"))
                Word_Textmarke("TopTerrasse", Format(nTOP.TOPterasse, "###,##0.00"))
                Word_Textmarke("TopBalkon", Format(nTOP.TOPbalkon, "###,##0.00"))
                Word_Textmarke("TopLoggia", Format(nTOP.TOPloggia, "###,##0.00"))
                Word_Textmarke("TopGarten", Format(nTOP.TOPgarten, "###,##0.00"))
                Word_Textmarke("TopKeller", Format(nTOP.TOPkellerabteil, "###,##0.00"))

                Word_Textmarke("TopSonstigeText", A_BO.LadeCodebezeichnung("SONSTFLAECHE", nTOP.TOPsonstflaeche, "A"))
                Word_Textmarke("TopSonstige", Format(nTOP.TOPsonstige, "###,##0.00"))

                ' Same funding rule and calculation as in the Excel branch, again writing into
                ' nTOP.TOPwbfauto only when it is 0.
                If nTOP.TOPwbf = -1 Then

                    If Baulosdaten.BLwbf > 0 Then Word_Textmarke("TopWBF", Baulosdaten.BLwbf) Else Word_Textmarke("TopWBF", Projektdaten.PJwbf)

                    If nTOP.TOPwbfauto = 0 Then
                        If Baulosdaten.BLwbf > 0 Then
                            If Projektdaten.PJwbfmax = 0 Or Projektdaten.PJwbfmax > nTOP.TOPwohnflaeche Then
                                nTOP.TOPwbfauto = VELLENIA.syFunktionen.MathRound(CDec(((Baulosdaten.BLwbf * nTOP.TOPwohnflaeche) - 49) / 100), 0) * 100
                            Else
                                nTOP.TOPwbfauto = VELLENIA.syFunktionen.MathRound(CDec(((Baulosdaten.BLwbf * Projektdaten.PJwbfmax) - 49) / 100), 0) * 100
                            End If
                        Else
                            If Projektdaten.PJwbfmax = 0 Or Projektdaten.PJwbfmax > nTOP.TOPwohnflaeche Then
                                nTOP.TOPwbfauto = VELLENIA.syFunktionen.MathRound(CDec(((Projektdaten.PJwbf * nTOP.TOPwohnflaeche) - 49) / 100), 0) * 100
                            Else
                                nTOP.TOPwbfauto = VELLENIA.syFunktionen.MathRound(CDec(((Projektdaten.PJwbf * Projektdaten.PJwbfmax) - 49) / 100), 0) * 100
                            End If
                            If Projektdaten.PJwbffix > 0 Then nTOP.TOPwbfauto = Projektdaten.PJwbffix
                        End If
                    End If

                    Word_Textmarke("TopWBFbetrag", nTOP.TOPwbfauto)

                End If
                Word_Textmarke("TopSonstigeFörderung", nTOP.TOPwbfB)

                Dim mBezeichnung As String = Projektdaten.PJname & "  |  Top " & nTOP.TOPparifizierung & "  |  "
                Dim mBezeichnung2 As String = Projektdaten.PJname & "  |  " & nTOP.TOPparifizierung & "  |  "

                ' Wohnungszimmer anhängen
                If nTOP.TOPeinheitenart = "W" Then
                    If Math.Ceiling(nTOP.TOPzimmer) = Math.Floor(nTOP.TOPzimmer) Then
                        mBezeichnung = mBezeichnung & Format(nTOP.TOPzimmer, "#") & "-Zi-Wohnung"
                        mBezeichnung2 = mBezeichnung2 & Format(nTOP.TOPzimmer, "#") & "-Zi-Wohnung"
                    Else
                        mBezeichnung = mBezeichnung & Format(nTOP.TOPzimmer, "#.0") & "-Zi-Wohnung"
                        mBezeichnung2 = mBezeichnung2 & Format(nTOP.TOPzimmer, "#.0") & "-Zi-Wohnung"
                    End If
                Else
                    mBezeichnung = mBezeichnung & A_BO.LadeCodebezeichnung_2("EINHEITENART", nTOP.TOPeinheitenart, "A")
                    mBezeichnung2 = mBezeichnung2 & A_BO.LadeCodebezeichnung_2("EINHEITENART", nTOP.TOPeinheitenart, "A")
                End If

                ' Only the first long name has a Word placeholder here; TopLangbezeichnung2,
                ' TopFlächenCa and TopFlächen2 are filled only in the Excel branch.
                Word_Textmarke("TopLangbezeichnung", mBezeichnung)

                Dim mFlaechen As String = ""
                If nTOP.TOPwohnflaeche > 0 Then mFlaechen = nTOP.TOPwohnflaeche & "m² Verkaufsfläche"
                If Len(mFlaechen) > 0 And nTOP.TOPnutzflaeche > 0 Then mFlaechen = mFlaechen & ", "
                If nTOP.TOPnutzflaeche > 0 Then mFlaechen = mFlaechen & nTOP.TOPnutzflaeche & "m² Nutzfläche"
                If nTOP.TOPterasse > 0 Then mFlaechen = mFlaechen & ", " & nTOP.TOPterasse & "m² Terrasse"
                If nTOP.TOPbalkon > 0 Then mFlaechen = mFlaechen & ", " & nTOP.TOPbalkon & "m² Balkon"
                If nTOP.TOPloggia > 0 Then mFlaechen = mFlaechen & ", " & nTOP.TOPloggia & "m² Loggia"
                If nTOP.TOPgarten > 0 Then mFlaechen = mFlaechen & ", " & nTOP.TOPgarten & "m² Garten"
                If nTOP.TOPkellerabteil > 0 Then mFlaechen = mFlaechen & ", " & nTOP.TOPkellerabteil & "m² Kellerabteil"
                If nTOP.TOPsonstige > 0 Then mFlaechen = mFlaechen & ", " & nTOP.TOPsonstige & "m² " & A_BO.LadeCodebezeichnung("SONSTFLAECHE", nTOP.TOPsonstflaeche, "A")
                If mFlaechen.StartsWith(", ") Then mFlaechen = mFlaechen.Substring(2)
                Word_Textmarke("TopFlächen", mFlaechen)

                ' Both price patterns here and the rent and BK patterns below produce grouped
                ' values with two decimals, e.g. 350000 becomes "350,000.00" in an English
                ' culture.
                Word_Textmarke("TopBrutto", Format(nTOP.TOPvkpreisbrutto, "##,###,##0.00"))
                Word_Textmarke("TopNetto", Format(nTOP.TOPvkpreisnetto, "##,###,##0.00"))
                Word_Textmarke("TopBruttoIst", Format(nTOP.TOPvkISTbrutto, "##,###,##0.00"))
                Word_Textmarke("TopNettoIst", Format(nTOP.TOPvkISTnetto, "##,###,##0.00"))

                Word_Textmarke("TOPnettoM", Format(nTOP.TOPmieteN, "#,###,##0.00"))
                Word_Textmarke("TOPmwstM", Format(nTOP.TOPmieteB - nTOP.TOPmieteN, "#,###,##0.00"))
                Word_Textmarke("TOPbruttoM", Format(nTOP.TOPmieteB, "#,###,##0.00"))

                Word_Textmarke("TOPnettoBK", Format(nTOP.TOPbkN, "#,###,##0.00"))
                Word_Textmarke("TOPmwstBK", Format(nTOP.TOPbkB - nTOP.TOPbkN, "#,###,##0.00"))
                Word_Textmarke("TOPbruttoBK", Format(nTOP.TOPbkB, "#,###,##0.00"))

                Word_Textmarke("Status", A_BO.LadeCodebezeichnung("EHSTATUS", nTOP.TOPehstatus, "A"))

                ' Only the gross price per area is filled in Word, rounded to whole units and
                ' grouped; it is skipped when the living area is 0.
                If nTOP.TOPwohnflaeche <> 0 Then Word_Textmarke("TopPreisM2", Format(VELLENIA.syFunktionen.MathRound(CDec(nTOP.TOPvkpreisbrutto / nTOP.TOPwohnflaeche), 0), "###,###"))

                Word_Textmarke("TopG", nTOP.TOPeinheitennrTG)
                Word_Textmarke("Top_2", nTOP.TOPeinheitennrTG)
                ' The linked-unit blocks mirror the Excel ones but omit the "ca." text variants.
                If Not TOPTG Is Nothing Then
                    Word_Textmarke("Top2Parifizierung", TOPTG.TOPparifizierung)
                    Word_Textmarke("Einheitenart2", A_BO.LadeCodebezeichnung_2("EINHEITENART", TOPTG.TOPeinheitenart, "A"))

                    Word_Textmarke("Top2Verkaufsfläche", Format(TOPTG.TOPwohnflaeche, "###,##0.00"))
                    Word_Textmarke("Top2Wohnfläche", Format(TOPTG.TOPwohnflaeche, "###,##0.00"))
                    Word_Textmarke("Top2Nutzfläche", Format(TOPTG.TOPnutzflaeche, "###,##0.00"))

                    Word_Textmarke("Top2Brutto", Format(TOPTG.TOPvkpreisbrutto, "##,###,##0.00"))
                    Word_Textmarke("Top2Netto", Format(TOPTG.TOPvkpreisnetto, "##,###,##0.00"))
                    Word_Textmarke("Top2BruttoIst", Format(TOPTG.TOPvkISTbrutto, "##,###,##0.00"))
                    Word_Textmarke("Top2NettoIst", Format(TOPTG.TOPvkISTnetto, "##,###,##0.00"))

                    Word_Textmarke("TOP2nettoM", Format(TOPTG.TOPmieteN, "#,###,##0.00"))
                    Word_Textmarke("TOP2mwstM", Format(TOPTG.TOPmieteB - TOPTG.TOPmieteN, "#,###,##0.00"))
                    Word_Textmarke("TOP2bruttoM", Format(TOPTG.TOPmieteB, "#,###,##0.00"))

                    Word_Textmarke("TOP2nettoBK", Format(TOPTG.TOPbkN, "#,###,##0.00"))
                    Word_Textmarke("TOP2mwstBK", Format(TOPTG.TOPbkB - TOPTG.TOPbkN, "#,###,##0.00"))
                    Word_Textmarke("TOP2bruttoBK", Format(TOPTG.TOPbkB, "#,###,##0.00"))

                End If

                Word_Textmarke("TopK", nTOP.TOPeinheitennrKE)
                Word_Textmarke("Top_3", nTOP.TOPeinheitennrKE)
                If Not TOPKE Is Nothing Then

                    Word_Textmarke("Top3Parifizierung", TOPKE.TOPparifizierung)
                    Word_Textmarke("Einheitenart3", A_BO.LadeCodebezeichnung_2("EINHEITENART", TOPKE.TOPeinheitenart, "A"))

                    Word_Textmarke("Top3Verkaufsfläche", Format(TOPKE.TOPwohnflaeche, "###,##0.00"))
                    Word_Textmarke("Top3Wohnfläche", Format(TOPKE.TOPwohnflaeche, "###,##0.00"))
                    Word_Textmarke("Top3Nutzfläche", Format(TOPKE.TOPnutzflaeche, "###,##0.00"))

                    Word_Textmarke("Top3Brutto", Format(TOPKE.TOPvkpreisbrutto, "##,###,##0.00"))
                    Word_Textmarke("Top3Netto", Format(TOPKE.TOPvkpreisnetto, "##,###,##0.00"))
                    Word_Textmarke("Top3BruttoIst", Format(TOPKE.TOPvkISTbrutto, "##,###,##0.00"))
                    Word_Textmarke("Top3NettoIst", Format(TOPKE.TOPvkISTnetto, "##,###,##0.00"))

                    Word_Textmarke("TOP3nettoM", Format(TOPKE.TOPmieteN, "#,###,##0.00"))
                    Word_Textmarke("TOP3mwstM", Format(TOPKE.TOPmieteB - TOPKE.TOPmieteN, "#,###,##0.00"))
                    Word_Textmarke("TOP3bruttoM", Format(TOPKE.TOPmieteB, "#,###,##0.00"))

                    Word_Textmarke("TOP3nettoBK", Format(TOPKE.TOPbkN, "#,###,##0.00"))
                    Word_Textmarke("TOP3mwstBK", Format(TOPKE.TOPbkB - TOPKE.TOPbkN, "#,###,##0.00"))
                    Word_Textmarke("TOP3bruttoBK", Format(TOPKE.TOPbkB, "#,###,##0.00"))


                End If

                ' ein komplettes Update aller Felder der Vorlage(Fußzeile)
                Try
                    ' A failed field update is ignored so the document is still saved.
                    WordDoc.Fields.Update()
                Catch
                End Try

                ' Save the word document as Destination in our Doc folder
                WordDoc.Save()

                If nPrint = "J" Then
                    ' Print Document
                    WordApp.ActivePrinter = nPrinter
                    WordDoc.PrintOut(, , , , , , , nCopies + 1)
                End If

                ' Now close the word document but do not save the changes
                WordDoc.Close(False)
                WordDoc = Nothing

                ' Clean up open Word File and Application
                Word_Cleanup()

                ' Do Garbage Collection to keep down the memory hogging
                System.GC.Collect()

#End Region

            End If

            ' Open the file in the users associated application if only one file has been selected
            If nEinzel Then
                ' In single mode the file is opened whatever its extension, including files that
                ' were copied but not merged.
                VELLENIA.syFunktionen.P_OpenFile(mDestinationFile, "VIEW")
            End If

            ' Also reached for files that are neither Excel nor Word, which were copied and
            ' registered only.
            Return True
        Catch ex As Exception
            ' Any exception after the template check lands here, and the full exception text is
            ' shown to the user.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Dokument erstellen")

            Try
                ' The handler cannot tell which branch failed, so it clears and cleans up both
                ' Excel and Word; errors during cleanup are swallowed so the function still
                ' returns False.
                ExcelSheet = Nothing
                ExcelBook = Nothing
                Excel_Cleanup()

                WordDoc = Nothing
                Word_Cleanup()

                ' Do Garbage Collection to keep down the memory hogging
                System.GC.Collect()

            Catch exa As Exception
            End Try

            Return False
        End Try

' Reached only by the jumps after a failed insert; falling through to End Function returns the
' default False.
Mischdokument_Exit:

    End Function

#End Region ' Mischdokument

#End Region ' Funktionen

End Class
