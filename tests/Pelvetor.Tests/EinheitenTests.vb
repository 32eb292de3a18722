Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Einheitenliste eines Projekts (Top_LST_TOPprojektnr) zeigt nach einer Änderung am Verkaufsstatus
''' (Top_status_Update_TOPvkstatus, UpdateStatusInView) den neuen Status der Einheit. Die Einheiten der
''' Mietverwaltung (Mietverwaltung_Einheiten) lassen die Dokumente einer Vorlage stehen, wenn die Vorlage fehlt.
''' Ein Exposé ersetzt nur seine früheren Fassungen; ein Mieter mit Vertrag wird nicht ersetzt. Eine in der
''' Tabelle (Top_UPL_TOPprojektnr) umbenannte Einheit nimmt ihren Status und die leere Parifizierung mit. Mit
''' Leserecht und dem Portalrecht bieten die Einheitenmasken (TOP_DTL, TOP_DTL_MK, TOP_DTL_MV) OK für das Portal
''' an, aber kein Feld der Einheit selbst.
''' </summary>
<Collection("Datenbank")>
Public Class EinheitenTests
    Implements IDisposable

    ''' <summary>
    ''' One key serves as project number, as the unit's project, as STstoreid of the test documents
    ''' and as DTOstoreid, so Dispose can remove everything through this single number.
    ''' </summary>
    Private Const PJ As Long = 995401

    ''' <summary>
    ''' Each test starts with project PJ in area VK and a single unit E1 whose status is '1'. Each
    ''' statement has exactly one placeholder, so one parameter is enough.
    ''' </summary>
    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Dispose()
        For Each s As String In {"INSERT INTO PROJEKT (PJprojektnr, PJname, PJbereich) VALUES (?, 'Statustest', 'VK')",
                                 "INSERT INTO TOPS (TOPprojektnr, TOPeinheitennr, TOPehstatus) VALUES (?, 'E1', '1')"}
            Dim cmd As New OleDbCommand(s, gCnn)
            cmd.Parameters.AddWithValue("?", PJ)
            cmd.ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' MIVILOR is cleared before DOK_TOP because its delete finds the generated documents through a
    ''' subquery on DOK_TOP. Reversing the order would leave those documents behind. Child tables go
    ''' before TOPS and PROJEKT.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM CODE_POS WHERE CTPcodename = 'TOPDOKUMENTE' AND CTPindex = '" & PJ & "'", gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM MIVILOR WHERE STstoreid = " & PJ & " OR STstoreid IN (SELECT DTOstoreid FROM DOK_TOP WHERE DTOprojektnr = " & PJ & ")", gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM TOP_STATUS WHERE TSTprojektnr = " & PJ, gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM DOK_TOP WHERE DTOprojektnr = " & PJ, gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM TOPS WHERE TOPprojektnr = " & PJ, gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM PROJEKT WHERE PJprojektnr = " & PJ, gCnn), "TEST")
    End Sub

    <Fact>
    Public Sub Statusänderung_ZeigtNeuenStatusDerEinheit()
        ' Status '1' is shown as "frei". After TOPS is changed directly in the database, only
        ' UpdateStatusInView refreshes the row, and status '3' must then appear as "reserviert".
        Using l As New GUI.Top_LST_TOPprojektnr
            l.Top_LST_TOPprojektnr_show(PJ, "VK")
            Dim grid = CType(l.Controls.Find("UltraGrid1", True)(0), Infragistics.Win.UltraWinGrid.UltraGrid)
            Assert.Equal("frei", CStr(grid.Rows(0).Cells("Status").Value))
            syFunktionen.OleCommand(New OleDbCommand("UPDATE TOPS SET TOPehstatus = '3' WHERE TOPprojektnr = " & PJ, gCnn), "TEST")
            l.UpdateStatusInView(New GUI.TOP_STATUS_Args(New GBO.TOP_STATUS With {.TSTprojektnr = PJ, .TSTeinheitennr = "E1"}))
            Assert.Equal("reserviert", CStr(grid.Rows(0).Cells("Status").Value))
        End Using
    End Sub

    <Fact>
    Public Sub Mietverwaltung_DokumentOhneVorlageLässtDieVorhandenenStehen()
        ' ein Mietanbot der Einheit aus der Vorlage Fehlt.docx, die es im Vorlagenordner nicht mehr gibt
        Maske.Anmelden()
        ' The unit gets a rent. The template row is sorted at 9999 and names Fehlt.docx with
        ' CTPtxt3 'M'. The existing Mietanbot document points to that same file in gDokPath and is
        ' linked to E1 under storeid PJ.
        Maske.Ausführen("UPDATE TOPS SET TOPmiete = 500 WHERE TOPprojektnr = ?", PJ)
        Maske.Ausführen("INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPsort, CTPtxt1, CTPtxt2, CTPtxt3) VALUES ('TOPDOKUMENTE', ?, 'A', 9999, 'Mietanbot', 'Fehlt.docx', 'M')", CStr(PJ))
        Maske.Ausführen("INSERT INTO MIVILOR (STstoreid, STtitel, STfileorig) VALUES (?, 'Mietanbot', ?)", PJ, gDokPath & "\Fehlt.docx")
        Maske.Ausführen("INSERT INTO DOK_TOP (DTOprojektnr, DTOeinheitennr, DTOstoreid) VALUES (?, 'E1', ?)", PJ, PJ)
        ' The tool key is "E:" plus the 1-based position of the template in the loaded code table.
        ' If Fehlt.docx were the third row, FindIndex returns 2 and the key is "E:3". A missing
        ' row gives -1, which produces "E:0".
        Dim werkzeug As String = "E:" & (GBO.A_BO.LadeCodetabelle2("TOPDOKUMENTE").Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CStr(r("CodeText2")) = "Fehlt.docx") + 1)
        mProjektnr = 0
        Using l As New GUI.Mietverwaltung_Einheiten, frm = Maske.Fenster(l)
            ' der Benutzer bestätigt das Ersetzen, wenn gefragt wird
            Dim m = Maske.Meldungen(Sub()
                                        l.Mietverwaltung_Einheiten_show(PJ)
                                        CType(Maske.Feld(l, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid).Rows(0).Activate()
                                        Maske.Aufklappen(l, "Dokumente")
                                        Maske.Werkzeug(l, werkzeug)
                                    End Sub)
            ' The last message must report the missing template file.
            Assert.Equal("Dokument erstellen: Vorlagedokument " & gDokPath & "\Fehlt.docx nicht gefunden.", m.Last)
        End Using
        ' Neither the link nor the document record may be removed when the new document cannot be
        ' created.
        Assert.Equal(1L, CLng(Maske.Wert("SELECT COUNT(*) FROM DOK_TOP WHERE DTOprojektnr = ?", PJ)))
        Assert.Equal(1L, CLng(Maske.Wert("SELECT COUNT(*) FROM MIVILOR WHERE STstoreid = ?", PJ)))
    End Sub

    <Fact>
    Public Sub Exposé_ErsetzenLöschtNurDieFrüherenExposésDesNamens()
        ' eine Dokumentvorlage (ohne sie generiert die Liste nichts), ein Grundriss der Einheit im Archiv
        ' und ein Teil der Exposés als PDF
        Maske.Anmelden()
        ' This template row has no CTPtxt3. The ground plan is stored under storeid PJ with an
        ' archive file name carrying the unit number.
        Maske.Ausführen("INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPsort, CTPtxt1, CTPtxt2) VALUES ('TOPDOKUMENTE', ?, 'A', 9999, 'Mietanbot', 'Fehlt.docx')", CStr(PJ))
        Maske.Ausführen("INSERT INTO MIVILOR (STstoreid, STtitel, STfilename) VALUES (?, 'Grundriss', ?)", PJ, "\Projekt " & PJ & "\TO.00000001.E1_Grundriss.pdf")
        Maske.Ausführen("INSERT INTO DOK_TOP (DTOprojektnr, DTOeinheitennr, DTOstoreid) VALUES (?, 'E1', ?)", PJ, PJ)
        Dim teil As String = IO.Path.Combine(Maske.Ordner, "Teil.pdf")
        ' Creates an empty PDF 1.6 file in the test folder. It is attached to every exposé as its
        ' part.
        Using d As New Vintasoft.Imaging.Pdf.PdfDocument(teil, IO.FileMode.Create, New Vintasoft.Imaging.Pdf.PdfFormat("1.6"))
            d.SaveChanges()
        End Using
        Using l As New GUI.Top_LST_TOPprojektnr, frm = Maske.Fenster(l)
            l.Top_LST_TOPprojektnr_show(PJ, "VK")
            ' pro Einheit, als Ersetzen: erst ein Name nur aus Platzhaltern, dann zweimal "&P Expose &T"
            For Each name As String In {"&P &T", "&P Expose &T", "&P Expose &T"}
                ' The function receives every form that opens and returns False until the
                ' DOKVL_select form appears. It then fills that form and posts the OK click with
                ' BeginInvoke. The click therefore runs from the dialog's own message loop after
                ' the function has returned.
                Dim m = Maske.Meldungen(Sub() Maske.Werkzeug(l, "DokumentePJ"),
                                        Function(f As Form)
                                            Dim sel = f.Controls.OfType(Of GUI.DOKVL_select).FirstOrDefault
                                            If sel Is Nothing Then Return False
                                            Maske.Tippen(sel, "txtListe", "*E*")
                                            Maske.Tippen(sel, "txtEXPname", name)
                                            Maske.Tippen(sel, "txtPelvetor", "Ersetzen")
                                            Maske.Tippen(sel, "txtTOPeinheitennr", "E1")
                                            ' Adds one attachment row: not selected, the display
                                            ' name, the folder and the full path of the PDF.
                                            sel.xEXPdoc.Rows.Add(False, "Teil.pdf", Maske.Ordner, teil)
                                            f.BeginInvoke(New MethodInvoker(AddressOf CType(Maske.Feld(sel, "cmdOK"), Button).PerformClick))
                                            Return True
                                        End Function)
                ' Each run must produce exactly one message, and it reports one unit.
                Assert.EndsWith("wurde für 1 Einheiten erstellt", m.Single)
            Next
        End Using
        ' der Grundriss bleibt, dazu das Exposé "&P &T" und von "&P Expose &T" nur das zweite
        Assert.Equal(1L, CLng(Maske.Wert("SELECT COUNT(*) FROM DOK_TOP WHERE DTOprojektnr = ? AND DTOstoreid = ?", PJ, PJ)))
        ' Three links must remain: the ground plan, the "&P &T" exposé and the second "&P Expose
        ' &T" exposé. If replacing removed nothing the count would be 4. If it removed every
        ' document of the unit, the ground plan and the other exposé would be gone.
        Assert.Equal(3L, CLng(Maske.Wert("SELECT COUNT(*) FROM DOK_TOP WHERE DTOprojektnr = ?", PJ)))
    End Sub

    <Fact>
    Public Sub Verkaufsstatus_MieterMitVertragWirdNichtErsetzt()
        Maske.Anmelden()
        ' Unit E1 gets a status row '6' with contract 7. The expected message shows that '6' is
        ' displayed as "Mieter". Ersetzen tries to delete that row, and the delete is refused.
        Maske.Ausführen("INSERT INTO TOP_STATUS (TSTprojektnr, TSTeinheitennr, TSTadnr, TSTvkstatus, TSTvertragsnr) VALUES (?, 'E1', ?, '6', 7)", PJ, PJ)
        Using l As New GUI.Top_status_LST_TSTprojektnr, frm = Maske.Fenster(l)
            Dim m = Maske.Meldungen(Sub()
                                        l.Top_status_LST_TSTprojektnr_show(PJ, "E1", "VK")
                                        CType(Maske.Feld(l, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid).Rows(0).Activate()
                                        Maske.Werkzeug(l, "Ersetzen")
                                    End Sub)
            Assert.Equal("Löschen Datensatz: Eintrag mit Status 'Mieter' kann nicht gelöscht werden.", m.Last)
        End Using
        ' The tenant row is still in place afterwards.
        Assert.Equal(1L, CLng(Maske.Wert("SELECT COUNT(*) FROM TOP_STATUS WHERE TSTprojektnr = ? AND TSTvkstatus = '6'", PJ)))
    End Sub

    <Fact>
    Public Sub Tabelle_UmbenannteEinheitNimmtStatusUndParifizierungMit()
        ' die Einheit E1 (ohne Parifizierung) mit einem Interessenten; in der Tabelle wird sie zu E2
        Maske.Anmelden()
        ' E1 gets an interested party with status '1' so the test can check that the status
        ' follows the rename.
        Maske.Ausführen("INSERT INTO TOP_STATUS (TSTprojektnr, TSTeinheitennr, TSTadnr, TSTvkstatus) VALUES (?, 'E1', ?, '1')", PJ, PJ)
        Using l As New GUI.Top_LST_TOPprojektnr, frm = Maske.Fenster(l)
            l.Top_LST_TOPprojektnr_show(PJ, "VK")
            Dim m = Maske.Meldungen(Sub() Maske.Werkzeug(l, "Tabelle"),
                                    Function(f As Form)
                                        Dim upl = f.Controls.OfType(Of GUI.Top_UPL_TOPprojektnr).FirstOrDefault
                                        If upl Is Nothing Then Return False
                                        ' The edit is posted with BeginInvoke so it runs inside
                                        ' the modal Tabelle dialog. NextCell ends the edit of the
                                        ' Einheit cell, CommitRow writes the row, and cmdExit
                                        ' closes the dialog. The confirmation question must be the
                                        ' only message.
                                        f.BeginInvoke(New MethodInvoker(Sub()
                                                                            Dim grid = CType(Maske.Feld(upl, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)
                                                                            Dim view = CType(grid.Controls(0), DataGridView)
                                                                            view.CurrentCell = view(view.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.HeaderText = "Einheit").Index, 0)
                                                                            view.BeginEdit(True)
                                                                            view.EditingControl.Text = "E2"
                                                                            grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell)
                                                                            grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.CommitRow)
                                                                            Maske.Klicken(upl, "cmdExit")
                                                                        End Sub))
                                        Return True
                                    End Function)
            Assert.Equal("Einheitennummer ändern: Soll Einheit »E1« in »E2« geändert werden?", String.Join(vbLf, m))
        End Using
        ' The unit had no parifizierung, and after the rename the TOPS row under E2 holds "E2" as
        ' its parifizierung.
        Assert.Equal("E2", CStr(Maske.Wert("SELECT TOPparifizierung FROM TOPS WHERE TOPprojektnr = ? AND TOPeinheitennr = 'E2'", PJ)))
        ' The status row follows the unit to E2.
        Assert.Equal(1L, CLng(Maske.Wert("SELECT COUNT(*) FROM TOP_STATUS WHERE TSTprojektnr = ? AND TSTeinheitennr = 'E2'", PJ)))
    End Sub

    <Fact>
    Public Sub Einheit_LeserechtMitPortalrecht_LässtKeinFeldDerEinheitOffen()
        ' Leserecht auf Einheiten ("1") und das Portalrecht ("2"): OK für das Portal, die Felder der Einheit gesperrt
        Maske.Anmelden()
        ' The user's current rights are read first so that Finally can restore them, even when an
        ' assertion fails.
        Dim recht As Object = Maske.Wert("SELECT USRberprojekt FROM BENUTZER WHERE USRbenutzer = 'pelvetor'")
        Dim portal As Object = Maske.Wert("SELECT USRberportal FROM BENUTZER WHERE USRbenutzer = 'pelvetor'")
        Maske.Ausführen("UPDATE BENUTZER SET USRberprojekt = '1', USRberportal = '2' WHERE USRbenutzer = 'pelvetor'")
        Try
            Dim top As GBO.TOPS = New GBO.TOPS().Read_TOPS(PJ, "E1", "1")
            ' All three unit masks are opened with the same unit record and the same restricted
            ' rights.
            For Each dtl As Control In {New GUI.TOP_DTL, New GUI.TOP_DTL_MK, New GUI.TOP_DTL_MV}
                Dim offen As New List(Of String)
                Dim m = Maske.Meldungen(Sub()
                                            If TypeOf dtl Is GUI.TOP_DTL Then CType(dtl, GUI.TOP_DTL).TOP_DTL_show("", New GUI.TOP_Args(top), PJ, False)
                                            If TypeOf dtl Is GUI.TOP_DTL_MK Then CType(dtl, GUI.TOP_DTL_MK).TOP_DTL_MK_show("", New GUI.TOP_Args(top), PJ, False)
                                            If TypeOf dtl Is GUI.TOP_DTL_MV Then CType(dtl, GUI.TOP_DTL_MV).TOP_DTL_MV_show("", New GUI.TOP_Args(top), PJ, False)
                                            Using frm = Maske.Fenster(dtl)
                                                ' The name of the mask is the assertion message, so
                                                ' a failure shows which of the three masks went
                                                ' wrong.
                                                Assert.True(Maske.Feld(dtl, "cmdOK").Visible, dtl.Name)
                                                ' ein Feld ist offen, wenn es und alle Behälter darüber bedienbar sind
                                                offen.AddRange(From c In Maske.Alle(dtl)
                                                               Where c.GetType.Name.EndsWith("Editor") AndAlso c.Enabled
                                                               Select c.Name)
                                            End Using
                                        End Sub)
                Maske.Keine(m)
                ' No control whose type name ends in "Editor" may be enabled.
                Assert.Empty(offen)
            Next
        Finally
            ' Writes the saved values back. A NULL value is passed back as read.
            Maske.Ausführen("UPDATE BENUTZER SET USRberprojekt = ?, USRberportal = ? WHERE USRbenutzer = 'pelvetor'", recht, portal)
        End Try
    End Sub
End Class
