' Shows a grid of other addresses that match a given address on ADvnf2 and ADznf1, and merges one
' chosen match into the given address. Adresse_DUB_show must run first. It stores the given
' address in xAD, loads the matches into mADRESSEListe and binds them to the grid through dT.
' cmdSelect_Click maps the grid's active row back to that list and moves the references named in
' its SQL from the chosen address to xAD. It then fills blank fields of xAD from the chosen
' address, saves xAD and marks the chosen address with ADloek '*'. Double-click or Enter opens the
' detail editor for a row and reloads the grid afterwards.
Imports VELLENIA

Public Class Adresse_DUB

    ''' <remarks>Neue Events sollen immer als 'Public Event' folgenden Namen tragen: 'BUTTONNAME_Click'!</remarks>
    Public Event Adresse_DUB_Click As Adresse_DUB_EventHandler
    ''' <summary>
    ''' Filled by Adresse_DUB_show in the same order as the rows of dT, so a grid row's ListIndex
    ''' plus one is its 1-based position here, which cmdSelect_Click and Update_Record depend on.
    ''' </summary>
    Public mADRESSEListe As New GBO.ADRESSEListe
    ''' <summary>
    ''' The address the view was opened for: it is the search reference, the address that is kept in
    ''' a merge, and the one reloaded after editing.
    ''' </summary>
    Dim xAD As New GBO.ADRESSE
    ''' <summary>
    ''' Security value from GetSecurity for "ADRESSE". "0" stops loading, and "1" makes
    ''' Update_Record title the editor "Anzeige".
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Grid data source. Its columns are created on the first load only and its rows are cleared on
    ''' each load.
    ''' </summary>
    Dim dT As New DataTable
    Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    ''' <summary>
    ''' Can be called again with the same address, as Update_Record does, because it clears old rows
    ''' and reuses the existing columns.
    ''' </summary>
    Public Sub Adresse_DUB_show(ByVal nAnfang As GBO.ADRESSE)
        Dim Z As Integer
        xAD = nAnfang
        On Error GoTo Err_
        ' Preset to "0" so that, if GetSecurity raises an error, the handler at Err_ runs with no
        ' access level in place.
        gSec = "0"
        gSec = GBO.A_BO.GetSecurity(gWinUser, "ADRESSE")
        If gSec = "0" Then
            Exit Sub
        End If
        dT.Clear()
        ' Columns are added only when the table has none. Calling Columns.Add again for an
        ' existing name would throw, so repeated loads depend on this check.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Nr.", Type.GetType("System.Int64"))
            dT.Columns.Add("Vorname", Type.GetType("System.String"))
            dT.Columns.Add("Zuname", Type.GetType("System.String"))
            dT.Columns.Add("Suchbegriff", Type.GetType("System.String"))
            dT.Columns.Add("Strasse", Type.GetType("System.String"))
            dT.Columns.Add("Land", Type.GetType("System.String"))
            dT.Columns.Add("Plz", Type.GetType("System.String"))
            dT.Columns.Add("Ort", Type.GetType("System.String"))
        End If
        gSQLlimit = ""
        ' Selects rows whose number differs from xAD (so the address never lists itself), whose
        ' ADvnf2 and ADznf1 equal those of xAD, and whose ADLOEK is not '*' (so merged addresses
        ' drop out), sorted by ADsube. Single quotes are doubled so values stay inside the
        ' literal, e.g. a'b becomes a''b.
        gSQLwhere = "WHERE ADRESSE.ADadnr <> " & xAD.ADadnr & " and ADRESSE.ADvnf2 = '" & Replace(xAD.ADvnf2, "'", "''") & "' and ADRESSE.ADznf1 = '" & Replace(xAD.ADznf1, "'", "''") & "' and ADRESSE.ADLOEK <> '*' " _
                      & "ORDER BY ADRESSE.ADsube"
        ' Loads into the shared list through the global SQL strings, with an empty limit string.
        mADRESSEListe.Load_ADRESSE_Liste(gSQLlimit, gSQLwhere, Date.MinValue)
        ' The list is read 1-based, from 1 to Count_ADRESSE. An empty result skips the loop and
        ' leaves an empty grid.
        For Z = 1 To mADRESSEListe.Count_ADRESSE
            Dim myAD As New GBO.ADRESSE
            myAD = mADRESSEListe.Get_ADRESSE(Z)
            Dim dr As DataRow = dT.NewRow
            dr("Nr.") = myAD.ADadnr
            dr("Vorname") = myAD.ADvnf2
            dr("Zuname") = myAD.ADznf1
            dr("Suchbegriff") = myAD.ADsube
            dr("Strasse") = myAD.ADstrasse
            ' Shows the text that LadeCodebezeichnung returns for the "LAND" code instead of the
            ' stored ADland value.
            dr("Land") = GBO.A_BO.LadeCodebezeichnung("LAND", myAD.ADland, "A")
            dr("Plz") = myAD.ADplz
            ' When ADplz is empty, the column falls back to _ADplz; ADort is handled the same way
            ' below.
            If myAD.ADplz = "" Then
                dr("Plz") = myAD._ADplz
            End If
            dr("Ort") = myAD.ADort
            If myAD.ADort = "" Then
                dr("Ort") = myAD._ADort
            End If
            dT.Rows.Add(dr)
        Next

        UltraGrid1.DataSource = dT
        ' No row is preselected, so selecting needs an explicit row choice. Otherwise
        ' cmdSelect_Click reports that nothing is selected.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]

        Exit Sub
Err_:
        ' Any runtime error in the load ends here with its number and description, leaving the
        ' grid as far as it got.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ADRESSE_DUB_show")
    End Sub

    Private Sub cmdSelect_Click(sender As Object, e As EventArgs) Handles cmdSelect.Click
        Dim myOROAD As New GBO.ADRESSE
        Dim myxARKadnr As Long
        Dim z As Long
        Dim myGFALL_VTLListe As GBO.GFALL_VTLListe
        Dim myGFALL_VTL As GBO.GFALL_VTL
        Dim myGRUPPE_MBRListe As GBO.GRUPPE_MBRListe
        Dim myGRUPPE_MBR As GBO.GRUPPE_MBR
        Dim myTOP_STATUSListe As GBO.TOP_STATUSListe

        ' A row is required because the chosen address is found only through the grid's active
        ' row.
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
            Exit Sub
        End If
        ' Zero-based ListIndex plus one gives the 1-based list position. For example, the third
        ' row (ListIndex 2) maps to Get_ADRESSE(3).
        myxARKadnr = UltraGrid1.ActiveRow.ListIndex + 1
        myOROAD = mADRESSEListe.Get_ADRESSE(myxARKadnr)
        ' Asks for confirmation that the chosen row is merged into xAD. Cancel ends the merge
        ' before any database change.
        If MsgBox("Adresse » " & myOROAD.ADsube & ", " & myOROAD.ADplz & " " & myOROAD.ADort & " «" & ChrW(160) & _
                   Chr(13) & Chr(10) & "wird mit » " & xAD.ADsube & ", " & xAD.ADplz & " " & xAD.ADort & " «" & ChrW(160) & Chr(13) & Chr(10) & "zusammengeführt.", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, "Dublette finden") = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        ' Each step runs through xSQLrun. A step ends the merge only when its command fails and
        ' the user chooses to abort. Steps already run stay applied, and on No the next step runs.
        ' Rows pointing to the chosen address by ADfadnr are first repointed to xAD.
        If Not xSQLrun("ADRESSE", "UPDATE ADRESSE set ADfadnr = " & xAD.ADadnr & " WHERE ADfadnr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("AD_CI", "DELETE FROM AD_CI WHERE ACIadnr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("AD_FLD", "DELETE FROM AD_FLD WHERE ADFadnr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("AD_INT", "DELETE FROM AD_INT WHERE ADIadnr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("AD_SUC", "DELETE FROM AD_SUC WHERE ADSadnr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("AR", "UPDATE AR SET ARKadnr = " & xAD.ADadnr & " WHERE ARKadnr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("BENUTZER_AD", "DELETE FROM BENUTZER_AD WHERE USAadnr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("DOK_AD", "UPDATE DOK_AD SET DADadnr = " & xAD.ADadnr & " WHERE DADadnr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("ER", "UPDATE ER SET ERadnr = " & xAD.ADadnr & " WHERE ERadnr = " & myOROAD.ADadnr) Then Exit Sub
        ' Freie Forderungen
        myGFALL_VTLListe = New GBO.GFALL_VTLListe
        ' Rows are moved by copying. Each loaded row gets the kept number and is reinserted, and
        ' only afterwards are the originals deleted by the old number. The copies carry the new
        ' number, so that delete does not touch them.
        myGFALL_VTLListe.Load_GFALL_VTL_Liste_kurz("", "WHERE GFVadnr =" & myOROAD.ADadnr, True)
        For z = 1 To myGFALL_VTLListe.Count_GFALL_VTL
            myGFALL_VTL = New GBO.GFALL_VTL
            myGFALL_VTL = myGFALL_VTLListe.Get_GFALL_VTL(z)
            myGFALL_VTL.GFVadnr = xAD.ADadnr
            myGFALL_VTL.Insert_GFALL_VTL_nocheck(myGFALL_VTL)
        Next
        If Not xSQLrun("GFALL_VTL", "DELETE FROM GFALL_VTL WHERE GFVadnr = " & myOROAD.ADadnr) Then Exit Sub
        ' Sachbearbeiter in Gruppen
        myGRUPPE_MBRListe = New GBO.GRUPPE_MBRListe
        ' Same copy-then-delete move as above, for group memberships, using the quiet insert.
        myGRUPPE_MBRListe.Load_GRUPPE_MBR_Liste("", "WHERE GRMadnr = " & myOROAD.ADadnr, "YES")
        For z = 1 To myGRUPPE_MBRListe.Count_GRUPPE_MBR
            myGRUPPE_MBR = New GBO.GRUPPE_MBR
            myGRUPPE_MBR = myGRUPPE_MBRListe.Get_GRUPPE_MBR(z)
            myGRUPPE_MBR.GRMadnr = xAD.ADadnr
            myGRUPPE_MBR.Insert_GRUPPE_MBR_quiet(myGRUPPE_MBR)
        Next
        If Not xSQLrun("GRUPPE_MBR", "DELETE FROM GRUPPE_MBR WHERE GRMadnr = " & myOROAD.ADadnr) Then Exit Sub
        ' Kaufverträge
        If Not xSQLrun("KVERTRAG", "UPDATE KVERTRAG SET KVKadnr = " & xAD.ADadnr & " WHERE KVKadnr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("KVERTRAG", "UPDATE KVERTRAG SET KVKadnr2 = " & xAD.ADadnr & " WHERE KVKadnr2 = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("KVERTRAG", "UPDATE KVERTRAG SET KVKadnr3 = " & xAD.ADadnr & " WHERE KVKadnr3 = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("KVERTRAG_BG", "UPDATE KVERTRAG_BG SET KVBadnrbank = " & xAD.ADadnr & " WHERE KVBadnrbank = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("KVERTRAG_BG", "UPDATE KVERTRAG_BG SET KVBadnrbankP = " & xAD.ADadnr & " WHERE KVBadnrbankP = " & myOROAD.ADadnr) Then Exit Sub
        ' Mietverträge
        If Not xSQLrun("MVERTRAG", "UPDATE MVERTRAG SET MVKadnr = " & xAD.ADadnr & " WHERE MVKadnr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("MVERTRAG", "UPDATE MVERTRAG SET MVKadnr2 = " & xAD.ADadnr & " WHERE MVKadnr2 = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("MVERTRAG", "UPDATE MVERTRAG SET MVKadnr3 = " & xAD.ADadnr & " WHERE MVKadnr3 = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("MVERTRAG", "UPDATE MVERTRAG SET MVKadnr4 = " & xAD.ADadnr & " WHERE MVKadnr4 = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("MAENGEL", "UPDATE MAENGEL SET MNGadnrWV = " & xAD.ADadnr & " WHERE MNGadnrWV = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("MAENGEL", "UPDATE MAENGEL SET MNGadnrEH = " & xAD.ADadnr & " WHERE MNGadnrEH = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("MAENGEL", "UPDATE MAENGEL SET MNGadnr2EH = " & xAD.ADadnr & " WHERE MNGadnr2EH = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("MAENGEL", "UPDATE MAENGEL SET MNGadnr = " & xAD.ADadnr & " WHERE MNGadnr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("MAENGEL_AD", "UPDATE MAENGEL_AD SET MNAadnr = " & xAD.ADadnr & " WHERE MNAadnr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("PROJEKT", "UPDATE PROJEKT SET PJadfinbank = " & xAD.ADadnr & " WHERE PJadfinbank = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("PROJEKT", "UPDATE PROJEKT SET PJadtreuhaender = " & xAD.ADadnr & " WHERE PJadtreuhaender = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("PROJEKT", "UPDATE PROJEKT SET PJadversicherung = " & xAD.ADadnr & " WHERE PJadversicherung = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("PROJEKT", "UPDATE PROJEKT SET PJadbauleiter = " & xAD.ADadnr & " WHERE PJadbauleiter = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("PROJEKT", "UPDATE PROJEKT SET PJadenergie = " & xAD.ADadnr & " WHERE PJadenergie = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("PROJEKT", "UPDATE PROJEKT SET PJadgas = " & xAD.ADadnr & " WHERE PJadgas = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("PROJEKT", "UPDATE PROJEKT SET PJadhausverwaltung = " & xAD.ADadnr & " WHERE PJadhausverwaltung = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("PROJEKT", "UPDATE PROJEKT SET PJadbauherr = " & xAD.ADadnr & " WHERE PJadbauherr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("PROJEKT_AD", "UPDATE PROJEKT_AD SET PJAadnr = " & xAD.ADadnr & " WHERE PJAadnr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("PROJEKT_AD", "UPDATE PROJEKT_AD SET PJAadnr2 = " & xAD.ADadnr & " WHERE PJAadnr2 = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("TOPS", "UPDATE TOPS SET TOPvkadnr = " & xAD.ADadnr & " WHERE TOPvkadnr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("TOPS", "UPDATE TOPS SET TOPvkadnr2 = " & xAD.ADadnr & " WHERE TOPvkadnr2 = " & myOROAD.ADadnr) Then Exit Sub
        ' Create new record 
        myTOP_STATUSListe = New GBO.TOP_STATUSListe
        ' Rows are moved by copy-then-delete, with an extra step for rows whose TSTvkstatus is
        ' "4".
        myTOP_STATUSListe.Load_TOP_STATUS_Liste("", "WHERE TSTadnr =" & myOROAD.ADadnr, Nothing)
        For z = 1 To myTOP_STATUSListe.Count_TOP_STATUS
            Dim myTOP_STATUS As New GBO.TOP_STATUS
            myTOP_STATUS = myTOP_STATUSListe.Get_TOP_STATUS(z)
            ' For such a row, any row the kept address already has for the same TSTeinheitennr is
            ' deleted first, so that after the insert the kept address holds only the copied row
            ' for that unit.
            If myTOP_STATUS.TSTvkstatus = "4" Then
                If Not xSQLrun("TOP_STATUS", String.Format("DELETE FROM TOP_STATUS WHERE TSTadnr = {0} AND TSTeinheitennr = '{1}'", xAD.ADadnr, Replace(myTOP_STATUS.TSTeinheitennr, "'", "''"))) Then Exit Sub
            End If
            myTOP_STATUS.TSTadnr = xAD.ADadnr
            ' Each copied row gets TSTvkstatusEH reset to "0" before it is inserted.
            myTOP_STATUS.TSTvkstatusEH = "0"
            myTOP_STATUS.Insert_TOP_STATUS_quiet(myTOP_STATUS)
        Next
        ' Removes the original rows of the chosen address. The copies inserted above carry the
        ' kept number and stay.
        If Not xSQLrun("TOP_STATUS", "DELETE FROM TOP_STATUS WHERE TSTadnr = " & myOROAD.ADadnr) Then Exit Sub
        ' Wohnungsvermietung
        If Not xSQLrun("WVERTRAG", "UPDATE WVERTRAG SET WVadnr = " & xAD.ADadnr & " WHERE WVadnr = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("WVERTRAG", "UPDATE WVERTRAG SET WVbauleiter = " & xAD.ADadnr & " WHERE WVbauleiter = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("WVERTRAG_BG", "UPDATE WVERTRAG_BG SET WVBadnrbank = " & xAD.ADadnr & " WHERE WVBadnrbank = " & myOROAD.ADadnr) Then Exit Sub
        If Not xSQLrun("WVERTRAG_BG", "UPDATE WVERTRAG_BG SET WVBadnrbankP = " & xAD.ADadnr & " WHERE WVBadnrbankP = " & myOROAD.ADadnr) Then Exit Sub
        ' WV
        If Not xSQLrun("WIEDERVORLAGE", "UPDATE WIEDERVORLAGE SET TMNadnr = " & xAD.ADadnr & " WHERE TMNadnr = " & myOROAD.ADadnr) Then Exit Sub
        ' Zahlung
        If Not xSQLrun("ZAHLUNG", "UPDATE ZAHLUNG SET ZLGadnr = " & xAD.ADadnr & " WHERE ZLGadnr = " & myOROAD.ADadnr) Then Exit Sub
        ' Alle Daten kopieren, falls in neuem nicht vorhanden
        If xAD.ADadtype = "" Then
            xAD.ADadtype = myOROAD.ADadtype
        End If
        If xAD.ADstrasse = "" Then
            xAD.ADstrasse = myOROAD.ADstrasse
        End If
        If xAD.ADstrobjekt = "" Then
            xAD.ADstrobjekt = myOROAD.ADstrobjekt
        End If
        If xAD.ADplz = "" Then
            xAD.ADplz = myOROAD.ADplz
        End If
        If xAD.ADort = "" Then
            xAD.ADort = myOROAD.ADort
        End If
        If xAD.ADbank = "" Then
            xAD.ADbank = myOROAD.ADbank
        End If
        If xAD.ADbankbic = "" Then
            xAD.ADbankbic = myOROAD.ADbankbic
        End If
        If xAD.ADbankblz = "" Then
            xAD.ADbankblz = myOROAD.ADbankblz
        End If
        If xAD.ADbankiban = "" Then
            xAD.ADbankiban = myOROAD.ADbankiban
        End If
        If xAD.ADbankkonto = "" Then
            xAD.ADbankkonto = myOROAD.ADbankkonto
        End If
        If xAD.ADbemerkung = "" Then
            xAD.ADbemerkung = myOROAD.ADbemerkung
        End If
        If xAD.ADberuf = "" Then
            xAD.ADberuf = myOROAD.ADberuf
        End If
        If xAD.ADbriefa = "" Then
            xAD.ADbriefa = myOROAD.ADbriefa
        End If
        If xAD.ADemail = "" Then
            xAD.ADemail = myOROAD.ADemail
        End If
        If xAD.ADfamstand = "" Then
            xAD.ADfamstand = myOROAD.ADfamstand
        End If
        If xAD.ADfaxf = "" Then
            xAD.ADfaxf = myOROAD.ADfaxf
        End If
        If xAD.ADfaxp = "" Then
            xAD.ADfaxp = myOROAD.ADfaxp
        End If
        If xAD.ADfinummer = "" Then
            xAD.ADfinummer = myOROAD.ADfinummer
        End If
        If xAD.ADfoto = 0 Then
            xAD.ADfoto = myOROAD.ADfoto
        End If
        If xAD.ADfunktion = "" Then
            xAD.ADfunktion = myOROAD.ADfunktion
        End If
        If xAD.ADinternet = "" Then
            xAD.ADinternet = myOROAD.ADinternet
        End If
        If xAD.ADkonto = "" Then
            xAD.ADkonto = myOROAD.ADkonto
        End If
        If xAD.ADkontoDeb = "" Then
            xAD.ADkontoDeb = myOROAD.ADkontoDeb
        End If
        If xAD.ADledname = "" Then
            xAD.ADledname = myOROAD.ADledname
        End If
        If xAD.ADmobil1 = "" Then
            xAD.ADmobil1 = myOROAD.ADmobil1
        End If
        If xAD.ADmobil2 = "" Then
            xAD.ADmobil2 = myOROAD.ADmobil2
        End If
        If xAD.ADquelle = "" Then
            xAD.ADquelle = myOROAD.ADquelle
        End If
        If xAD.ADtelf = "" Then
            xAD.ADtelf = myOROAD.ADtelf
        End If
        If xAD.ADtelp = "" Then
            xAD.ADtelp = myOROAD.ADtelp
        End If
        If xAD.ADuid = "" Then
            xAD.ADuid = myOROAD.ADuid
        End If
        If xAD.ADzustaendig = "" Then
            xAD.ADzustaendig = myOROAD.ADzustaendig
        End If
        If xAD.ADsvnr = "" Then
            xAD.ADsvnr = myOROAD.ADsvnr
        End If
        If xAD.ADgebdatum < #1910-01-01# Then
            xAD.ADgebdatum = myOROAD.ADgebdatum
        End If
        If xAD.ADberuf = "" Then
            xAD.ADberuf = myOROAD.ADberuf
        End If
        If xAD.ADstaatsb = "0" Then
            xAD.ADstaatsb = myOROAD.ADstaatsb
        End If
        If xAD.ADledname = "" Then
            xAD.ADledname = myOROAD.ADledname
        End If
        If xAD.ADfamstand = "0" Then
            xAD.ADfamstand = myOROAD.ADfamstand
        End If
        If xAD.ADgebort = "" Then
            xAD.ADgebort = myOROAD.ADgebort
        End If
        ' Saves the filled-in kept address. If the save reports failure, the chosen address is not
        ' marked and the view stays open.
        If Not xAD.Update_ADRESSE(xAD) Then Exit Sub
        ' Marks the chosen address with ADloek '*'. The query in Adresse_DUB_show excludes that
        ' mark, so the address no longer appears as a match.
        If Not xSQLrun("ADRESSE", "UPDATE ADRESSE SET ADloek = '*' WHERE ADadnr = " & myOROAD.ADadnr) Then Exit Sub
        MsgBox("Dubletten erfolgreich zusammengeführt.", MsgBoxStyle.OkOnly, "Dubletten finden")
        ' Disposes the hosting parent control, which closes the view after a completed merge.
        Me.Parent.Dispose()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Double-clicking a row opens it for editing.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Update_Record("UPD")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim myStdLayoutF As String
        Dim myLayoutF As String
        ' The standard layout comes from the application's config folder. The per-user file in
        ' gUserApplPath takes priority when it exists.
        myStdLayoutF = gPath & "\config\" & Me.Name & ".layout"
        myLayoutF = gUserApplPath & "\" & Me.Name & ".layout"
        If FileExists(myLayoutF) Then
            UltraGrid1.DisplayLayout.LoadFromXml(myLayoutF)
        Else
            If FileExists(myStdLayoutF) Then
                UltraGrid1.DisplayLayout.LoadFromXml(myStdLayoutF)
            End If
        End If

        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
        grpBottom.Appearance = gAppBottom
        ' Filters saved in a loaded layout are cleared, so every loaded match stays visible.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim mylayoutF As String
        mylayoutF = gUserApplPath & "\" & Me.Name & ".layout"
        ' Saves bands, sort order and general settings to the per-user file whenever a column is
        ' moved. InitializeLayout prefers this file on later loads.
        UltraGrid1.DisplayLayout.SaveAsXml(mylayoutF, Infragistics.Win.UltraWinGrid.PropertyCategories.Bands Or Infragistics.Win.UltraWinGrid.PropertyCategories.SortedColumns Or Infragistics.Win.UltraWinGrid.PropertyCategories.General)
    End Sub

    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If
        ' Enter on an active row opens the same editor as a double-click.
        If e.KeyCode = Keys.Enter Then
            Update_Record("UPD")
        End If
    End Sub
    ''' <summary>
    ''' Opens the detail editor for the active row in a modal window. Both callers pass "UPD".
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim myADRESSE As New GBO.ADRESSE
        Dim myxADadnr As Long
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' The grid row maps to the list position, and the address number is then taken from
            ' the list entry.
            myxADadnr = UltraGrid1.ActiveRow.ListIndex + 1
            myADRESSE = mADRESSEListe.Get_ADRESSE(myxADadnr)
            myxADadnr = myADRESSE.ADadnr
        Else
            MsgBox("Neuanlage hier nicht möglich")
            Exit Sub
        End If
        ' Rereads the address by number, so the editor receives the current stored values rather
        ' than the list copy.
        myADRESSE = myADRESSE.Read_ADRESSE(myxADadnr, False)
        Dim myARGS As New ADRESSE_Args(myADRESSE)
        Dim myForm As New FormWindow
        Dim myADRESSE_DTL As New ADRESSE_DTL
        myADRESSE_DTL.ADRESSE_DTL_show("", myARGS, 0, False)
        myForm.Controls.Add(myADRESSE_DTL)
        If nModus = "NEW" Then myForm.Text = "   Neuanlage"
        If nModus = "UPD" Then myForm.Text = "   Ändern"
        ' Checked after the mode titles, so a gSec of "1" overrides them with "Anzeige".
        If gSec = "1" Then myForm.Text = "   Anzeige"
        myForm.ShowDialog()
        myForm.Dispose()
        ' Only when the editor leaves gCmdRC at "ok" is the match list rebuilt against the
        ' unchanged xAD.
        If gCmdRC = "ok" Then
            Adresse_DUB_show(xAD)
        End If
    End Sub
    ''' <summary>
    ''' Runs one SQL statement on the shared connection gCnn through OleCommand, passing the table
    ''' name along. It returns False only if OleCommand reports failure and the user answers Yes to
    ''' aborting. Success, or a failure the user chooses to continue past, returns True.
    ''' </summary>
    Private Function xSQLrun(ByVal nTable As String, ByVal xSQL As String) As Boolean
        xSQLrun = False
        Dim xCmd As New OleDb.OleDbCommand(xSQL, gCnn)
        If Not OleCommand(xCmd, nTable) Then
            If MsgBox("Verarbeitung abbrechen ?", MsgBoxStyle.YesNo, "Dublette finden") = MsgBoxResult.Yes Then Exit Function
        End If
        xSQLrun = True
    End Function
End Class
