Imports Xunit
Imports VELLENIA.syKonstanten

''' <summary>
''' Adressen und Geschäftsfälle auf der ausgelieferten Datenbank, wie ein Benutzer sie eingibt: die
''' neuen Sätze übernehmen die Vorgaben ihrer Masken (Anrede, Titel, Familienstand, Gruppenart "B",
''' Bereich "0" ...) aus den Codetabellen, und der Geschäftsfall aus der Briefvorlage legt sein
''' Dokument aus der Vorlage der Firma ab.
''' </summary>
<Collection("Datenbank")>
Public Class StammdatenTests
    Implements IDisposable

    Public Sub New()
        Maske.Anmelden()
        ' Cleanup after login and before each test, so rows from an earlier run cannot change the
        ' counts and single-value lookups.
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Members are deleted before their group.
        Maske.Ausführen("DELETE FROM GRUPPE_MBR WHERE GRMgruppe = 'STAMMTEST'")
        Maske.Ausführen("DELETE FROM GRUPPE WHERE GRPgruppe = 'STAMMTEST'")
        Maske.Ausführen("DELETE FROM KAMPR WHERE KPRname = 'Stammtest'")
        ' Dependent rows are found through subqueries on GFALL, so they must be deleted before the
        ' GFALL rows; MIVILOR in turn is reached through GFALL_AKT and must go before GFALL_AKT.
        Maske.Ausführen("DELETE FROM GFALL_VTL WHERE GFVgfnummer IN (SELECT GFgfnummer FROM GFALL WHERE GFbezeichnung = 'Stammtest')")
        Maske.Ausführen("DELETE FROM MIVILOR WHERE STstoreid IN (SELECT GFAstoreid FROM GFALL_AKT JOIN GFALL ON GFAgfnummer = GFgfnummer WHERE GFbezeichnung = 'Stammtest')")
        Maske.Ausführen("DELETE FROM GFALL_AKT WHERE GFAgfnummer IN (SELECT GFgfnummer FROM GFALL WHERE GFbezeichnung = 'Stammtest')")
        Maske.Ausführen("DELETE FROM GFALL WHERE GFbezeichnung = 'Stammtest'")
        ' The address numbers come from a subquery on ADRESSE, so AD_CI is cleaned before the
        ' addresses.
        Maske.Ausführen("DELETE FROM AD_CI WHERE ACIadnr IN (SELECT ADadnr FROM ADRESSE WHERE ADznf1 LIKE 'Stammtest%')")
        Maske.Ausführen("DELETE FROM ADRESSE WHERE ADznf1 LIKE 'Stammtest%'")
        Maske.Ausführen("DELETE FROM GFALL_VORLAGE_AKT WHERE GVAbezeichnung = 'Stammtest'")
        Maske.Ausführen("DELETE FROM GFALL_VORLAGE WHERE GVLbezeichnung = 'Stammtest'")
    End Sub

    ''' <summary>
    ''' Fills a new address mask with salutation, surname and first name, saves it, and returns the
    ''' message list Maske.Meldungen gives back; nFirma 0 enters a company, a company number enters
    ''' a contact person.
    ''' </summary>
    Private Shared Function Adresse_eingeben(ByVal nFirma As Long, ByVal nAnrede As String, ByVal nZuname As String, ByVal nVorname As String) As List(Of String)
        ' Created outside the lambda; the lambda shows it, types into it and clicks OK.
        Dim dtl As New GUI.ADRESSE_DTL
        Return Maske.Meldungen(Sub()
                                   dtl.ADRESSE_DTL_show("", New GUI.ADRESSE_Args(Nothing), nFirma)
                                   Using frm = Maske.Fenster(dtl)
                                       Maske.Tippen(dtl, "txtADanrede", nAnrede)
                                       Maske.Tippen(dtl, "txtADznf1", nZuname)
                                       Maske.Tippen(dtl, "txtADvnf2", nVorname)
                                       Maske.Klicken(dtl, "cmdOK")
                                   End Using
                               End Sub)
    End Function

    <Fact>
    Public Sub Adresse_FirmaUndKontaktpersonWerdenGespeichert()
        ' Salutation "3" and no first name for the company row.
        Maske.Keine(Adresse_eingeben(0, "3", "Stammtest Bau GmbH", ""))
        ' The company's new number is looked up by its name, because the mask assigns it itself.
        Dim firma As Long = CLng(Maske.Wert("SELECT ADadnr FROM ADRESSE WHERE ADznf1 = 'Stammtest Bau GmbH'"))
        Maske.Keine(Adresse_eingeben(firma, "2", "Stammtest", "Anna"))
        Assert.Equal(firma, CLng(Maske.Wert("SELECT ADfadnr FROM ADRESSE WHERE ADznf1 = 'Stammtest' AND ADvnf2 = 'Anna'")))
        ' Only the contact person has ADfadnr set to the company, so this reads her family status,
        ' which is expected to be "0".
        Assert.Equal("0", Maske.Wert("SELECT ADfamstand FROM ADRESSE WHERE ADfadnr = ?", firma))
    End Sub

    <Fact>
    Public Sub Adresse_KontaktinfoWirdMitIhrerArtGespeichert()
        Dim dtl As New GUI.ADRESSE_DTL
        Maske.Keine(Maske.Meldungen(Sub()
                                        dtl.ADRESSE_DTL_show("", New GUI.ADRESSE_Args(Nothing), 0)
                                        Using frm = Maske.Fenster(dtl)
                                            Maske.Tippen(dtl, "txtADanrede", "2")
                                            Maske.Tippen(dtl, "txtADznf1", "Stammtest Kontakt")
                                            ' in der Eingabezeile der Kontaktinfos die Art wählen, dann die Nummer tippen
                                            Dim grid = CType(Maske.Feld(dtl, "Kontaktinfos"), Infragistics.Win.UltraWinGrid.UltraGrid)
                                            ' The test expects the grid's first child control to
                                            ' be a DataGridView and edits through it.
                                            Dim view = CType(grid.Controls(0), DataGridView)
                                            grid.Focus()
                                            ' Two passes: "Telefon" goes into column 0 of row 0;
                                            ' NextCell then moves on, and the number goes into
                                            ' column 1 of whatever row is current after that move.
                                            For Each t In {"Telefon", "0316 123456"}
                                                view.CurrentCell = view(If(t = "Telefon", 0, 1), If(t = "Telefon", 0, view.CurrentCell.RowIndex))
                                                view.BeginEdit(True)
                                                view.EditingControl.Text = t
                                                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell)
                                                ' Lets the grid process the cell change before the
                                                ' next value or the save.
                                                Application.DoEvents()
                                            Next
                                            Maske.Klicken(dtl, "cmdOK")
                                        End Using
                                    End Sub))
        Dim adnr As Long = CLng(Maske.Wert("SELECT ADadnr FROM ADRESSE WHERE ADznf1 = 'Stammtest Kontakt'"))
        ' The art chosen as "Telefon" is expected to be stored as ACIart '001' together with the
        ' number.
        Assert.Equal("0316 123456", Maske.Wert("SELECT ACIkontakt FROM AD_CI WHERE ACIadnr = ? AND ACIart = '001'", adnr))
    End Sub

    <Fact>
    Public Sub Gruppe_MitMitgliedAusDerGruppenauswahl()
        ' Address 996201 with ADzuskennz 'P', the same two values the member list is opened with
        ' below.
        Maske.Ausführen("INSERT INTO ADRESSE (ADadnr, ADznf1, ADsube, ADzuskennz) VALUES (996201, 'Stammtest Mitglied', 'Stammtest Mitglied', 'P')")
        Dim dtl As New GUI.GRUPPE_DTL
        Dim m = Maske.Meldungen(Sub()
                                    dtl.GRUPPE_DTL_show("", New GUI.GRUPPE_Args(Nothing))
                                    Using frm = Maske.Fenster(dtl)
                                        Maske.Tippen(dtl, "TxtGRPgruppe", "STAMMTEST")
                                        Maske.Tippen(dtl, "TxtGRPbezeichnung", "Stammtest")
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        Maske.Keine(m)
        ' The group was saved without an art, and the test expects "B" to be stored.
        Assert.Equal("B", Maske.Wert("SELECT GRPart FROM GRUPPE WHERE GRPgruppe = 'STAMMTEST'"))
        ' das Mitglied im Reiter Gruppen seiner Adresse zuordnen
        Dim lst As New GUI.Gruppe_mbr_LST_GRMadnr
        m = Maske.Meldungen(Sub()
                                ' Opens the group list of address 996201 before the "Neu" tool is
                                ' triggered.
                                lst.Gruppe_mbr_LST_GRMadnr_show(996201, "P")
                                Using frm = Maske.Fenster(lst)
                                    Maske.Werkzeug(lst, "Neu")
                                End Using
                            End Sub, Maske.Auswählen("STAMMTEST"))
        ' The second Meldungen call also has to leave its message list empty.
        Maske.Keine(m)
        ' Exactly this address must now be a member of STAMMTEST.
        Assert.Equal(996201L, CLng(Maske.Wert("SELECT GRMadnr FROM GRUPPE_MBR WHERE GRMgruppe = 'STAMMTEST'")))
    End Sub

    <Fact>
    Public Sub Anfrage_WirdMitBereichGespeichert()
        Dim dtl As New GUI.KAMPR_DTL
        Dim m = Maske.Meldungen(Sub()
                                    ' Opens a new request with 1 as the third argument.
                                    dtl.KAMPR_DTL_show("", New GUI.KAMPR_Args(Nothing), 1)
                                    Using frm = Maske.Fenster(dtl)
                                        Maske.Tippen(dtl, "txtKPRname", "Stammtest")
                                        Maske.Tippen(dtl, "txtKPRart", "VK")
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        Maske.Keine(m)
        ' The request was saved without a Bereich, and the test expects "0".
        Assert.Equal("0", Maske.Wert("SELECT KPRbereich FROM KAMPR WHERE KPRname = 'Stammtest'"))
    End Sub

    <Fact>
    Public Sub Anfrage_OhneArtWirdGespeichert()
        ' die Art bleibt leer, wie die Maske sie für eine neue Anfrage vorgibt
        Dim dtl As New GUI.KAMPR_DTL
        Dim m = Maske.Meldungen(Sub()
                                    dtl.KAMPR_DTL_show("", New GUI.KAMPR_Args(Nothing), 1)
                                    Using frm = Maske.Fenster(dtl)
                                        Maske.Tippen(dtl, "txtKPRname", "Stammtest")
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        Maske.Keine(m)
        ' The save without an art must still produce exactly one row.
        Assert.Equal(1, CInt(Maske.Wert("SELECT COUNT(*) FROM KAMPR WHERE KPRname = 'Stammtest'")))
    End Sub

    <Fact>
    Public Sub Geschäftsfall_AusDerBriefvorlageLegtDasDokumentAb()
        ' wie NEWGF: der Geschäftsfall hat seine Nummer, bevor die Maske aufgeht
        Dim gf As New GBO.GFALL With {.GFgfnummer = GBO.A_BO.GetNewRecordID("GF")}
        ' Inserted before the mask opens, so GFALL_DTL_show receives a record that already has its
        ' number.
        gf.Insert_GFALL(gf)
        Dim dtl As New GUI.GFALL_DTL
        Dim m = Maske.Meldungen(Sub()
                                    dtl.GFALL_DTL_show("", New GUI.GFALL_Args(gf.Read_GFALL(gf.GFgfnummer)), True)
                                    Using frm = Maske.Fenster(dtl)
                                        ' Template number 1 is typed as a Long.
                                        Maske.Tippen(dtl, "TxtGFgfvorlagenr", 1L)
                                        Maske.Tippen(dtl, "TxtGFbezeichnung", "Stammtest")
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        Maske.Keine(m)
        ' Follows position 1 of the case's actions to its stored document and reads its file name.
        Dim ablage As String = CStr(Maske.Wert("SELECT STfilename FROM MIVILOR WHERE STstoreid = (SELECT GFAstoreid FROM GFALL_AKT WHERE GFAgfnummer = ? AND GFApos = 1)", gf.GFgfnummer))
        ' The file name is joined to gFilePath by plain concatenation; the document's text must
        ' contain the typed description.
        Assert.Contains("Stammtest", IO.File.ReadAllText(gFilePath & ablage))
    End Sub

    <Fact>
    Public Sub Geschäftsfall_OrdnerAufDieListeGezogen_MeldetDenFehler()
        ' ein Ordner statt einer Datei lässt sich nicht ablegen; der Geschäftsfall wird wieder gelöscht
        Dim ordner As String = IO.Path.Combine(Maske.Ordner, "Stammtest")
        ' A folder named after the test's marker is dropped instead of a file.
        IO.Directory.CreateDirectory(ordner)
        Dim m = Maske.Meldungen(Sub()
                                    ' The drag data carries the folder path in the FileDrop
                                    ' format, the format a file drop would use.
                                    Dim dd As New GUI.GFALL_DragDrop(New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {ordner}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy), 0, 0, 0, 0)
                                End Sub)
        ' The reported error must start with this text.
        Assert.Contains(m, Function(x) x.StartsWith("DragDrop: Fehler beim Erstellen des Geschäftsfalls"))
        ' No case named 'Stammtest' may remain after the failed drop.
        Assert.Equal(0, CInt(Maske.Wert("SELECT COUNT(*) FROM GFALL WHERE GFbezeichnung = 'Stammtest'")))
    End Sub

    <Fact>
    Public Sub GeschäftsfallVorlage_OhneSortierfeldWirdGespeichert()
        Dim dtl As New GUI.GFALL_VORLAGE_DTL
        Dim m = Maske.Meldungen(Sub()
                                    dtl.GFALL_VORLAGE_DTL_show("", New GUI.GFALL_VORLAGE_Args(Nothing))
                                    Using frm = Maske.Fenster(dtl)
                                        Maske.Tippen(dtl, "txtGVLbezeichnung", "Stammtest")
                                        ' Only the description and the art are filled; the sort
                                        ' field stays untouched.
                                        Maske.Tippen(dtl, "txtGVAart", "E")
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        Maske.Keine(m)
        ' The sort field is expected to come back as an empty string.
        Assert.Equal("", Maske.Wert("SELECT GVLsort FROM GFALL_VORLAGE WHERE GVLbezeichnung = 'Stammtest'"))
    End Sub
End Class
