Imports Xunit
Imports VELLENIA.syKonstanten

''' <summary>
''' Eine Sofortrechnung an Frau Lang bekommt mit "Rechnung" ihr Dokument aus der Vorlage der Firma
''' (VORLAGEN RE8), wird danach in der Freigabeliste (AR_LST_FIBU) freigegeben und aus der FIBU-Liste
''' (FIBU_Detail) an die Buchhaltung übergeben; ein Rechnungsabruf
''' (AR_NEW) bekommt sein Dokument aus der Vorlage des Projekts für seine Belegart.
''' </summary>
<Collection("Datenbank")>
Public Class AusgangsrechnungDokumentTests
    Implements IDisposable

    ''' <summary>
    ''' One number serves as project, address, mandant code index and contract number. This ties all
    ''' test rows together, so Dispose can delete them by this single key.
    ''' </summary>
    Private Const PJ As Long = 996231

    ''' <summary>
    ''' Dispose is called before inserting, to clear rows an aborted earlier run left behind. The
    ''' project's mandant 'RT31' matches CTPtxt1 of the MANDANT code row inserted with index PJ.
    ''' </summary>
    Public Sub New()
        Maske.Anmelden()
        Dispose()
        Maske.Ausführen("INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen, PJrekreis, PJwcd, PJmandant) VALUES (?, 'Rechnungstest', 'RT', '0', 'EUR', 'RT31')", PJ)
        Maske.Ausführen("INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPtxt1, CTPtxt5) VALUES ('MANDANT', ?, 'A', 'RT31', 'PDF')", PJ)
        Maske.Ausführen("INSERT INTO ADRESSE (ADadnr, ADznf1, ADsube, ADanrede, ADzuskennz, ADland) VALUES (?, 'Lang', 'Lang', '2', 'P', 'A')", PJ)
    End Sub

    ''' <summary>
    ''' The order matters. MIVILOR and AR_TXT rows are found through AR, and GFALL_AKT rows through
    ''' GFALL, so AR and GFALL must still exist when those statements run. PROJEKT and ADRESSE are
    ''' deleted last.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each s As String In {"MIVILOR WHERE STstoreid IN (SELECT ARKstoreid FROM AR WHERE ARKprojektnr = ?)", "AR_TXT WHERE ARTarechnungsnr IN (SELECT ARKarechnungsnr FROM AR WHERE ARKprojektnr = ?)",
                                 "GFALL_AKT WHERE GFAgfnummer IN (SELECT GFgfnummer FROM GFALL WHERE GFprojektnr = ?)", "GFALL_VTL WHERE GFVprojektnr = ?", "GFALL WHERE GFprojektnr = ?",
                                 "FIBU WHERE FIBprojektnr = ?", "CODE_POS WHERE CTPcodename = 'MANDANT' AND CTPindex = ?", "AR WHERE ARKprojektnr = ?", "KVERTRAG WHERE KVKprojektnr = ?", "DOKVL WHERE DVLprojektnr = ?", "PROJEKT WHERE PJprojektnr = ?", "ADRESSE WHERE ADadnr = ?"}
            ' Each entry is a table plus its condition, and the single "?" in each is bound to PJ.
            Maske.Ausführen("DELETE FROM " & s, PJ)
        Next
    End Sub

    <Fact>
    Public Sub Sofortrechnung_BekommtIhrDokumentWirdFreigegebenUndÜbergeben()
        ' The record id comes from GetNewRecordID. Project and address are both PJ, so the invoice
        ' goes to the test address of the test project.
        Dim ar As New GBO.AR With {.ARKarechnungsnr = GBO.A_BO.GetNewRecordID("AR"), .ARKprojektnr = PJ, .ARKadnr = PJ, .ARKrekreis = "0", .ARKrechart = "X",
                                   .ARKvertragsart = "R", .ARKdatum = Today, .ARKbenutzerfuer = gWinUser, .ARKuser = gWinUser, .ARKbereich = "0"}
        ' Insert_AR receives the object itself as its argument and reports success as True.
        Assert.True(ar.Insert_AR(ar))
        ' One position: amount 100 with VAT code '20' and the text that the document check looks
        ' for later.
        Maske.Ausführen("INSERT INTO AR_TXT (ARTarechnungsnr, ARTarechnungspos, ARTbetrag, ARTmwst, ARTtext) VALUES (?, 1, 100, '20', 'Planungsleistung')", ar.ARKarechnungsnr)
        Dim dtl As New GUI.AR_DTL_direkt
        ' Meldungen runs the action and returns the messages shown meanwhile, each as "title:
        ' text", as the assertions compare them.
        Dim m = Maske.Meldungen(Sub()
                                    Using frm = Maske.Fenster(dtl)
                                        dtl.AR_DTL_direkt_show("", New GUI.AR_Args(ar.Read_AR(ar.ARKarechnungsnr)))
                                        ' Types the document number and then clicks cmdAR, which
                                        ' creates the invoice document from the template.
                                        Maske.Tippen(dtl, "txtARKbelegnummer", "RE-23")
                                        Maske.Klicken(dtl, "cmdAR")
                                    End Using
                                End Sub)
        ' zuletzt zeigt die Maske das Dokument (über den Öffner des Desktops), ohne Fehlermeldung
        Assert.Empty(m)
        ' Reread the invoice, because creating the document sets ARKstoreid, the link to the
        ' storage row.
        ar = ar.Read_AR(ar.ARKarechnungsnr)
        ' The storage row gives the file name, which is appended to gFilePath. The document is
        ' read as plain text.
        Dim dokument As String = IO.File.ReadAllText(gFilePath & New GBO.MIVILOR().Read_MIVILOR(ar.ARKstoreid).STfilename)
        Assert.Contains("Sehr geehrte Frau Lang,", dokument)
        ' A position line is tab-separated: text, the project currency (PJwcd 'EUR'), and the
        ' amount with two decimals and a decimal comma, so 100 becomes "100,00".
        Assert.Contains("Planungsleistung" & vbTab & "EUR" & vbTab & "100,00", dokument)

        Using lst As New GUI.AR_LST_FIBU, frm = Maske.Fenster(lst)
            lst.AR_LST_FIBU_show(PJ, "")
            Dim grid = CType(Maske.Feld(lst, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)
            ' Row 0 is the test invoice, the only invoice of project PJ in this test.
            grid.Rows(0).Cells("Auswahl").Value = True
            ' The Toolbar property is not public, so it is read through reflection. The non-public
            ' RaiseToolClick then raises the same event as clicking the tool "Kontrolliert-OK".
            Dim t = CType(lst.GetType().GetProperty("Toolbar", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(lst), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            m = Maske.Meldungen(Sub() t.GetType().GetMethod("RaiseToolClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(t, {t.Tools("Kontrolliert-OK")}))
        End Using
        ' A single confirmation message that counts one released invoice.
        Assert.Equal({"Rechnungen freigeben: 1 Rechnungen freigegeben"}, m)
        ' After release, ARKbuchkz is "1"; after the handover it becomes "2".
        Assert.Equal("1", Maske.Wert("SELECT ARKbuchkz FROM AR WHERE ARKarechnungsnr = ?", ar.ARKarechnungsnr))

        ' die FIBU-Liste (Status 1) führt sie, "An FIBU übergeben" legt sie als PDF in den Übergabeordner
        Dim x4 As String = GBO.Programmoptionen.PARFB2.x4
        ' x4 is the handover folder. It is pointed at a "FIBU" subfolder of Maske.Ordner, with a
        ' trailing backslash because paths are built by concatenation. The Finally block restores
        ' it even if the test fails.
        GBO.Programmoptionen.PARFB2.x4 = IO.Path.Combine(Maske.Ordner, "FIBU") & "\"
        Try
            Using lst As New GUI.FIBU_Detail, frm = Maske.Fenster(lst)
                ' "1" is the status whose entries the list shows; the handover then needs the
                ' released invoice to appear here.
                lst.FIBU_Detail_show(PJ, "1")
                Dim grid = CType(Maske.Feld(lst, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)
                ' Only the test invoice is listed, identified by the document number typed in the
                ' detail window.
                Assert.Equal({"RE-23"}, grid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) CStr(r.Cells("Belegnummer").Value)))
                grid.Rows(0).Cells("Auswahl").Value = True
                m = Maske.Meldungen(Sub() Maske.Werkzeug(lst, "Tool-OK"))
            End Using
        Finally
            GBO.Programmoptionen.PARFB2.x4 = x4
        End Try
        Assert.Equal({"Rechnungen an Buchhaltung übergeben: 1 Rechnungen übergeben"}, m)
        ' The outgoing-invoice FIBU row ('A') is marked "2", just like the invoice itself on the
        ' next line.
        Assert.Equal("2", Maske.Wert("SELECT FIBgebucht FROM FIBU WHERE FIBkzEA = 'A' AND FIBarechnungsnr = ?", ar.ARKarechnungsnr))
        Assert.Equal("2", Maske.Wert("SELECT ARKbuchkz FROM AR WHERE ARKarechnungsnr = ?", ar.ARKarechnungsnr))
    End Sub

    <Fact>
    Public Sub Freigabe_MitPdfUmwandlung_BehältDasDokumentBeiGroßerEndung()
        Dim ar As New GBO.AR With {.ARKarechnungsnr = GBO.A_BO.GetNewRecordID("AR"), .ARKprojektnr = PJ, .ARKadnr = PJ, .ARKrekreis = "0", .ARKrechart = "X",
                                   .ARKvertragsart = "R", .ARKdatum = Today, .ARKbenutzerfuer = gWinUser, .ARKuser = gWinUser, .ARKbereich = "0"}
        Assert.True(ar.Insert_AR(ar))
        Maske.Ausführen("INSERT INTO AR_TXT (ARTarechnungsnr, ARTarechnungspos, ARTbetrag, ARTmwst, ARTtext) VALUES (?, 1, 100, '20', 'Planungsleistung')", ar.ARKarechnungsnr)
        Dim dtl As New GUI.AR_DTL_direkt
        Maske.Keine(Maske.Meldungen(Sub()
                                        Using frm = Maske.Fenster(dtl)
                                            dtl.AR_DTL_direkt_show("", New GUI.AR_Args(ar.Read_AR(ar.ARKarechnungsnr)))
                                            Maske.Tippen(dtl, "txtARKbelegnummer", "RE-26")
                                            Maske.Klicken(dtl, "cmdAR")
                                        End Using
                                    End Sub))
        ar = ar.Read_AR(ar.ARKarechnungsnr)
        ' das Dokument liegt mit großgeschriebener Endung in der Ablage, wie es von Windows kommen kann
        Dim st As GBO.MIVILOR = New GBO.MIVILOR().Read_MIVILOR(ar.ARKstoreid)
        ' Only the extension is uppercased; "abc.ext" becomes "abc.EXT".
        Dim gross As String = IO.Path.ChangeExtension(st.STfilename, IO.Path.GetExtension(st.STfilename).ToUpper)
        ' The file is moved and its storage row updated together, so disk and database agree
        ' before the release runs.
        IO.File.Move(gFilePath & st.STfilename, gFilePath & gross)
        Maske.Ausführen("UPDATE MIVILOR SET STfilename = ? WHERE STstoreid = ?", gross, st.STstoreid)

        Dim m1 As String = GBO.Programmoptionen.PARVK6.m1
        ' PARVK6.m1 is set to "F" for the release, as the asserted PDF outcome requires. The
        ' Finally block restores it.
        GBO.Programmoptionen.PARVK6.m1 = "F"
        Try
            Using lst As New GUI.AR_LST_FIBU, frm = Maske.Fenster(lst)
                lst.AR_LST_FIBU_show(PJ, "")
                Dim grid = CType(Maske.Feld(lst, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)
                grid.Rows(0).Cells("Auswahl").Value = True
                Dim t = CType(lst.GetType().GetProperty("Toolbar", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(lst), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
                ' The messages are not checked here; only the state of the storage row afterwards
                ' is.
                Maske.Meldungen(Sub() t.GetType().GetMethod("RaiseToolClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(t, {t.Tools("Kontrolliert-OK")}))
            End Using
        Finally
            GBO.Programmoptionen.PARVK6.m1 = m1
        End Try
        ' die Ablage verweist auf das PDF, und das PDF liegt dort
        st = st.Read_MIVILOR(st.STstoreid)
        Try
            ' The stored file type is lowercase "pdf", even though the source file had an
            ' uppercase extension.
            Assert.Equal("pdf", st.STfiletype)
            Assert.True(IO.File.Exists(gFilePath & st.STfilename), st.STfilename)
        Finally
            ' Deletes the produced file whether or not the assertions pass. File.Delete does not
            ' throw if the file is absent.
            IO.File.Delete(gFilePath & st.STfilename)
        End Try
    End Sub

    <Fact>
    Public Sub XmlRechnung_ZweiProjekte_JedeDateiMitIhremBauherrn()
        ' The second project is not covered by Dispose, so the Finally block below removes its
        ' rows and the two builder addresses PJ + 10 and PJ + 11 itself.
        Const PJ2 As Long = PJ + 1
        ' The folder in which the XML export writes its files.
        Dim xml As String = gTempPath & "\xml\"
        Try
            ' zwei italienische Projekte mit je ihrem Bauherrn, beide an Frau Lang
            Maske.Ausführen("UPDATE CODE_POS SET CTPtxt6 = '10000.00 | SU' WHERE CTPcodename = 'MANDANT' AND CTPindex = ?", PJ)
            Maske.Ausführen("INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen, PJrekreis, PJwcd, PJmandant) VALUES (?, 'Rechnungstest 2', 'RT2', '0', 'EUR', 'RT31')", PJ2)
            ' Two company addresses (ADadtype 'F') that differ in ADuid. The exported file names
            ' start with that value, which shows which builder each file was made from.
            Maske.Ausführen("INSERT INTO ADRESSE (ADadnr, ADznf1, ADsube, ADadtype, ADuid, ADfinummer) VALUES (?, 'Costruzioni Uno', 'Uno', 'F', 'IT00000046001', 'ABC1234'), (?, 'Costruzioni Due', 'Due', 'F', 'IT00000046002', 'ABC1234')", PJ + 10, PJ + 11)
            ' Each project gets its own builder address, while both invoices go to address PJ.
            Maske.Ausführen("UPDATE PROJEKT SET PJland = 'IT', PJadbauherr = ? WHERE PJprojektnr = ?", PJ + 10, PJ)
            Maske.Ausführen("UPDATE PROJEKT SET PJland = 'IT', PJadbauherr = ? WHERE PJprojektnr = ?", PJ + 11, PJ2)
            Maske.Ausführen("UPDATE ADRESSE SET ADsvnr = 'LNGMRA80A01H501U' WHERE ADadnr = ?", PJ)
            For Each p As Long In {PJ, PJ2}
                ' For PJ the document number is "IT-996231". ARKuser gets the same marker that is
                ' passed to the list below, where exactly two rows are asserted.
                Dim ar As New GBO.AR With {.ARKarechnungsnr = GBO.A_BO.GetNewRecordID("AR"), .ARKprojektnr = p, .ARKadnr = PJ, .ARKrekreis = "0", .ARKrechart = "X", .ARKbelegnummer = "IT-" & p,
                                           .ARKvertragsart = "R", .ARKdatum = Today, .ARKbenutzerfuer = gWinUser, .ARKuser = "I46XML", .ARKbereich = "0", .ARKbuchkz = "0", .ARKstatus = "0"}
                Assert.True(ar.Insert_AR(ar))
                Maske.Ausführen("INSERT INTO AR_TXT (ARTarechnungsnr, ARTarechnungspos, ARTbetrag, ARTmwst, ARTtext) VALUES (?, 1, 100, '20', 'Progettazione')", ar.ARKarechnungsnr)
            Next
            Using lst As New GUI.AR_LST_FIBU, frm = Maske.Fenster(lst)
                ' Project 0 together with the marker as second argument lists the invoices of both
                ' projects.
                lst.AR_LST_FIBU_show(0, "I46XML")
                Dim grid = CType(Maske.Feld(lst, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)
                Assert.Equal(2, grid.Rows.Count)
                grid.Rows(0).Cells("Auswahl").Value = True
                grid.Rows(1).Cells("Auswahl").Value = True
                Dim t = CType(lst.GetType().GetProperty("Toolbar", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(lst), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
                ' Raises the "XML-Rechnung" tool for the two selected rows.
                Maske.Meldungen(Sub() t.GetType().GetMethod("RaiseToolClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(t, {t.Tools("XML-Rechnung")}))
            End Using
            ' jede Rechnung geht mit den Daten ihres Bauherrn hinaus
            Assert.Single(IO.Directory.GetFiles(xml, "IT00000046001_*.xml"))
            ' Exactly one file per builder prefix. If an invoice took the other project's builder,
            ' one prefix would have two files and the other none.
            Assert.Single(IO.Directory.GetFiles(xml, "IT00000046002_*.xml"))
        Finally
            ' Only files with the test prefixes are deleted, so other content of the folder is
            ' left alone.
            If IO.Directory.Exists(xml) Then
                For Each f As String In IO.Directory.GetFiles(xml, "IT00000046*.xml")
                    IO.File.Delete(f)
                Next
            End If
            ' AR_TXT must be deleted while the AR rows it is selected through still exist. The
            ' invoices of PJ are removed by Dispose.
            Maske.Ausführen("DELETE FROM AR_TXT WHERE ARTarechnungsnr IN (SELECT ARKarechnungsnr FROM AR WHERE ARKprojektnr = ?)", PJ2)
            Maske.Ausführen("DELETE FROM AR WHERE ARKprojektnr = ?", PJ2)
            Maske.Ausführen("DELETE FROM PROJEKT WHERE PJprojektnr = ?", PJ2)
            Maske.Ausführen("DELETE FROM ADRESSE WHERE ADadnr IN (?, ?)", PJ + 10, PJ + 11)
        End Try
    End Sub

    <Fact>
    Public Sub Rechnungsdokument_GeschäftsfallBleibtNachÄndernUndAbbrechen()
        Dim ar As New GBO.AR With {.ARKarechnungsnr = GBO.A_BO.GetNewRecordID("AR"), .ARKprojektnr = PJ, .ARKadnr = PJ, .ARKrekreis = "0", .ARKrechart = "X",
                                   .ARKvertragsart = "R", .ARKdatum = Today, .ARKbenutzerfuer = gWinUser, .ARKuser = gWinUser, .ARKbereich = "0"}
        Assert.True(ar.Insert_AR(ar))
        Maske.Ausführen("INSERT INTO AR_TXT (ARTarechnungsnr, ARTarechnungspos, ARTbetrag, ARTmwst, ARTtext) VALUES (?, 1, 100, '20', 'Planungsleistung')", ar.ARKarechnungsnr)
        Dim dtl As New GUI.AR_DTL_direkt
        Maske.Keine(Maske.Meldungen(Sub()
                                        Using frm = Maske.Fenster(dtl)
                                            dtl.AR_DTL_direkt_show("", New GUI.AR_Args(ar.Read_AR(ar.ARKarechnungsnr)))
                                            Maske.Tippen(dtl, "txtARKbelegnummer", "RE-24")
                                            Maske.Klicken(dtl, "cmdAR")
                                        End Using
                                    End Sub))
        ar = ar.Read_AR(ar.ARKarechnungsnr)
        Dim datei As String = gFilePath & New GBO.MIVILOR().Read_MIVILOR(ar.ARKstoreid).STfilename
        Try
            ' wie die Geschäftsfallliste mit "Ändern" den Fall zeigt, verlassen mit "Abbrechen"
            Dim gf As New GUI.GFALL_DTL
            Maske.Keine(Maske.Meldungen(Sub()
                                            ' Opens the business case of the invoice as the list
                                            ' does with "Ändern". The window title carries leading
                                            ' spaces, as passed to Fenster.
                                            gf.GFALL_DTL_show("", New GUI.GFALL_Args(New GBO.GFALL().Read_GFALL(ar.ARKgfnummer)), True)
                                            Using frm = Maske.Fenster(gf, "   Ändern")
                                                ' cmdExit leaves the window without saving, the way
                                                ' "Abbrechen" does.
                                                Maske.Klicken(gf, "cmdExit")
                                            End Using
                                        End Sub))
            ' Exactly one joined row: the business case still has one activity pointing at an
            ' existing storage entry after the cancel.
            Assert.Equal(1L, CLng(Maske.Wert("SELECT COUNT(*) FROM GFALL JOIN GFALL_AKT ON GFAgfnummer = GFgfnummer JOIN MIVILOR ON STstoreid = GFAstoreid WHERE GFgfnummer = ?", ar.ARKgfnummer)))
        Finally
            ' Removes the generated document; the database rows go in Dispose.
            IO.File.Delete(datei)
        End Try
    End Sub

    <Fact>
    Public Sub Rechnungsdokument_Löschen_NimmtDieFreigabeZurück()
        Dim ar As New GBO.AR With {.ARKarechnungsnr = GBO.A_BO.GetNewRecordID("AR"), .ARKprojektnr = PJ, .ARKadnr = PJ, .ARKrekreis = "0", .ARKrechart = "X",
                                   .ARKvertragsart = "R", .ARKdatum = Today, .ARKbenutzerfuer = gWinUser, .ARKuser = gWinUser, .ARKbereich = "0"}
        Assert.True(ar.Insert_AR(ar))
        Maske.Ausführen("INSERT INTO AR_TXT (ARTarechnungsnr, ARTarechnungspos, ARTbetrag, ARTmwst, ARTtext) VALUES (?, 1, 100, '20', 'Planungsleistung')", ar.ARKarechnungsnr)
        Dim dtl As New GUI.AR_DTL_direkt
        Maske.Keine(Maske.Meldungen(Sub()
                                        Using frm = Maske.Fenster(dtl)
                                            dtl.AR_DTL_direkt_show("", New GUI.AR_Args(ar.Read_AR(ar.ARKarechnungsnr)))
                                            Maske.Tippen(dtl, "txtARKbelegnummer", "RE-25")
                                            Maske.Klicken(dtl, "cmdAR")
                                        End Using
                                    End Sub))
        ar = ar.Read_AR(ar.ARKarechnungsnr)
        ' The storage id is kept before the document is deleted, so the Finally block can remove
        ' the file and the row by their own id rather than through the invoice, as Dispose does.
        Dim st As Long = ar.ARKstoreid
        Try
            ' freigegeben, wie die Freigabeliste es tut
            ar.ARKbuchkz = "1"
            ' Sets the released state directly through Update_AR_FB, as the release list would.
            Assert.True(ar.Update_AR_FB(ar))
            ' im Fenster der Rechnung "Dokument löschen", die Rückfrage mit Ja, und speichern
            dtl = New GUI.AR_DTL_direkt
            Dim m = Maske.Meldungen(Sub()
                                        Using frm = Maske.Fenster(dtl)
                                            dtl.AR_DTL_direkt_show("", New GUI.AR_Args(ar.Read_AR(ar.ARKarechnungsnr)))
                                            ' "Dokument löschen" sits in the classic ContextMenu
                                            ' of cmdAR. The confirmation it raises is the only
                                            ' message expected, and cmdOK then saves.
                                            Maske.Feld(dtl, "cmdAR").ContextMenu.MenuItems.Cast(Of MenuItem).First(Function(i) i.Text = "Dokument löschen").PerformClick()
                                            Maske.Klicken(dtl, "cmdOK")
                                        End Using
                                    End Sub)
            Assert.Equal({"Rechnung bearbeiten: Bestehende Rechnung löschen ?"}, m)
            ' Deleting the document takes the release back to "0" and removes the FIBU row.
            Assert.Equal("0", Maske.Wert("SELECT ARKbuchkz FROM AR WHERE ARKarechnungsnr = ?", ar.ARKarechnungsnr))
            Assert.Equal(0L, CLng(Maske.Wert("SELECT COUNT(*) FROM FIBU WHERE FIBarechnungsnr = ?", ar.ARKarechnungsnr)))

            ' ein schon gebuchter FIBU-Eintrag bleibt, wenn die Rechnung ihre Freigabe verliert
            ar = ar.Read_AR(ar.ARKarechnungsnr)
            ar.ARKbuchkz = "1"
            ar.Update_AR_FB(ar)
            ' Marks the FIBU entry as already booked ("2") before the release is withdrawn through
            ' Update_AR_GF.
            Maske.Ausführen("UPDATE FIBU SET FIBgebucht = '2' WHERE FIBarechnungsnr = ?", ar.ARKarechnungsnr)
            ar.ARKbuchkz = "0"
            ar.Update_AR_GF(ar)
            ' The booked entry survives, and its state stays "2".
            Assert.Equal("2", Maske.Wert("SELECT FIBgebucht FROM FIBU WHERE FIBkzEA = 'A' AND FIBarechnungsnr = ?", ar.ARKarechnungsnr))
        Finally
            IO.File.Delete(gFilePath & New GBO.MIVILOR().Read_MIVILOR(st).STfilename)
            Maske.Ausführen("DELETE FROM MIVILOR WHERE STstoreid = ?", st)
        End Try
    End Sub

    <Fact>
    Public Sub Rechnungsabruf_Proforma_LässtDieVereinbarteAnzahlungOffen()
        ' die Abrufarten Voll, Nachtrag und Beide; ein Vertrag mit Steuertyp "2" nimmt die dritte
        Maske.Ausführen("INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPsort, CTPtxt1) VALUES ('ABRUFART', 'V', 'A', -3, 'Vollauftrag'), ('ABRUFART', 'N', 'A', -2, 'Nachtrag'), ('ABRUFART', 'B', 'A', -1, 'Beide')")
        ' The code table is reloaded so the newly inserted ABRUFART entries are used. Finally
        ' reloads it again after deleting them.
        GBO.A_BO.InitCodetabelle("")
        Try
            ' The contract number equals PJ and its tax type is '2', which according to the test's
            ' note selects the third call-off type.
            Maske.Ausführen("INSERT INTO KVERTRAG (KVKvertragsnr, KVKprojektnr, KVKadnr, KVKvertragsart, KVKsteuertyp) VALUES (?, ?, ?, '1', '2')", PJ, PJ, PJ)
            ' One position: net 10000, VAT 2000, gross 12000, at 100 percent, not yet invoiced
            ' (KVParechnungsnr 0).
            Maske.Ausführen("INSERT INTO KVERTRAG_POS (KVPvertragsnr, KVPposnr, KVPpositionsart, KVPzahlung, KVPnetto, KVPmwst, KVPbrutto, KVPanteilproz, KVParechnungsnr) VALUES (?, 10, 'V', '1', 10000, 2000, 12000, 100, 0)", PJ)
            ' die vereinbarte Anzahlung ist schon verrechenbar (ARKazok "*")
            Dim az As New GBO.AR With {.ARKarechnungsnr = GBO.A_BO.GetNewRecordID("AR"), .ARKprojektnr = PJ, .ARKadnr = PJ, .ARKvertragsnr = PJ, .ARKrekreis = "0", .ARKrechart = "A",
                                       .ARKstatus = "1", .ARKazok = "*", .ARKnetto = 2000, .ARKbrutto = 2000, .ARKdatum = Today, .ARKuser = gWinUser, .ARKbereich = "0"}
            ' A down-payment invoice of 2000 for the same contract, already flagged "*" in
            ' ARKazok.
            Assert.True(az.Insert_AR(az))
            Dim dtl As New GUI.AR_NEW
            Maske.Meldungen(Sub()
                                dtl.AR_NEW_show("", New GUI.AR_Args(New GBO.AR), PJ, PJ)
                                Using frm = Maske.Fenster(dtl, "   Neuanlage")
                                    Maske.Tippen(dtl, "txtXXXabruftyp", "Zahlungsaufforderung")
                                    ' Selects the first contract position in the grid for the
                                    ' call-off.
                                    CType(Maske.Feld(dtl, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid).Rows(0).Cells("Ausw").Value = True
                                    Maske.Tippen(dtl, "xxxProforma", "Ja")
                                    Maske.Tippen(dtl, "txtCopies", -1)
                                    Maske.Klicken(dtl, "cmdOK")
                                End Using
                            End Sub)
            ' die Proforma-Rechnung ist mit dem Anzahlungsabzug angelegt, die Anzahlung bleibt für die echte Rechnung offen
            Assert.Equal(1L, CLng(Maske.Wert("SELECT COUNT(*) FROM AR_POS JOIN AR ON ARKarechnungsnr = ARParechnungsnr WHERE ARKprojektnr = ? AND ARPtext = 'Anzahlung lt. Vereinbarung'", PJ)))
            ' The proforma run leaves the down payment's "*" unchanged.
            Assert.Equal("*", Maske.Wert("SELECT ARKazok FROM AR WHERE ARKarechnungsnr = ?", az.ARKarechnungsnr))
        Finally
            ' With no invoice the lookup uses storage id 0. The IsNot Nothing check skips the file
            ' deletion when no storage row is found.
            Dim ablage As GBO.MIVILOR = New GBO.MIVILOR().Read_MIVILOR(CLng(Maske.Wert("SELECT COALESCE(MAX(ARKstoreid), 0) FROM AR WHERE ARKprojektnr = ?", PJ)))
            If ablage IsNot Nothing Then IO.File.Delete(gFilePath & ablage.STfilename)
            ' AR_POS and KVERTRAG_POS are not part of Dispose, so they are deleted here. AR_POS
            ' goes first, while its AR rows still exist.
            Maske.Ausführen("DELETE FROM AR_POS WHERE ARParechnungsnr IN (SELECT ARKarechnungsnr FROM AR WHERE ARKprojektnr = ?)", PJ)
            Maske.Ausführen("DELETE FROM KVERTRAG_POS WHERE KVPvertragsnr = ?", PJ)
            Maske.Ausführen("DELETE FROM CODE_POS WHERE CTPcodename = 'ABRUFART' AND CTPindex IN ('V', 'N', 'B')")
            GBO.A_BO.InitCodetabelle("")
        End Try
    End Sub

    <Fact>
    Public Sub Rechnungsabruf_Anzahlung_BekommtDieVorlageDesProjekts()
        ' die Vorlage, wie der Benutzer sie im Projekt unter Dokumentvorlagen als "Anzahlung" einträgt
        Maske.Ausführen("INSERT INTO DOKVL (DVLprojektnr, DVLlfdnr, DVLbereich, DVLbezeichnung, DVLfile) VALUES (?, 1, 'RE0', 'Anzahlung', 'Rechnung.docx')", PJ)
        ' A contract with tax type '1' for the down-payment call-off.
        Maske.Ausführen("INSERT INTO KVERTRAG (KVKvertragsnr, KVKprojektnr, KVKadnr, KVKvertragsart, KVKsteuertyp) VALUES (?, ?, ?, '1', '1')", PJ, PJ, PJ)
        Dim dtl As New GUI.AR_NEW
        Dim m = Maske.Meldungen(Sub()
                                    dtl.AR_NEW_show("", New GUI.AR_Args(New GBO.AR), PJ, PJ)
                                    Using frm = Maske.Fenster(dtl, "   Neuanlage")
                                        Maske.Tippen(dtl, "txtXXXabruftyp", "Anzahlung")
                                        ' Gross amount 1000, passed as a Decimal.
                                        Maske.Tippen(dtl, "txtARKbrutto", 1000D)
                                        Maske.Tippen(dtl, "txtCopies", -1)
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        ' The creation message must be the only message shown.
        Assert.Equal({"Rechnungsdruck: Rechnung wurde erstellt"}, m)
        ' The new invoice is the only AR row of project PJ in this test, so the scalar read is
        ' unambiguous.
        Dim st As Long = CLng(Maske.Wert("SELECT ARKstoreid FROM AR WHERE ARKprojektnr = ?", PJ))
        Dim datei As String = gFilePath & New GBO.MIVILOR().Read_MIVILOR(st).STfilename
        Try
            ' The salutation comes from the test address, so the document was filled from the
            ' project's template entry.
            Assert.Contains("Sehr geehrte Frau Lang,", IO.File.ReadAllText(datei))
        Finally
            IO.File.Delete(datei)
        End Try
    End Sub
End Class
