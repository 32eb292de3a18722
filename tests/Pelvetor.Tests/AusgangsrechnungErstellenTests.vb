Imports Xunit
Imports VELLENIA.syKonstanten

''' <summary>
''' Neue Rechnungen aus einem Vertrag: beim Rechnungsabruf (AR_NEW) und dem eines Projekts in Italien
''' (AR_NEW_IT) gehört das Dokument erst zur Rechnung, wenn es fertig gefüllt ist.
''' </summary>
<Collection("Datenbank")>
Public Class AusgangsrechnungErstellenTests
    Implements IDisposable

    ''' <summary>
    ''' The one key for all test data. The project, the address and the contract all use this
    ''' number, and every DELETE in Dispose filters on it, so it must not match any real record in
    ''' the shared database.
    ''' </summary>
    Private Const PJ As Long = 996541

    ''' <summary>
    ''' xUnit creates a new instance for each test, so this runs before every test. Calling Dispose
    ''' first removes rows and files left by an aborted run. The seeded contract has two positions
    ''' that are not yet invoiced (KVParechnungsnr 0): 1000 net + 200 tax = 1200, and 2000 + 400 =
    ''' 2400, so 3600 gross in total.
    ''' </summary>
    Public Sub New()
        Maske.Anmelden()
        Dispose()
        Maske.Ausführen("INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen, PJrekreis, PJwcd) VALUES (?, 'Abruftest', 'AT', '0', 'EUR')", PJ)
        Maske.Ausführen("INSERT INTO ADRESSE (ADadnr, ADznf1, ADsube, ADanrede, ADzuskennz, ADland) VALUES (?, 'Berg', 'Berg', '1', 'P', 'A')", PJ)
        Maske.Ausführen("INSERT INTO KVERTRAG (KVKvertragsnr, KVKprojektnr, KVKadnr, KVKvertragsart, KVKsteuertyp, KVKmwstproz, KVKzahlziel) VALUES (?, ?, ?, 'G', '1', 20, 14)", PJ, PJ, PJ)
        Maske.Ausführen("INSERT INTO KVERTRAG_POS (KVPvertragsnr, KVPposnr, KVPpositionsart, KVPzahlung, KVPtext, KVPnetto, KVPmwstproz, KVPmwst, KVPbrutto, KVParechnungsnr) VALUES (?, 1, 'V', '1', 'Rohbau', 1000, 20, 200, 1200, 0), (?, 2, 'V', '1', 'Dach', 2000, 20, 400, 2400, 0)", PJ, PJ)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Finds the stored-document ids of the project's cases. It is used twice: with "?"
        ' replaced by the literal project number for Load_MIVILOR_Liste, which takes a ready WHERE
        ' text, and as a parameterised subquery in the MIVILOR delete.
        Const Ablage As String = "SELECT GFAstoreid FROM GFALL_AKT JOIN GFALL ON GFgfnummer = GFAgfnummer WHERE GFprojektnr = ?"
        Dim abgelegt As New GBO.MIVILORListe
        abgelegt.Load_MIVILOR_Liste("", "", "WHERE STstoreid IN (" & Ablage.Replace("?", CStr(PJ)) & ")")
        ' The list is read from index 1 to Count_MIVILOR. The files are removed before the MIVILOR
        ' rows so that their file names can still be read.
        For i As Integer = 1 To CInt(abgelegt.Count_MIVILOR)
            IO.File.Delete(gFilePath & abgelegt.Get_MIVILOR(i).STfilename)
        Next
        ' The order runs from child rows to their parents: AR_POSXML and AR_POS before AR,
        ' GFALL_AKT before GFALL, KVERTRAG_POS and KVERTRAG_TOP before KVERTRAG, PROJEKT last but
        ' one. Each text holds exactly one "?", which is bound to PJ.
        For Each s As String In {"MIVILOR WHERE STstoreid IN (SELECT * FROM (" & Ablage & ") a)", "GFALL_AKT WHERE GFAgfnummer IN (SELECT GFgfnummer FROM GFALL WHERE GFprojektnr = ?)",
                                 "GFALL_VTL WHERE GFVprojektnr = ?", "GFALL WHERE GFprojektnr = ?", "DOKVL WHERE DVLprojektnr = ?", "KVERTRAG_TOP WHERE KVTvertragsnr = ?",
                                 "AR_POSXML WHERE ARXarechnungsnr IN (SELECT ARKarechnungsnr FROM AR WHERE ARKprojektnr = ?)",
                                 "AR_POS WHERE ARParechnungsnr IN (SELECT ARKarechnungsnr FROM AR WHERE ARKprojektnr = ?)", "AR WHERE ARKprojektnr = ?",
                                 "KVERTRAG_POS WHERE KVPvertragsnr = ?", "KVERTRAG WHERE KVKprojektnr = ?", "PROJEKT WHERE PJprojektnr = ?", "ADRESSE WHERE ADadnr = ?"}
            Maske.Ausführen("DELETE FROM " & s, PJ)
        Next
    End Sub

    <Fact>
    Public Sub Rechnungsabruf_DruckBrichtAb_LegtKeinDokumentZurRechnungAb()
        ' The template's description 'Anzahlung' is the same text typed into the call-off type
        ' below.
        Maske.Ausführen("INSERT INTO DOKVL (DVLprojektnr, DVLlfdnr, DVLbereich, DVLbezeichnung, DVLfile) VALUES (?, 1, 'RE0', 'Anzahlung', 'Rechnung.docx')", PJ)
        Dim dtl As New GUI.AR_NEW
        Dim m = Maske.Meldungen(Sub()
                                    ' PJ fills both numeric arguments; project, address and
                                    ' contract share this value, so either key finds the seeded
                                    ' rows.
                                    dtl.AR_NEW_show("", New GUI.AR_Args(New GBO.AR), PJ, PJ)
                                    Using frm = Maske.Fenster(dtl, "   Neuanlage")
                                        Maske.Tippen(dtl, "txtXXXabruftyp", "Anzahlung")
                                        Maske.Tippen(dtl, "txtARKbrutto", 1000D)
                                        Maske.Tippen(dtl, "txtXXXbankverbindung", "")
                                        ' A copy count of -1, as typed; the assertion below
                                        ' expects the print step to fail.
                                        Maske.Tippen(dtl, "txtCopies", -1)
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        ' Assert.Single also fails if any other message appears, so the print error must be the
        ' only one. The check after it reads the new invoice's store id, and 0 means no document
        ' is linked.
        Assert.StartsWith("Fehler bei Druck Rechnung: System.NullReferenceException", Assert.Single(m))
        ' die Rechnung bleibt ohne das ungefüllte Dokument, so baut der nächste Druck es neu
        Assert.Equal(0L, CLng(Maske.Wert("SELECT ARKstoreid FROM AR WHERE ARKprojektnr = ?", PJ)))
    End Sub

    <Fact>
    Public Sub ItAbruf_DruckBrichtAb_LegtKeinDokumentZurRechnungAb()
        ' The template's description 'Teilrechnung' matches the call-off type typed below.
        Maske.Ausführen("INSERT INTO DOKVL (DVLprojektnr, DVLlfdnr, DVLbereich, DVLbezeichnung, DVLfile) VALUES (?, 1, 'RE5', 'Teilrechnung', 'Rechnung.docx')", PJ)
        ' die Einheit des Vertrags fehlt in der Einheitenliste des Projekts
        Maske.Ausführen("INSERT INTO KVERTRAG_TOP (KVTvertragsnr, KVTprojektnr, KVTeinheitennr, KVTbrutto) VALUES (?, ?, 'T9', 3600)", PJ, PJ)
        Dim dtl As New GUI.AR_NEW_IT
        Dim m = Maske.Meldungen(Sub()
                                    dtl.AR_NEW_IT_show("", New GUI.AR_Args(New GBO.AR), PJ, PJ)
                                    Using frm = Maske.Fenster(dtl, "   Neuanlage")
                                        Maske.Tippen(dtl, "TxtXXXabruftyp", "Teilrechnung")
                                        Maske.Tippen(dtl, "txtXXXbankverbindung", "Hausbank")
                                        Dim grid = CType(Maske.Feld(dtl, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)
                                        ' Ticks the first row of the selection grid so that this
                                        ' entry is part of the invoice.
                                        grid.Rows(0).Cells("Ausw").Value = True
                                        Maske.Tippen(dtl, "txtARKbelegnummer", "IT-2")
                                        Maske.Tippen(dtl, "TxtCopies", -1)
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        ' As in the test above: one print error only, and the invoice stays without a stored
        ' document.
        Assert.StartsWith("Fehler bei Druck Rechnung: System.NullReferenceException", Assert.Single(m))
        ' die Rechnung bleibt ohne das halb gefüllte Dokument, so baut der nächste Druck es neu
        Assert.Equal(0L, CLng(Maske.Wert("SELECT ARKstoreid FROM AR WHERE ARKprojektnr = ?", PJ)))
    End Sub

End Class
