Imports Xunit
Imports VELLENIA.syKonstanten

''' <summary>
''' Projekte, Einheiten und Verkauf auf der ausgelieferten Datenbank, wie ein Benutzer sie eingibt: jede
''' Maske speichert den neuen Satz mit den Vorgaben, die sie aus den Codetabellen und Optionen setzt
''' (Projektart und Bereich "0", Rechnungskreis, Finanzierung, Ausführung "0", Raum "0",
''' Garantieart "E", Vertragsart "1" ...). Ein Dokument einer Einheit aus einer Datei ohne Endung wird
''' mit leerem Dateityp abgelegt. Eine schon verrechnete GU-Position zeigt einem Benutzer ohne Recht nichts.
''' </summary>
<Collection("Datenbank")>
Public Class ProjektverkaufTests
    Implements IDisposable

    ''' <summary>
    ''' One number serves as project number and, in several tests, as contract number, defect id and
    ''' address number. Cleanup can therefore key on it alone.
    ''' </summary>
    Private Const PJ As Long = 996101

    Public Sub New()
        Maske.Anmelden()
        ' Removes whatever an aborted run left under PJ before the test begins.
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Must run before DOK_TOP is cleared, because the subquery finds the stored documents
        ' through the DOK_TOP rows of this project.
        Maske.Ausführen("DELETE FROM MIVILOR WHERE STstoreid IN (SELECT DTOstoreid FROM DOK_TOP WHERE DTOprojektnr = " & PJ & ")")
        ' Each pair is a table and its project-number column. Every table is cleared with the same
        ' DELETE pattern.
        For Each t As String() In {New String() {"PROJEKT", "PJprojektnr"}, New String() {"TOPS", "TOPprojektnr"}, New String() {"MAENGEL", "MNGprojektnr"},
                                   New String() {"KVERTRAG", "KVKprojektnr"}, New String() {"DOKVL", "DVLprojektnr"}, New String() {"AR", "ARKprojektnr"},
                                   New String() {"DOK_TOP", "DTOprojektnr"}, New String() {"WWW", "WWprojektnr"}}
            Maske.Ausführen("DELETE FROM " & t(0) & " WHERE " & t(1) & " = " & PJ)
        Next
    End Sub

    ''' <summary>Ein Projekt, wie die Projektmaske es anlegt (Land, Steuerung, Gewerkvariante aus den Vorgaben).</summary>
    Private Shared Sub Projekt_anlegen(ByVal nProjektnr As Long)
        ' The project number is the only parameter. Tests that need another country or settings
        ' change this row afterwards with UPDATE.
        Maske.Ausführen("INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen, PJbereich, PJprojektart, PJland, PJland2, PJland3, PJwcd, PJrekreis)" &
                      " VALUES (?, 'Verkaufstest', 'VT', '0', '0', 'A', '1', 'A', 'EUR', '0')", nProjektnr)
    End Sub

    <Fact>
    Public Sub Projekt_WirdMitDenVorgabenGespeichert()
        Dim dtl As New GUI.PROJEKT_DTL
        Dim m = Maske.Meldungen(Sub()
                                    ' Given Nothing as its record, the mask starts without data,
                                    ' and the test types number, name and short sign itself.
                                    dtl.PROJEKT_DTL_show("", New GUI.PROJEKT_Args(Nothing), False)
                                    Using frm = Maske.Fenster(dtl)
                                        Maske.Tippen(dtl, "txtPJprojektnr", PJ)
                                        Maske.Tippen(dtl, "txtPJname", "Verkaufstest")
                                        Maske.Tippen(dtl, "txtPJkurzzeichen", "VT")
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        Maske.Keine(m)
        ' Neither the billing circle nor the financing was typed. The stored "0" values therefore
        ' come from what the mask sets on saving.
        Assert.Equal("0", Maske.Wert("SELECT PJrekreis FROM PROJEKT WHERE PJprojektnr = ?", PJ))
        Assert.Equal("0", Maske.Wert("SELECT PJfinanzierung FROM PROJEKT WHERE PJprojektnr = ?", PJ))
    End Sub

    <Fact>
    Public Sub Einheit_WirdMitDenVorgabenGespeichert()
        Projekt_anlegen(PJ)
        Dim dtl As New GUI.TOP_DTL
        Dim m = Maske.Meldungen(Sub()
                                    dtl.TOP_DTL_show("", New GUI.TOP_Args(Nothing), PJ, False)
                                    Using frm = Maske.Fenster(dtl)
                                        Maske.Tippen(dtl, "txtTOPeinheitennr", "T1")
                                        Maske.Tippen(dtl, "txtTOPgeschoss", "EG")
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        Maske.Keine(m)
        ' The execution field is never typed, so "0" here is the value the mask supplies.
        Assert.Equal("0", Maske.Wert("SELECT TOPausführung FROM TOPS WHERE TOPprojektnr = ? AND TOPeinheitennr = 'T1'", PJ))
        ' ohne Verkaufsstatus "" (frei), nicht NULL: der Kaufvertragsassistent wählt TOPehstatus <> '4'
        Assert.Equal("", Maske.Wert("SELECT TOPehstatus FROM TOPS WHERE TOPprojektnr = ? AND TOPeinheitennr = 'T1'", PJ))
    End Sub

    <Fact>
    Public Sub Einheit_MitPortaltextOhneHaus_WirdGespeichert()
        ' ein Portalsatz ohne Haus (WWhaus leer), wie ihn die Mietansicht ohne Hausauswahl anlegt
        Projekt_anlegen(PJ)
        ' The unit and the WWW text row are inserted with no house column, which leaves WWhaus
        ' empty for the reread and save below.
        Maske.Ausführen("INSERT INTO TOPS (TOPprojektnr, TOPeinheitennr, TOPeinheitenart, TOPgeschoss, TOPausführung, TOPaeda) VALUES (?, 'T1', 'W', '0', '0', ?)", PJ, Today)
        Maske.Ausführen("INSERT INTO WWW (WWart, WWprojektnr, WWeinheitennr, WWtext1) VALUES ('T', ?, 'T1', 'Wohnung (Top T1)')", PJ)
        Dim dtl As New GUI.TOP_DTL
        ' Cleared so that "ok" below can only come from this save.
        gCmdRC = ""
        Dim m = Maske.Meldungen(Sub()
                                    ' Reads unit T1 of the project back through GBO.TOPS, so the
                                    ' mask edits an existing unit rather than creating one.
                                    dtl.TOP_DTL_show("", New GUI.TOP_Args(New GBO.TOPS().Read_TOPS(PJ, "T1", "1")), PJ, False)
                                    Using frm = Maske.Fenster(dtl)
                                        Maske.Tippen(dtl, "txtTOPzimmer", 3D)
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        Maske.Keine(m)
        Assert.Equal("ok", gCmdRC)
    End Sub

    <Fact>
    Public Sub Mangel_WirdMitRaumGespeichert()
        ' die Mängelliste öffnet mit der Option PARMNG.x6 "N" diese Maske
        Projekt_anlegen(PJ)
        Dim dtl As New GUI.MAENGEL_DTL
        Dim m = Maske.Meldungen(Sub()
                                    dtl.MAENGEL_DTL_show("", New GUI.MAENGEL_Args(Nothing), PJ, "")
                                    Using frm = Maske.Fenster(dtl, "   Neuanlage")
                                        Maske.Tippen(dtl, "TxtMNGbeschreibung", "Riss im Estrich")
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        Maske.Keine(m)
        ' Only the description was typed, so the room "0" is set by the mask itself.
        Assert.Equal("0", Maske.Wert("SELECT MNGraum FROM MAENGEL WHERE MNGprojektnr = ?", PJ))
    End Sub

    ''' <summary>
    ''' Wiedervorlage aus einem Mangel (Mangelart mit Wiedervorlage), dessen Zuständigkeitsbereich leer ist:
    ''' das Wiedervorlagefenster geht auf.
    ''' </summary>
    <Fact>
    Public Sub Mangel_WiedervorlageOhneZuständigkeitsbereich()
        Projekt_anlegen(PJ)
        ' A defect type with index 99 whose third text is 'J'. The cache is refreshed so the mask
        ' sees it, and the Finally block removes it and refreshes again so later tests do not.
        Maske.Ausführen("INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPsort, CTPtxt1, CTPtxt2, CTPtxt3) VALUES ('MÄNGELART', '99', 'A', 99, 'mit Wiedervorlage', '', 'J')")
        ' The defect id equals PJ, so Read_MAENGEL(PJ) below finds this row with an empty
        ' responsibility area.
        Maske.Ausführen("INSERT INTO MAENGEL (MNGid, MNGprojektnr, MNGeinheitennr, MNGmangelart, MNGzustbereich, MNGbeschreibung) VALUES (?, ?, '', '99', '', 'Fenster undicht')", PJ, PJ)
        GBO.A_BO.RefreshCodetabelle("MÄNGELART")
        Dim dtl As New GUI.MAENGEL_DTLa
        Dim wv As Boolean
        Try
            Dim m = Maske.Meldungen(Sub()
                                        dtl.MAENGEL_DTLa_show("", New GUI.MAENGEL_Args(New GBO.MAENGEL().Read_MAENGEL(PJ)), PJ, "")
                                        Using frm = Maske.Fenster(dtl)
                                            Maske.Klicken(dtl, "cmdWVcreate")
                                        End Using
                                    End Sub, Function(f)
                                                 If f.Text <> "   Wiedervorlage" Then Return False
                                                 wv = True
                                                 f.Close()
                                                 Return True
                                             End Function)
            Maske.Keine(m)
            Assert.True(wv)
        Finally
            Maske.Ausführen("DELETE FROM CODE_POS WHERE CTPcodename = 'MÄNGELART' AND CTPindex = '99'")
            GBO.A_BO.RefreshCodetabelle("MÄNGELART")
        End Try
    End Sub

    ''' <summary>
    ''' Von zwei Unternehmern eines Mangels wird der zweite gelöscht und gespeichert: die weiteren
    ''' Unternehmer sind danach leer und nennen den gelöschten nicht mehr.
    ''' </summary>
    <Fact>
    Public Sub Mangel_OhneZweitenUnternehmerHatKeineWeiteren()
        Projekt_anlegen(PJ)
        ' Two addresses: PJ is the main contractor and PJ + 1 is the second, named "Neben Bau".
        Maske.Ausführen("INSERT INTO ADRESSE (ADadnr, ADznf1, ADsube) VALUES (?, 'Haupt Bau', 'Haupt Bau'), (?, 'Neben Bau', 'Neben Bau')", PJ, PJ + 1)
        ' The defect already names the second contractor in MNGweitere. The test checks that this
        ' text is gone after the second contractor is removed.
        Maske.Ausführen("INSERT INTO MAENGEL (MNGid, MNGprojektnr, MNGeinheitennr, MNGadnrWV, MNGweitere, MNGmangelart, MNGzustbereich, MNGarchiviert, MNGgeschoss, MNGraum, MNGbeschreibung)" &
                        " VALUES (?, ?, '', ?, 'Neben Bau', '01', '001', '0', '0', '0', 'Fenster undicht')", PJ, PJ, PJ)
        ' Both contractors are linked to defect PJ, so the grid below shows two rows.
        Maske.Ausführen("INSERT INTO MAENGEL_AD (MNAid, MNAadnr) VALUES (?, ?), (?, ?)", PJ, PJ, PJ, PJ + 1)
        Dim dtl As New GUI.MAENGEL_DTL
        Try
            Dim m = Maske.Meldungen(Sub()
                                        dtl.MAENGEL_DTL_show("", New GUI.MAENGEL_Args(New GBO.MAENGEL().Read_MAENGEL(PJ)), PJ, "")
                                        Using frm = Maske.Fenster(dtl)
                                            Dim grid = CType(Maske.Feld(dtl, "Unternehmer"), Infragistics.Win.UltraWinGrid.UltraGrid)
                                            ' Row 1 is the second contractor. The first
                                            ' context-menu entry is clicked for it, and DoEvents
                                            ' lets the grid finish before OK.
                                            grid.ActiveRow = grid.Rows(1)
                                            grid.ContextMenu.MenuItems(0).PerformClick()
                                            Application.DoEvents()
                                            Maske.Klicken(dtl, "cmdOK")
                                        End Using
                                    End Sub)
            Maske.Keine(m)
            ' Exactly one link must remain, and the text of further contractors must be empty
            ' rather than still naming "Neben Bau".
            Assert.Equal(1L, CLng(Maske.Wert("SELECT COUNT(*) FROM MAENGEL_AD WHERE MNAid = ?", PJ)))
            Assert.Equal("", Maske.Wert("SELECT MNGweitere FROM MAENGEL WHERE MNGid = ?", PJ))
        Finally
            Maske.Ausführen("DELETE FROM MAENGEL_AD WHERE MNAid = ?", PJ)
            Maske.Ausführen("DELETE FROM ADRESSE WHERE ADadnr IN (?, ?)", PJ, PJ + 1)
        End Try
    End Sub

    <Fact>
    Public Sub Bankgarantie_ZumKaufvertrag()
        Projekt_anlegen(PJ)
        ' The bank guarantee refers to this purchase contract through the contract number typed
        ' into TxtKVBvertragsnr.
        Maske.Ausführen("INSERT INTO KVERTRAG (KVKvertragsnr, KVKprojektnr, KVKadnr) VALUES (?, ?, 0)", PJ, PJ)
        Dim dtl As New GUI.KVERTRAG_BG_DTL
        Dim m = Maske.Meldungen(Sub()
                                    dtl.KVERTRAG_BG_DTL_show("", New GUI.KVERTRAG_BG_Args(Nothing), PJ, "")
                                    Using frm = Maske.Fenster(dtl)
                                        Maske.Tippen(dtl, "TxtKVBvertragsnr", PJ)
                                        Maske.Tippen(dtl, "TxtKVBbetrag", 25000D)
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        Try
            Maske.Keine(m)
            ' The guarantee type was never typed, so "E" is the value the mask sets on saving.
            Assert.Equal("E", Maske.Wert("SELECT KVBgarantieart FROM KVERTRAG_BG WHERE KVBvertragsnr = ?", PJ))
        Finally
            Maske.Ausführen("DELETE FROM KVERTRAG_BG WHERE KVBvertragsnr = ?", PJ)
        End Try
    End Sub

    <Fact>
    Public Sub Kaufvertrag_MitDemAssistenten()
        Projekt_anlegen(PJ)
        ' The project's only unit, so it is row 0 of the assistant's grid below.
        Maske.Ausführen("INSERT INTO TOPS (TOPprojektnr, TOPeinheitennr, TOPeinheitenart, TOPehstatus, TOPgeschoss) VALUES (?, 'T1', 'W', '1', '0')", PJ)
        Maske.Ausführen("INSERT INTO ADRESSE (ADadnr, ADznf1, ADsube, ADanrede, ADzuskennz, ADland) VALUES (996111, 'Käufertest', 'Käufertest', '1', 'P', 'A')")
        ' die Vorlage, wie sie der Benutzer im Projekt unter Dokumentvorlagen einträgt
        Maske.Ausführen("INSERT INTO DOKVL (DVLprojektnr, DVLlfdnr, DVLbereich, DVLbezeichnung, DVLfile) VALUES (?, 1, 'KV1', 'Kaufvertrag', 'Kaufvertrag.docx')", PJ)
        Dim dtl As New GUI.KVERTRAG_NEW
        Try
            Dim m = Maske.Meldungen(Sub()
                                        dtl.KVERTRAG_NEW_show("", New GUI.KVERTRAG_Args(Nothing), 996111, PJ)
                                        Using frm = Maske.Fenster(dtl)
                                            Dim grid = CType(Maske.Feld(dtl, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)
                                            ' Ticking "Ausw" selects the unit for the contract.
                                            grid.Rows(0).Cells("Ausw").Value = True
                                            Maske.Tippen(dtl, "txtKVKzpname", "STD")
                                            Maske.Klicken(dtl, "cmdOK")
                                        End Using
                                    End Sub)
            Maske.Keine(m)
            ' The expected 1 is the DVLlfdnr of the template inserted above.
            Assert.Equal(1L, CLng(Maske.Wert("SELECT KVKvorlagenr FROM KVERTRAG WHERE KVKprojektnr = ?", PJ)))
        Finally
            ' Positions and unit links are found through the project's contracts. They must go
            ' before Dispose deletes KVERTRAG, or the subqueries would no longer find them.
            Maske.Ausführen("DELETE FROM KVERTRAG_TOP WHERE KVTvertragsnr IN (SELECT KVKvertragsnr FROM KVERTRAG WHERE KVKprojektnr = ?)", PJ)
            Maske.Ausführen("DELETE FROM KVERTRAG_POS WHERE KVPvertragsnr IN (SELECT KVKvertragsnr FROM KVERTRAG WHERE KVKprojektnr = ?)", PJ)
            ' The buyer address has no project column, so Dispose would not remove it.
            Maske.Ausführen("DELETE FROM ADRESSE WHERE ADadnr = 996111")
        End Try
    End Sub

    <Fact>
    Public Sub Kaufvertrag_BehältDieBesonderenVereinbarungen()
        Projekt_anlegen(PJ)
        Maske.Ausführen("INSERT INTO TOPS (TOPprojektnr, TOPeinheitennr, TOPeinheitenart, TOPehstatus, TOPgeschoss) VALUES (?, 'T1', 'W', '1', '0')", PJ)
        Maske.Ausführen("INSERT INTO ADRESSE (ADadnr, ADznf1, ADsube, ADanrede, ADzuskennz, ADland) VALUES (996111, 'Käufertest', 'Käufertest', '1', 'P', 'A')")
        Maske.Ausführen("INSERT INTO DOKVL (DVLprojektnr, DVLlfdnr, DVLbereich, DVLbezeichnung, DVLfile) VALUES (?, 1, 'KV1', 'Kaufvertrag', 'Kaufvertrag.docx')", PJ)
        Dim dtl As New GUI.KVERTRAG_NEW
        Try
            Dim m = Maske.Meldungen(Sub()
                                        dtl.KVERTRAG_NEW_show("", New GUI.KVERTRAG_Args(Nothing), 996111, PJ)
                                        Using frm = Maske.Fenster(dtl)
                                            CType(Maske.Feld(dtl, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid).Rows(0).Cells("Ausw").Value = True
                                            Maske.Tippen(dtl, "txtKVKzpname", "STD")
                                            Maske.Tippen(dtl, "txtKVKbesonderes", "Einbauküche bleibt")
                                            Maske.Klicken(dtl, "cmdOK")
                                        End Using
                                    End Sub)
            Maske.Keine(m)
            ' The special agreements text must be stored exactly as typed.
            Assert.Equal("Einbauküche bleibt", Maske.Wert("SELECT KVKbesonderes FROM KVERTRAG WHERE KVKprojektnr = ?", PJ))
        Finally
            Maske.Ausführen("DELETE FROM KVERTRAG_TOP WHERE KVTvertragsnr IN (SELECT KVKvertragsnr FROM KVERTRAG WHERE KVKprojektnr = ?)", PJ)
            Maske.Ausführen("DELETE FROM KVERTRAG_POS WHERE KVPvertragsnr IN (SELECT KVKvertragsnr FROM KVERTRAG WHERE KVKprojektnr = ?)", PJ)
            Maske.Ausführen("DELETE FROM ADRESSE WHERE ADadnr = 996111")
        End Try
    End Sub

    <Fact>
    Public Sub Sofortrechnung_WirdGespeichert()
        ' wie "Sofortfaktura" der Rechnungsliste: die Rechnung steht, bevor die Maske aufgeht
        Projekt_anlegen(PJ)
        ' The invoice is built and inserted in code with a fresh number from GetNewRecordID("AR").
        ' The mask then opens on a record that already exists.
        Dim ar As New GBO.AR With {.ARKarechnungsnr = GBO.A_BO.GetNewRecordID("AR"), .ARKprojektnr = PJ, .ARKrekreis = "0", .ARKrechart = "X",
                                   .ARKvertragsart = "R", .ARKdatum = Today, .ARKbenutzerfuer = gWinUser, .ARKuser = gWinUser, .ARKbereich = "0"}
        ' If this insert fails, the mask has nothing to read back, so the test stops here.
        Assert.True(ar.Insert_AR(ar))
        Dim dtl As New GUI.AR_DTL_direkt
        Dim m = Maske.Meldungen(Sub()
                                    Using frm = Maske.Fenster(dtl, "   Neu")
                                        dtl.AR_DTL_direkt_show("", New GUI.AR_Args(ar.Read_AR(ar.ARKarechnungsnr)))
                                        Maske.Tippen(dtl, "txtARKbelegnummer", "SF-1")
                                        Maske.Tippen(dtl, "txtARKnetto", 100D)
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        Maske.Keine(m)
        ' CDec makes the database value comparable with the Decimal 100.
        Assert.Equal(100D, CDec(Maske.Wert("SELECT ARKnetto FROM AR WHERE ARKarechnungsnr = ?", ar.ARKarechnungsnr)))
    End Sub

    <Fact>
    Public Sub Dokument_EinerEinheitAusEinerDateiOhneEndung()
        ' wie eine Datei ohne Endung, die der Benutzer auf die Dokumente der Einheit zieht
        Projekt_anlegen(PJ)
        ' The file is written into Maske.Ordner under a name with no extension.
        Dim datei As String = IO.Path.Combine(Maske.Ordner, "Aufmass")
        IO.File.WriteAllText(datei, "Aufmaß")
        ' The store id is taken before the mask opens, so the saved document can be read back by
        ' this exact id.
        Dim st As Long = GBO.A_BO.GetNewRecordID("ST")
        Dim dtl As New GUI.MIVILOR_DTL
        Dim m = Maske.Meldungen(Sub()
                                    dtl.MIVILOR_DTL_show("TO", PJ, PJ, "T1", "Aufmass", st, "", 0, datei, 0)
                                    Using frm = Maske.Fenster(dtl)
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        Maske.Keine(m)
        ' With no extension in the file name, the stored file type is expected to be empty, not
        ' NULL.
        Assert.Equal("", Maske.Wert("SELECT STfiletype FROM MIVILOR WHERE STstoreid = ?", st))
    End Sub

    <Fact>
    Public Sub Sonderwunsch_AnzahlungNachProjektsatz()
        ' österreichisches Projekt mit 3 % Anzahlung (PJkvkreg), Anzahlungszeilen eingeschaltet (PARVK1.x3 "J")
        Projekt_anlegen(PJ)
        ' PJkvkreg 3 means a 3 % down payment.
        Maske.Ausführen("UPDATE PROJEKT SET PJkvkreg = 3 WHERE PJprojektnr = ?", PJ)
        ' The contract number equals PJ. The Sonderwunsch mask is opened for project PJ, and its
        ' positions are read back and deleted by this number.
        Maske.Ausführen("INSERT INTO KVERTRAG (KVKvertragsnr, KVKprojektnr, KVKadnr, KVKsteuertyp, KVKmwstproz) VALUES (?, ?, 0, '2', 20)", PJ, PJ)
        ' The option is global state. Its old value is saved here and restored in Finally, so
        ' later tests see it unchanged.
        Dim x3 As String = GBO.Programmoptionen.PARVK1.x3
        GBO.Programmoptionen.PARVK1.x3 = "J"
        Dim dtl As New GUI.KVERTRAG_SWK_DTL
        Try
            Dim m = Maske.Meldungen(Sub()
                                        dtl.KVERTRAG_SWK_DTL_show("", New GUI.KVERTRAG_SWK_Args(Nothing), PJ)
                                        Using frm = Maske.Fenster(dtl)
                                            Maske.Tippen(dtl, "txtKSKeinheitennr", "T1")
                                            Maske.Tippen(dtl, "txtKSKbeschreibung", "Küche")
                                            Maske.Tippen(dtl, "txtKSKnetto", 1000D)
                                            Maske.Klicken(dtl, "cmdOK")
                                        End Using
                                    End Sub)
            Maske.Keine(m)
            ' 3 % of the typed net 1000 gives 30, expected on the position with number -3.
            Assert.Equal(30D, CDec(Maske.Wert("SELECT KSPnetto FROM KVERTRAG_SWP WHERE KSPvertragsnr = ? AND KSPposnr = -3", PJ)))
        Finally
            GBO.Programmoptionen.PARVK1.x3 = x3
            Maske.Ausführen("DELETE FROM KVERTRAG_SWP WHERE KSPvertragsnr = ?", PJ)
            Maske.Ausführen("DELETE FROM KVERTRAG_SWK WHERE KSKvertragsnr = ?", PJ)
        End Try
    End Sub

    <Fact>
    Public Sub EinheitEntfernen_ItalienNeinLässtDieEinheit()
        Projekt_anlegen(PJ)
        Maske.Ausführen("UPDATE PROJEKT SET PJland = 'IT' WHERE PJprojektnr = ?", PJ)
        ' Status '4' together with country 'IT' sets up the case in which removing the unit leads
        ' to two confirmations.
        Maske.Ausführen("INSERT INTO TOPS (TOPprojektnr, TOPeinheitennr, TOPeinheitenart, TOPehstatus, TOPgeschoss) VALUES (?, 'T1', 'W', '4', '0')", PJ)
        Maske.Ausführen("INSERT INTO KVERTRAG (KVKvertragsnr, KVKprojektnr, KVKadnr) VALUES (?, ?, 0)", PJ, PJ)
        ' The single unit link whose removal is requested below.
        Maske.Ausführen("INSERT INTO KVERTRAG_TOP (KVTvertragsnr, KVTprojektnr, KVTeinheitennr, KVTnetto, KVTbrutto) VALUES (?, ?, 'T1', 100000, 100000)", PJ, PJ)
        Dim lst As New GUI.Kvertrag_top_LST_KVTvertragsnr
        ' die zweite Rückfrage (Hinweis auf die manuelle Anpassung) wird mit Nein beantwortet
        Dim n As Integer
        ' Counts dialogs titled "Löschen bestätigen". The first gets False; the second is answered
        ' by clicking the button with DialogResult No or the text "No".
        Dim nein = Function(f As Form)
                       If f.Text <> "Löschen bestätigen" Then Return False
                       n += 1
                       If n < 2 Then Return False
                       Dim b = f.Controls.OfType(Of Button).First(Function(x) x.DialogResult = DialogResult.No OrElse x.Text = "No")
                       ' Queued with BeginInvoke, so the click runs in the dialog's own message
                       ' loop after this function returns.
                       f.BeginInvoke(New MethodInvoker(AddressOf b.PerformClick))
                       Return True
                   End Function
        Try
            Dim m = Maske.Meldungen(Sub()
                                        Using frm = Maske.Fenster(lst)
                                            lst.Kvertrag_top_LST_KVTvertragsnr_show(PJ)
                                            Dim grid = CType(Maske.Feld(lst, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)
                                            grid.ActiveRow = grid.Rows(0)
                                            ' "Löschen" im Kontextmenü der Liste
                                            grid.ContextMenuStrip.Show(grid, New Drawing.Point(10, 30))
                                            Dim löschen = grid.ContextMenuStrip.Items.Cast(Of ToolStripItem).First(Function(i) i.AccessibleName = "Löschen")
                                            grid.ContextMenuStrip.Close()
                                            löschen.PerformClick()
                                            Application.DoEvents()
                                        End Using
                                    End Sub, nein)
            ' n = 2 shows that both confirmations appeared. A count of 1 shows that answering No
            ' left the unit link in place.
            Assert.Equal(2, n)
            Assert.Equal(1L, CLng(Maske.Wert("SELECT COUNT(*) FROM KVERTRAG_TOP WHERE KVTvertragsnr = ?", PJ)))
        Finally
            Maske.Ausführen("DELETE FROM KVERTRAG_TOP WHERE KVTvertragsnr = ?", PJ)
        End Try
    End Sub

    <Fact>
    Public Sub GuPositionen_EinePositionTrägtDasMwStKennzeichen()
        Projekt_anlegen(PJ)
        Maske.Ausführen("INSERT INTO KVERTRAG (KVKvertragsnr, KVKprojektnr, KVKadnr) VALUES (?, ?, 0)", PJ, PJ)
        ' Payment plan VT1 with basis 'GU' and a single position carrying the full 100 %.
        Maske.Ausführen("INSERT INTO ZAHLPLAN (ZPKzpname, ZPKbezeichnung, ZPKgrundlage, ZPKland, ZPKsort, ZPKloek) VALUES ('VT1', 'Verkaufstest', 'GU', '', 1, '')")
        Maske.Ausführen("INSERT INTO ZAHLPLAN_POS (ZPPzpname, ZPPposnr, ZPPbezeichnung, ZPPanteil) VALUES ('VT1', 1, 'Übergabe', 100)")
        Dim dlg As New GUI.Kvertrag_POS_NEW_GU
        Try
            Dim m = Maske.Meldungen(Sub()
                                        ' The last argument is 20. With the typed net of 1000 the
                                        ' expected VAT below is 1000 × 20 % = 200.
                                        dlg.Kvertrag_POS_NEW_GU_show("", New GUI.KVERTRAG_POS_Args(New GBO.KVERTRAG_POS), PJ, PJ, 20)
                                        Using frm = Maske.Fenster(dlg)
                                            Maske.Tippen(dlg, "txtKVKzpname", "VT1")
                                            Maske.Tippen(dlg, "xxxSummeNetto", 1000D)
                                            Maske.Klicken(dlg, "cmdOK")
                                        End Using
                                    End Sub)
            Maske.Keine(m)
            Assert.Equal(200D, CDec(Maske.Wert("SELECT KVPmwst FROM KVERTRAG_POS WHERE KVPvertragsnr = ?", PJ)))
            ' The position must also carry VAT flag 1, not only the amount.
            Assert.Equal(1L, CLng(Maske.Wert("SELECT KVPmwstkz FROM KVERTRAG_POS WHERE KVPvertragsnr = ?", PJ)))
        Finally
            Maske.Ausführen("DELETE FROM KVERTRAG_POS WHERE KVPvertragsnr = ?", PJ)
            Maske.Ausführen("DELETE FROM ZAHLPLAN_POS WHERE ZPPzpname = 'VT1'")
            Maske.Ausführen("DELETE FROM ZAHLPLAN WHERE ZPKzpname = 'VT1'")
        End Try
    End Sub

    <Fact>
    Public Sub GuPosition_MitRechnungOhneRechtBleibtLeer()
        ' ohne Recht auf Kaufverträge ("0") zeigt die Maske auch eine schon verrechnete Position nicht
        Projekt_anlegen(PJ)
        ' Built in memory only. KVParechnungsnr = 1 marks the position as already invoiced, and no
        ' row is written to the database.
        Dim pos As New GBO.KVERTRAG_POS With {.KVPvertragsnr = PJ, .KVPposnr = 1, .KVPtext = "Übergabe", .KVParechnungsnr = 1}
        Dim dtl As New GUI.KVERTRAG_POS_DTL_GU
        ' The user's current right is read first and written back in Finally, so other tests run
        ' with the original right.
        Dim recht As Object = Maske.Wert("SELECT USRberkvertrag FROM BENUTZER WHERE USRbenutzer = 'pelvetor'")
        Maske.Ausführen("UPDATE BENUTZER SET USRberkvertrag = '0' WHERE USRbenutzer = 'pelvetor'")
        Try
            ' The mask is only filled, not placed in a window or saved.
            Dim m = Maske.Meldungen(Sub() dtl.KVERTRAG_POS_DTL_GU_show("", New GUI.KVERTRAG_POS_Args(pos), PJ, PJ, 20))
            Maske.Keine(m)
            ' Although the position has the text "Übergabe", the field must stay empty for a user
            ' without the right.
            Assert.Equal("", Maske.Feld(dtl, "txtKVPtext").Text)
        Finally
            Maske.Ausführen("UPDATE BENUTZER SET USRberkvertrag = ? WHERE USRbenutzer = 'pelvetor'", recht)
        End Try
    End Sub
End Class
