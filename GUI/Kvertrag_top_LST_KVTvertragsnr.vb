' Shows the units assigned to one purchase contract in a grid, with their net, VAT and gross
' amounts, and lets the user add, open or remove units. Kvertrag_top_LST_KVTvertragsnr_show reads
' the contract and its unit rows, fills a text-only DataTable and binds it to the grid. The
' toolbar and a row double-click lead to Update_Record or to the removal branch. Both adding and
' removing rebuild the contract's pipe-separated unit summary and, for non-IT contracts with a
' non-zero gross, recalculate the contract and rebuild its document. Both then call show again and
' raise the click event. The security level read in show gates the toolbar actions, so show must
' run before the toolbar is used.
Imports GBO
Imports GBO.A_BO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports VELLENIA.Systemfunktionen
Public Class Kvertrag_top_LST_KVTvertragsnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised after a unit is added, removed or saved in the detail window, so the host can
    ''' refresh. Adding and removing pass Nothing for both arguments. A detail save passes the
    ''' control and the row's argument object.
    ''' </summary>
    Public Event Kvertrag_top_LST_KVTvertragsnr_Click As Kvertrag_top_LST_KVTvertragsnr_EventHandler
    ''' <summary>
    ''' Holds the rows in the same order as the grid rows, which lets a grid ListIndex plus one find
    ''' the matching 1-based list item. It must be reloaded whenever the grid is rebound.
    ''' </summary>
    Public mKVERTRAG_TOPListe As New KVERTRAG_TOPListe
    ''' <summary>
    ''' The contract number last passed to show, reused to refresh the grid after every change.
    ''' </summary>
    Private lKVTvertragsnr As Long
    ''' <summary>
    ''' The security level read in show. "0" stops loading, adding and removing need "2", and
    ''' changing needs anything but "0". Update_Record overwrites it with 1 when gTHpgm is set.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' The grid's data source. Its columns are created once, and its rows are cleared on every
    ''' show.
    ''' </summary>
    Dim dT As New DataTable
    ''' <summary>
    ''' The current contract. Its country, invoiced net, tax type and buyer addresses decide what
    ''' adding and removing may do.
    ''' </summary>
    Private rKVK As New KVERTRAG

    ''' <summary>
    ''' Loads the contract and all its unit rows for nAnfang, then rebinds the grid. Every change
    ''' made in this control calls this method again to refresh.
    ''' </summary>
    Public Sub Kvertrag_top_LST_KVTvertragsnr_show(ByVal nAnfang As Long)

        lKVTvertragsnr = nAnfang
        ' This read comes before the On Error line, so an error here reaches the caller instead of
        ' the errLoad box.
        rKVK = rKVK.Read_KVERTRAG(lKVTvertragsnr)
        On Error GoTo errLoad

        gSec = A_BO.GetSecurity(gWinUser, "KVERTRAG_TOP")
        ' With level "0" the method leaves before the grid is touched, so any previous rows stay
        ' visible.
        If gSec = "0" Then Exit Sub

        dT.Clear()
        ' Clear removes only the rows. The column check stops a second call from adding the same
        ' column names again, which DataTable rejects.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Einheit", GetType(String))
            dT.Columns.Add("Nettobetrag", GetType(String))
            dT.Columns.Add("MwSt", GetType(String))
            dT.Columns.Add("Bruttobetrag", GetType(String))
        End If

        gSQLlimit = ""
        ' Filters on the contract and sorts by the unit type's code text, descending, then by unit
        ' number. The grid shows rows in this same order.
        gSQLwhere = "WHERE KVTvertragsnr = " & nAnfang & " ORDER BY [Abfrage CODE_POS EINHEITENART].CTPtxt3 DESC, TOPeinheitennr"

        mKVERTRAG_TOPListe.Load_KVERTRAG_TOP_Liste(gSQLlimit, gSQLwhere, True)

        Dim nCount As Integer = mKVERTRAG_TOPListe.Count_KVERTRAG_TOP
        ' Rows are added in list order, so grid row k (0-based) matches list item k+1. The toolbar
        ' and Update_Record rely on this.
        For Hauptposition = 1 To nCount

            Dim rKV As New KVERTRAG_TOP
            rKV = mKVERTRAG_TOPListe.Get_KVERTRAG_TOP(Hauptposition)

            Dim loNewRow As DataRow = dT.NewRow

            loNewRow.Item("Einheit") = rKV.KVTeinheitennr
            ' Amounts are stored as formatted text with group separators and two decimals. For
            ' example, 1234567.5 becomes "1,234,567.50", with the separators taken from the
            ' current culture.
            loNewRow.Item("Nettobetrag") = Format(rKV.KVTnetto, "#,###,##0.00")
            loNewRow.Item("MwSt") = Format(rKV.KVTmwst, "#,###,##0.00")
            loNewRow.Item("Bruttobetrag") = Format(rKV.KVTbrutto, "#,###,##0.00")

            dT.Rows.Add(loNewRow)
        Next
        UltraGrid1.DataSource = dT
        ' Clearing the active row means nothing is selected after a refresh, so Ändern and Löschen
        ' need a fresh click on a row.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default

        Exit Sub

errLoad:
        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in KVERTRAG_TOP_LST_show")
    End Sub
    ''' <summary>
    ''' Dispatches toolbar buttons by key. Any error resets the cursor and shows a message box.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo errToolbar_Click

        Select Case e.Tool.Key
            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", vbOKOnly, "Berechtigung KVERTRAG_TOP")
                    Exit Sub
                End If
                Update_Record("NEW")
            Case "Ändern"
                ' Level "1" may still open a row, and Update_Record then shows the detail as
                ' display only.
                If gSec = "0" Then
                    MsgBox("Keine Berechtigung für diese Funktion", vbOKOnly, "Berechtigung KVERTRAG_TOP")
                    Exit Sub
                End If
                Update_Record("UPD")
            Case "Löschen"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", vbOKOnly, "Berechtigung KVERTRAG_TOP")
                    Exit Sub
                End If
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", vbCritical, "Fehler in ToolBar")
                    Exit Sub
                End If

                Dim rKT As New KVERTRAG_TOP

                ' ListIndex is 0-based and the list is 1-based, hence the +1.
                rKT = mKVERTRAG_TOPListe.Get_KVERTRAG_TOP(UltraGrid1.ActiveRow.ListIndex + 1)

                ' Removal is refused only when three things hold: the contract already has
                ' invoiced net, it is not an IT contract, and this unit carries a gross amount.
                ' For example, with invoiced net 5000, country DE and unit gross 250000, removal
                ' is refused. With unit gross 0 it goes ahead.
                If rKVK.KVKnettoRE <> 0 And rKVK._PJland <> "IT" And rKT.KVTbrutto <> 0 Then
                    MsgBox("Löschen ist nicht möglich, wenn bereits Rechnungen erstellt wurden.", vbOKOnly,
                                         "Löschen abgelehnt")
                    Exit Sub
                End If

                ' rC is not declared in this file.
                rC = MsgBox("Einheit » " & rKT.KVTeinheitennr & " « aus Kaufvertrag entfernen?", vbYesNo + vbDefaultButton1, "Löschen bestätigen")
                If rC = vbYes Then
                    '******************************************************************************
                    ' Vertrag neu berechnen
                    '******************************************************************************
                    If rKVK._PJland <> "IT" Then
                        ' Outside IT, a priced unit asks OK/Cancel, and Cancel stops before any
                        ' change. A zero-priced unit only shows a hint.
                        If rKT.KVTbrutto <> 0 Then
                            If MsgBox("Werte werden verändert - Vertrag wird neu berechnet" & vbCrLf &
                                      "und Vertragsdokument wird aktualisiert.", vbOKCancel + vbInformation, "Vertragsänderung") = vbCancel Then Exit Sub
                        Else
                            MsgBox("Bitte Vertragsdokument ggf. manuell aktualisieren.", vbInformation, "Vertragsänderung")
                        End If
                    Else
                        ' For IT, answering No to this Yes/No box aborts before anything is
                        ' changed.
                        If MsgBox("HINWEIS: Dokument und Vetragspositionen" & vbCrLf & "müssen manuell angepasst werden", vbYesNo, "Löschen bestätigen") = vbNo Then Exit Sub
                    End If
                    '******************************************************************************

                    Me.Cursor = Cursors.WaitCursor

                    ' Resets the unit's sold status for this contract and both buyer addresses
                    ' before the row itself is deleted.
                    A_BO.TOP_STATUS_ResetVerkauft(
                        rKVK.KVKvertragsnr,
                        rKVK.KVKadnr,
                        rKVK.KVKadnr2,
                        rKT.KVTeinheitennr)

                    rKT.Delete_KVERTRAG_TOP(rKT)
                    ' This local list hides the field of the same name, so the grid's list keeps
                    ' its old rows until show reloads it.
                    Dim mKVERTRAG_TOPListe As New KVERTRAG_TOPListe

                    'Update KVKtops in Tabelle 'KVERTRAG'
                    Dim n As Long
                    ' Reloads the units still on the contract, in the same order as the grid.
                    mKVERTRAG_TOPListe.Load_KVERTRAG_TOP_Liste("", "WHERE KVTprojektnr = " & rKVK.KVKprojektnr &
                            " AND KVTvertragsnr = " & rKVK.KVKvertragsnr &
                            " ORDER BY [Abfrage CODE_POS EINHEITENART].CTPtxt3 DESC, KVTeinheitennr", True)

                    ' The summary is cleared first, so removing the last unit leaves an empty
                    ' string, and in that case KVKbaulos keeps its old value.
                    rKVK.KVKtops = ""
                    If mKVERTRAG_TOPListe.Count_KVERTRAG_TOP > 0 Then
                        For n = 1 To mKVERTRAG_TOPListe.Count_KVERTRAG_TOP
                            If n = 1 Then
                                rKVK.KVKtops = mKVERTRAG_TOPListe.Get_KVERTRAG_TOP(n).KVTeinheitennr
                            Else
                                ' Joins unit numbers with " | ". For example, units 101 and 102
                                ' give "101 | 102".
                                rKVK.KVKtops = rKVK.KVKtops & " | " & mKVERTRAG_TOPListe.Get_KVERTRAG_TOP(n).KVTeinheitennr
                            End If
                        Next
                        ' The build section is taken from the first remaining unit.
                        rKVK.KVKbaulos = mKVERTRAG_TOPListe.Get_KVERTRAG_TOP(1)._TOPbaulos
                    End If
                    ' Saves the rebuilt summary and build section to the contract.
                    rKVK.Update_KVERTRAG_Tops(rKVK)

                    'Wenn Betrag vorhanden und Ländercode <> IT, neu berechnen.
                    If rKVK._PJland <> "IT" Then
                        If rKT.KVTbrutto <> 0 Then
                            ' Recalculation runs only for non-IT contracts whose removed unit had
                            ' a gross amount. A zero-priced removal leaves the totals alone.
                            A_BO.Kaufvertrag_neu_berechnen(rKVK.KVKvertragsnr)

                            'Dokument: Kaufvertrag ersetzen, wenn existiert
                            If rKVK.KVKkvgfnummer > 0 Then
                                Dim rGF As New GFALL
                                Dim rSY As New MIVILOR
                                Dim ex_KVK_dat As String
                                ' A contract document number above zero points to a case record.
                                ' Its store id gives the stored file name, and the document is
                                ' rebuilt at gFilePath plus that name.
                                rGF = rGF.Read_GFALL(rKVK.KVKkvgfnummer)
                                rSY = rSY.Read_MIVILOR(rGF.GFAstoreid)
                                ex_KVK_dat = gFilePath & rSY.STfilename
                                ex_KVK_dat = KVERTRAG_NEW.Kaufvertrag_erstellen(rKVK.KVKvertragsnr, ex_KVK_dat)
                            End If
                        End If
                    End If

                    ' Refreshes the grid first and then tells the host, so both show the changed
                    ' contract.
                    Kvertrag_top_LST_KVTvertragsnr_show(lKVTvertragsnr)
                    RaiseEvent Kvertrag_top_LST_KVTvertragsnr_Click(Nothing, Nothing)     ' dient zum aktuallisieren vom Drill Down Haupt
                    Me.Cursor = Cursors.Default
                End If
            Case "Spalten"
                ' Opens the column chooser for this grid inside the parent form.
                ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                ' Shows both the toolbar manager and its toolbar named "Toolbar".
                Toolbar.Toolbars("Toolbar").Visible = True

        End Select

        Exit Sub

errToolbar_Click:
        ' Resets the cursor, because an error after the wait cursor was set would otherwise leave
        ' it showing.
        Me.Cursor = Cursors.Default
        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in ToolBar")
    End Sub
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' Opens the double-clicked row in change mode. No toolbar level check runs on this path.
        Update_Record("UPD")
    End Sub

    ''' <summary>
    ''' Loads grid and toolbar layout from the user's own file if it exists, otherwise from the
    ''' shared config file. If neither exists, the designer defaults stay.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim lFileName As String
        Dim lUserFileName As String
        lFileName = gPath & "\config\" & Me.Name & ".layout"
        lUserFileName = gUserApplPath & "\" & Me.Name & ".layout"

        If FileExists(lUserFileName) Then
            UltraGrid1.DisplayLayout.LoadFromXml(lUserFileName)
        ElseIf FileExists(lFileName) Then
            UltraGrid1.DisplayLayout.LoadFromXml(lFileName)
        End If

        lFileName = gPath & "\config\" & Me.Name & ".toolbar"
        lUserFileName = gUserApplPath & "\" & Me.Name & ".toolbar"
        If FileExists(lUserFileName) Then
            Toolbar.LoadFromXml(lUserFileName)
        ElseIf FileExists(lFileName) Then
            Toolbar.LoadFromXml(lFileName)
        End If

        Toolbar.DockAreaAppearance = gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        ' The VAT column's header and column-chooser caption come from the global short VAT text
        ' instead of the column name.
        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").Header.Caption = gMwStTextKurz
        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").ColumnChooserCaption = gMwStTextKurz

        ' With gTHpgm set, the Neu and Löschen buttons are hidden. The empty Catch ignores a
        ' loaded toolbar that lacks these tools.
        If gTHpgm Then ' Access on line
            Try
                With Toolbar
                    .Tools("Neu").SharedProps.Visible = False
                    .Tools("Löschen").SharedProps.Visible = False
                End With
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim lUserFileName As String
        lUserFileName = gUserApplPath & "\" & Me.Name & ".layout"
        ' Saves the layout to the user's own file each time a column is moved, so InitializeLayout
        ' prefers it next time.
        UltraGrid1.DisplayLayout.SaveAsXml(lUserFileName, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim lUserFileName As String
        lUserFileName = gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Saves toolbar changes to the user's own file, which InitializeLayout then loads before
        ' the shared one.
        Toolbar.SaveAsXml(lUserFileName, True) 'persönlichen Pfad
    End Sub
    ''' <summary>
    ''' With "UPD" it opens the selected row in the detail window. With any other mode (the toolbar
    ''' passes "NEW") it runs the unit selection, inserts the chosen unit and returns without
    ''' opening the detail.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim rKT As New KVERTRAG_TOP
        Dim nKVTvertragsnr As Long
        Dim nKVTprojektnr As Long
        Dim nKVTeinheitennr As String

        If nModus = "UPD" Then    'Zeile vom Raster (auf die zuklicken userweise wurde) aktivieren
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", vbCritical, "Update_Record")
                Exit Sub
            Else
                Dim nRowIndex As Long
                nRowIndex = UltraGrid1.ActiveRow.ListIndex + 1
                ' Takes the keys from the list item that matches the active grid row. They are
                ' used later to read the row fresh.
                rKT = mKVERTRAG_TOPListe.Get_KVERTRAG_TOP(nRowIndex)
                nKVTvertragsnr = rKT.KVTvertragsnr
                nKVTprojektnr = rKT.KVTprojektnr
                nKVTeinheitennr = rKT.KVTeinheitennr
            End If
        Else
            ' Stores the mouse position in globals before the selection dialog opens.
            gMousePosX = MousePosition.X
            gMousePosY = MousePosition.Y

            Dim nTOPneu As Top_SEL_TOPprojektnr_show
            ' Lets the user choose a unit of the contract's project whose TOPehstatus is not '4'.
            nTOPneu = New Top_SEL_TOPprojektnr_show(rKVK.KVKprojektnr, "AND TOPehstatus <> '4'", "")

            ' A chosen unit number has a non-zero length. With no choice the method leaves without
            ' changes.
            If Len(nTOPneu.ErgTOPeinheitennr) Then

                'wenn bereits rechnungen erstellt, können nur Einheiten ohne Preis hinzugefügt werden
                If rKVK.KVKnettoRE <> 0 And rKVK._PJland <> "IT" And nTOPneu.ErgTOPbruttoIST <> 0 Then
                    ' *****************************************************************
                    MsgBox("Wenn bereits Rechnungen erstellt wurden, können nur Einheiten ohne Preis hinzugefügt werden",
                       vbOKOnly, "Einheit hinzufügen")
                    Exit Sub

                Else

                    rC = MsgBox("Einheit » " & nTOPneu.ErgTOPeinheitennr & " « dem Kaufvertrag hinzufügen ?", vbYesNo, "Hinzufügen bestätigen")
                    If rC = vbYes Then
                        '******************************************************************************
                        ' Vertrag neu berechnen
                        '******************************************************************************
                        If nTOPneu.ErgTOPbruttoIST <> 0 Then
                            If rKVK._PJland <> "IT" Then
                                If MsgBox("Werte werden verändert - Vertrag wird neu berechnet" & vbCrLf &
                                          "und Vertragsdokument wird aktualisiert.", vbOKCancel + vbInformation, "Vertragsänderung") = vbCancel Then Exit Sub
                            Else
                                ' As in removal, answering No aborts for an IT contract. This box
                                ' appears only for priced units; zero-price
                                ' units get the manual-update hint whatever the country.
                                If MsgBox("HINWEIS: Dokument und Vetragspositionen" & vbCrLf & "müssen manuell angepasst werden", vbYesNo, "Löschen bestätigen") = vbNo Then Exit Sub
                            End If
                        Else
                            MsgBox("Bitte Vertragsdokument ggf. manuell aktualisieren.", vbInformation, "Vertragsänderung")
                        End If
                        '******************************************************************************

                        Me.Cursor = Cursors.WaitCursor

                        Dim newKVTOP As New KVERTRAG_TOP

                        With newKVTOP
                            .KVTprojektnr = rKVK.KVKprojektnr
                            .KVTvertragsnr = rKVK.KVKvertragsnr
                            .KVTeinheitennr = nTOPneu.ErgTOPeinheitennr
                            ' Tax type "2" derives VAT from the net amount: net 200000 at 20
                            ' percent gives VAT 40000 and gross 240000. Any other tax type stores
                            ' the unit's gross as both net and gross, with zero VAT.
                            If rKVK.KVKsteuertyp <> "2" Then
                                .KVTnetto = nTOPneu.ErgTOPbruttoIST
                                .KVTmwst = 0
                                .KVTbrutto = nTOPneu.ErgTOPbruttoIST
                            Else
                                .KVTnetto = nTOPneu.ErgTOPnettoIST
                                .KVTmwst = (.KVTnetto * rKVK.KVKmwstproz) / 100
                                .KVTbrutto = .KVTnetto + .KVTmwst
                            End If
                            .Insert_KVERTRAG_TOP(newKVTOP)
                        End With

                        'Update TOPS_VKist  (für ReadOnly im KVK erforderlich)
                        '5.12.05 erweitert um MwSt, d.h. gesamter Bruttobetrag
                        Dim rTOP As New TOPS
                        ' Copies the new row's gross and net into the unit's actual sale values.
                        rTOP = rTOP.Read_TOPS(newKVTOP.KVTprojektnr, newKVTOP.KVTeinheitennr, "")
                        With rTOP
                            .TOPvkISTbrutto = newKVTOP.KVTbrutto
                            .TOPvkISTnetto = newKVTOP.KVTnetto
                        End With
                        rTOP.Update_TOPS_VKist(rTOP)

                        'TOP_STATUS updaten / inserten
                        Dim rTS As New TOP_STATUS
                        ' For the first buyer, inserts a status row with sale status "4" if none
                        ' exists. Otherwise it sets status "4" and the contract number, and
                        ' appends a contract line to the remark. For example, the remark
                        ' "reserviert" becomes "reserviert", a line break, then "Kaufvertrag
                        ' 1234".
                        If Not (TOP_STATUS.Check_TOP_STATUS(rKVK.KVKprojektnr, newKVTOP.KVTeinheitennr, rKVK.KVKadnr)) Then
                            With rTS
                                .TSTprojektnr = newKVTOP.KVTprojektnr
                                .TSTeinheitennr = newKVTOP.KVTeinheitennr
                                .TSTadnr = rKVK.KVKadnr
                                .TSTvkstatus = "4"
                                .TSTvertragsnr = rKVK.KVKvertragsnr
                                .TSTbemerkung = "Kaufvertrag " & Trim(rKVK.KVKvertragsnr)
                                .TSTvkstatusEH = "0"
                                .Insert_TOP_STATUS(rTS)
                            End With
                        Else
                            rTS = rTS.Read_TOP_STATUS(newKVTOP.KVTprojektnr, newKVTOP.KVTeinheitennr, rKVK.KVKadnr)
                            If Len(rTS.TSTbemerkung) > 0 Then
                                rTS.TSTbemerkung = rTS.TSTbemerkung & vbCrLf & "Kaufvertrag " & Trim(rKVK.KVKvertragsnr)
                            Else
                                rTS.TSTbemerkung = "Kaufvertrag " & Trim(rKVK.KVKvertragsnr)
                            End If
                            rTS.TSTvkstatus = "4"
                            rTS.TSTvertragsnr = rKVK.KVKvertragsnr
                            rTS.Update_TOP_STATUS(rTS, rTS.TSTprojektnr, rTS.TSTeinheitennr, rTS.TSTadnr)
                        End If
                        '12.08.2011 nur TOP_STATUS updaten / inserten, falls KVKadnr2 gesetzt ist
                        If rKVK.KVKadnr2 Then
                            ' rTS is reused from the first buyer, and each branch sets or re-reads
                            ' the fields it needs before saving.
                            If Not (TOP_STATUS.Check_TOP_STATUS(rKVK.KVKprojektnr, newKVTOP.KVTeinheitennr, rKVK.KVKadnr2)) Then
                                With rTS
                                    .TSTprojektnr = rKVK.KVKprojektnr
                                    .TSTeinheitennr = newKVTOP.KVTeinheitennr
                                    .TSTadnr = rKVK.KVKadnr2
                                    .TSTvkstatus = "4"
                                    .TSTvertragsnr = rKVK.KVKvertragsnr
                                    .TSTbemerkung = "Kaufvertrag " & Trim(rKVK.KVKvertragsnr)
                                    .TSTvkstatusEH = "0"
                                    .Insert_TOP_STATUS(rTS)
                                End With
                            Else
                                rTS = rTS.Read_TOP_STATUS(rKVK.KVKprojektnr, newKVTOP.KVTeinheitennr, rKVK.KVKadnr2)
                                If Len(rTS.TSTbemerkung) > 0 Then
                                    rTS.TSTbemerkung = rTS.TSTbemerkung & vbCrLf & "Kaufvertrag " & Trim(rKVK.KVKvertragsnr)
                                Else
                                    rTS.TSTbemerkung = "Kaufvertrag " & Trim(rKVK.KVKvertragsnr)
                                End If
                                ' TSTadnr is also passed as the key to the update, so it is set to
                                ' the second buyer here.
                                rTS.TSTadnr = rKVK.KVKadnr2
                                rTS.TSTvkstatus = "4"
                                rTS.TSTvertragsnr = rKVK.KVKvertragsnr
                                rTS.Update_TOP_STATUS(rTS, rTS.TSTprojektnr, rTS.TSTeinheitennr, rTS.TSTadnr)
                            End If
                        End If

                        'Update KVKtops in Tabelle 'KVERTRAG'
                        Dim mKVERTRAG_TOPListe As New KVERTRAG_TOPListe
                        Dim n As Long
                        mKVERTRAG_TOPListe.Load_KVERTRAG_TOP_Liste("", "WHERE KVTprojektnr = " & rKVK.KVKprojektnr &
                                " AND KVTvertragsnr = " & rKVK.KVKvertragsnr &
                                " ORDER BY [Abfrage CODE_POS EINHEITENART].CTPtxt3 DESC, KVTeinheitennr", True)

                        ' Rebuilds the " | " summary from the reloaded list, which now includes
                        ' the inserted unit.
                        For n = 1 To mKVERTRAG_TOPListe.Count_KVERTRAG_TOP
                            If n = 1 Then
                                rKVK.KVKtops = mKVERTRAG_TOPListe.Get_KVERTRAG_TOP(n).KVTeinheitennr
                            Else
                                rKVK.KVKtops = rKVK.KVKtops & " | " & mKVERTRAG_TOPListe.Get_KVERTRAG_TOP(n).KVTeinheitennr
                            End If
                        Next
                        rKVK.KVKbaulos = mKVERTRAG_TOPListe.Get_KVERTRAG_TOP(1)._TOPbaulos
                        rKVK.Update_KVERTRAG_Tops(rKVK)

                        'Update VK-Status   (Menge , Dienstleister aktuell)
                        A_BO.TOPS_UpdateVKstatus(rKVK.KVKprojektnr, newKVTOP.KVTeinheitennr)

                        '********************************************************************************************************
                        'Kaufvertrag ändern, wenn existiert
                        'Wenn Betrag vorhanden und Ländercode <> IT, neu berechnen
                        If rKVK._PJland <> "IT" Then
                            ' Recalculation and the document rebuild depend on the added unit's
                            ' gross. A zero-priced addition on a non-IT contract keeps the totals
                            ' unchanged.
                            If nTOPneu.ErgTOPbruttoIST <> 0 Then
                                A_BO.Kaufvertrag_neu_berechnen(rKVK.KVKvertragsnr)
                                ' Dokument
                                If rKVK.KVKkvgfnummer > 0 Then
                                    Dim rGF As New GFALL
                                    Dim rSY As New MIVILOR
                                    rGF = rGF.Read_GFALL(rKVK.KVKkvgfnummer)
                                    rSY = rSY.Read_MIVILOR(rGF.GFAstoreid)
                                    Dim lSTfile As String
                                    lSTfile = gFilePath & rSY.STfilename
                                    lSTfile = KVERTRAG_NEW.Kaufvertrag_erstellen(rKVK.KVKvertragsnr, lSTfile)
                                End If
                            End If
                        End If

                        ' The add path refreshes, notifies the host and exits here, so the detail
                        ' window below never opens after an add.
                        Kvertrag_top_LST_KVTvertragsnr_show(lKVTvertragsnr)
                        RaiseEvent Kvertrag_top_LST_KVTvertragsnr_Click(Nothing, Nothing)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                End If
            Else
                Exit Sub
            End If
        End If
        ' Reads the row from the database by contract, project and unit, instead of using the list
        ' copy, so the detail shows current values.
        rKT = rKT.Read_KVERTRAG_TOP(nKVTvertragsnr, nKVTprojektnr, nKVTeinheitennr)
        Dim aKVTV As New KVERTRAG_TOP_Args(rKT)
        Dim md As New FormWindow
        Dim mskVTV As New KVERTRAG_TOP_DTL
        mskVTV.KVERTRAG_TOP_DTL_show("", aKVTV)

        ' The detail control is hosted in a modal FormWindow, which is disposed once it closes.
        md.Controls.Add(mskVTV)
        If nModus = "UPD" Then md.Text = "   Ändern"
        ' This overwrites the field itself, so after gTHpgm has run here, later toolbar checks see
        ' level 1 until show reads the level again.
        If gTHpgm Then gSec = 1
        If gSec = "1" Then md.Text = "   Anzeige"

        md.ShowDialog()
        md.Dispose()

        ' gCmdRC is a global that the detail window sets. Only "ok" refreshes the grid and raises
        ' the event with the edited row's arguments.
        If gCmdRC = "ok" Then
            Kvertrag_top_LST_KVTvertragsnr_show(lKVTvertragsnr)
            RaiseEvent Kvertrag_top_LST_KVTvertragsnr_Click(Me, aKVTV)
        End If
    End Sub

End Class
