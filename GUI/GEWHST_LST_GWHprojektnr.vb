' Shows, in an Infragistics grid, the GEWHST entries of one project, Baulos and Gewerk (group and
' number), and lets the user create, edit and delete them. Gewhst_LST_GWHprojektnr_show must be
' called first: it stores the context in the l-fields, reads the rights value into gSec, loads
' mGWHListe and fills the DataTable bound to UltraGrid1. Toolbar clicks, a double click and key
' presses map the active grid row back to mGWHListe by position and hand it to Update_Record or
' Delete_record. After a successful change, both methods reload the list with the stored context
' and raise Gewhst_LST_GWHprojektnr_Update. Grid layout and toolbar state are read from and saved
' to per-user XML files.
Imports VELLENIA

Public Class GEWHST_LST_GWHprojektnr

    'Eigenschaften -------------------------------------------------------------------------

    Public mGWHListe As New GBO.GEWHSTListe

    'Events --------------------------------------------------------------------------------

    Public Event Gewhst_LST_GWHprojektnr_Update As Gewhst_LST_GWHprojektnr_EventHandler


#Region " Events von Infragistics "

    'Events von Infragistics ---------------------------------------------------------------

    'Form

    Private lGWHprojektnr As Long
    ''' <summary>
    ''' The context from the last show call, reused for new records, the delete check and every
    ''' reload.
    ''' </summary>
    Private lGWHbaulos As String
    Private lGWHgewgruppe As String
    Private lGWHgewerknr As String

    ''' <summary>
    ''' Only the value "2" allows new, change and delete from the toolbar, the double click and
    ''' Delete_record.
    ''' </summary>
    Private gSec As String

    ''' <summary>
    ''' Kept across calls, so its columns are built only once and only the rows are replaced on each
    ''' reload.
    ''' </summary>
    Private dT As New DataTable

    ''' <summary>
    ''' Loads every entry of the given Gewerk, whether it is on the first side
    ''' (GWHgewgruppe/GWHgewerknr) or the second side (GWHgewgruppe2/GWHgewerknr2), and rebinds the
    ''' grid.
    ''' </summary>
    Public Sub Gewhst_LST_GWHprojektnr_show(ByVal nProjektnr As Long, ByVal nBaulos As String, ByVal nGewgruppe As String, ByVal nGewerknr As String)

        lGWHprojektnr = nProjektnr
        lGWHbaulos = nBaulos
        lGWHgewgruppe = nGewgruppe
        lGWHgewerknr = nGewerknr

        'Berechtigung lesen
        gSec = GBO.A_BO.gUSR.USRbersperrePR

        Try

            ' Clear removes the rows but keeps the columns, so the column check below adds columns
            ' only on the first call.
            dT.Clear()

            If dT.Columns.Count = 0 Then

                dT.Columns.Add("Id", GetType(Long))
                dT.Columns.Add("Bezeichnung", GetType(String))
                dT.Columns.Add("Betrag", GetType(Decimal))
                dT.Columns.Add("Gewerk", GetType(String))
                dT.Columns.Add("geändert am", GetType(Date))
                dT.Columns.Add("geändert von", GetType(String))

            End If

            'Daten einlesen und Datatable abfüllen
            syKonstanten.gSQLlimit = ""
            ' Single quotes in the string keys are doubled so the values stay inside their SQL
            ' literals. ORDER BY GWHid fixes the list order that the grid rows later map to.
            syKonstanten.gSQLwhere = "WHERE GWHprojektnr = " & nProjektnr & " AND GWHbaulos = '" & Replace(nBaulos, "'", "''") & "' AND " & _
                                     "((GWHgewgruppe = '" & Replace(nGewgruppe, "'", "''") & "' AND GWHgewerknr = '" & Replace(nGewerknr, "'", "''") & "') OR " & _
                                     "(GWHgewgruppe2 = '" & Replace(nGewgruppe, "'", "''") & "' AND GWHgewerknr2 = '" & Replace(nGewerknr, "'", "''") & "')) " & _
                                     "ORDER BY GWHid"
            mGWHListe.Load_GEWHST_Liste(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)

            ' The list is 1-based. Rows are added in list order, so a row's ListIndex + 1 finds
            ' its entry again.
            For i As Integer = 1 To mGWHListe.Count_GEWHST
                Dim lGEWHSTdatensatz As New GBO.GEWHST
                lGEWHSTdatensatz = mGWHListe.Get_GEWHST(i)

                Dim dr As DataRow = dT.NewRow()
                dr.Item("Id") = lGEWHSTdatensatz.GWHid
                dr.Item("Bezeichnung") = lGEWHSTdatensatz.GWHbezeichnung

                ' Seen from the first side, the amount is shown as stored. The text names the
                ' other Gewerk: a stored amount of -200 gives "auf" plus the group and number from
                ' the second side.
                If lGEWHSTdatensatz.GWHgewgruppe = nGewgruppe And lGEWHSTdatensatz.GWHgewerknr = nGewerknr Then
                    dr.Item("Betrag") = lGEWHSTdatensatz.GWHbetrag
                    If lGEWHSTdatensatz._GEWbezeichnung <> "" Then
                        dr.Item("Gewerk") = IIf(lGEWHSTdatensatz.GWHbetrag < 0, "auf ", "von ") & lGEWHSTdatensatz.GWHgewgruppe2 & "." & lGEWHSTdatensatz.GWHgewerknr2 & " " & lGEWHSTdatensatz._GEWbezeichnung
                    End If
                End If
                ' Seen from the second side, the sign flips. A stored amount of 500 is shown as
                ' -500 with "auf" plus the first-side Gewerk, whose name is looked up here. If
                ' both sides match, this block runs last, so its values are the ones kept.
                If lGEWHSTdatensatz.GWHgewgruppe2 = nGewgruppe And lGEWHSTdatensatz.GWHgewerknr2 = nGewerknr Then
                    dr.Item("Betrag") = lGEWHSTdatensatz.GWHbetrag * -1
                    dr.Item("Gewerk") = IIf(lGEWHSTdatensatz.GWHbetrag > 0, "auf ", "von ") & lGEWHSTdatensatz.GWHgewgruppe & "." & lGEWHSTdatensatz.GWHgewerknr & " " & _
                                        GBO.GEWERKE.GetF_GEWbezeichnung(lGEWHSTdatensatz.GWHprojektnr, lGEWHSTdatensatz.GWHbaulos, lGEWHSTdatensatz.GWHgewgruppe, lGEWHSTdatensatz.GWHgewerknr)
                End If


                ' Only dates after 1900 are filled. Otherwise the cell stays empty.
                If lGEWHSTdatensatz.GWHaeda > #1/1/1900# Then
                    dr.Item("geändert am") = Format(lGEWHSTdatensatz.GWHaeda, "d")
                End If
                dr.Item("geändert von") = lGEWHSTdatensatz.GWHaeuser

                dT.Rows.Add(dr)
            Next

            UltraGrid1.DataSource = dT
            ' No row is active after a reload, so change and delete ask for a new selection.
            UltraGrid1.ActiveRow = Nothing
            'Filtermodus auf Standard zurücksetzen
            UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default

        Catch ex As Exception
            ' Any error during loading or binding is only shown. The table may then be partly
            ' filled.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Gewhst_LST_GWHprojektnr_show")
        End Try

    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        ' Runtime errors in any tool are caught by the Err_ handler at the end and shown with
        ' their number.
        On Error GoTo Err_

        Dim lToolKey As String

        'Key ermitteln
        lToolKey = e.Tool.Key

        Select Case lToolKey

            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung")
                    Exit Sub
                End If
                Update_Record("NEW")

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung")
                    Exit Sub
                End If
                Update_Record("UPD")

            ' No rights check here, because Delete_record checks gSec itself.
            Case "Löschen"
                Delete_record()

            Case "Spalten"
                Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

        End Select

        Exit Sub
Err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

    ''' <summary>
    ''' A double click edits the active row, but only with edit rights.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung")
            Exit Sub
        End If
        Update_Record("UPD")
    End Sub

    ''' <summary>
    ''' Per-user layout and toolbar files override the system files under the config folder. If
    ''' neither exists, the designer defaults stay.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        Dim lSysLayoutFile As String
        Dim lUsrLayoutFile As String

        lSysLayoutFile = gPath & "\config\" & Me.Name & ".layout"
        lUsrLayoutFile = gUserApplPath & "\" & Me.Name & ".layout"

        'Benutzerlayout vorhanden
        If FileExists(lUsrLayoutFile) = True Then
            UltraGrid1.DisplayLayout.LoadFromXml(lUsrLayoutFile)
        Else
            If FileExists(lSysLayoutFile) = True Then
                UltraGrid1.DisplayLayout.LoadFromXml(lSysLayoutFile)
            End If

        End If

        'Pfade für Toolbar anpassen
        Dim lSysTBXmlFile As String
        lSysTBXmlFile = gPath & "\config\" & Me.Name & ".toolbar"
        Dim lUsrTBXmlFile As String
        lUsrTBXmlFile = gUserApplPath & "\" & Me.Name & ".toolbar"

        If FileExists(lUsrTBXmlFile) = True Then
            Toolbar.LoadFromXml(lUsrTBXmlFile)

        Else
            If FileExists(lSysTBXmlFile) = True Then
                Toolbar.LoadFromXml(lSysTBXmlFile)
            End If
        End If

        Toolbar.DockAreaAppearance = gAppHeader

        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

    End Sub


    ''' <summary>
    ''' Each column move rewrites the user layout file, which InitializeLayout then prefers over the
    ''' system file.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        'Spaltenlayout abspeichern
        Dim lUsrLayoutFile As String
        lUsrLayoutFile = gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(lUsrLayoutFile, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    ''' <summary>
    ''' Saves the toolbar to the user file, which InitializeLayout loads first next time.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        'Toolbar abspeichern
        Dim lUsrLayoutFile As String
        lUsrLayoutFile = gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(lUsrLayoutFile, True)
    End Sub

#End Region

#Region " Eigene Sub's "

    'Eigene Sub's starten hier -------------------------------------------------------------

    Private Sub Update_Record(ByVal nModus As String)
        ' Modus "UPD" edits the active row. Any other value, used as "NEW", builds a new record.
        Dim lGWHddatensatz As New GBO.GEWHST
        Dim lGWHid As Long

        'Datensatz lesen
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' The list entry gives only the id. Read_GEWHST then fetches the record again before
            ' it is edited.
            lGWHddatensatz = mGWHListe.Get_GEWHST(UltraGrid1.ActiveRow.ListIndex + 1)
            lGWHid = lGWHddatensatz.GWHid
            lGWHddatensatz = lGWHddatensatz.Read_GEWHST(lGWHid)
        Else
            ' A new record gets a fresh id and the current context keys, so it belongs to the
            ' first side of this Gewerk.
            lGWHddatensatz.GWHid = GBO.A_BO.GetNewRecordID("GWH")
            lGWHddatensatz.GWHprojektnr = lGWHprojektnr
            lGWHddatensatz.GWHbaulos = lGWHbaulos
            lGWHddatensatz.GWHgewgruppe = lGWHgewgruppe
            lGWHddatensatz.GWHgewerknr = lGWHgewerknr
        End If

        'Übergabeobjekt erstellen
        Dim objArgs As New GUI.GEWHST_Args(lGWHddatensatz)

        Dim myForm As New GUI.FormWindow
        If nModus = "NEW" Then myForm.Text = "   Neuanlage"
        If nModus = "UPD" Then myForm.Text = "   Änderung"

        Dim myUserctrl As New GUI.GEWHST_DTL
        myForm.Controls.Add(myUserctrl)
        myUserctrl.GEWHST_DTL_show("", objArgs)

        'Fensterposition bestimmen
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        CalcWindowPos()

        myForm.StartPosition = FormStartPosition.Manual
        myForm.Top = gMousePosY
        myForm.Left = gMousePosX

        ' Modal, so the result check below runs only after the detail dialog has closed.
        myForm.ShowDialog()
        myForm.Dispose()

        ' The list is reloaded and the event raised only when gCmdRC is "ok" after the dialog.
        ' Otherwise nothing changes.
        If gCmdRC = "ok" Then
            Gewhst_LST_GWHprojektnr_show(lGWHprojektnr, lGWHbaulos, lGWHgewgruppe, lGWHgewerknr)
            RaiseEvent Gewhst_LST_GWHprojektnr_Update(Me, objArgs)
        End If

    End Sub

    ''' <summary>
    ''' Deletes the active entry after the rights, selection and side checks and a yes/no
    ''' confirmation, then reloads and notifies.
    ''' </summary>
    Private Sub Delete_record()

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim lGWHddatensatz As New GBO.GEWHST

        lGWHddatensatz = mGWHListe.Get_GEWHST(UltraGrid1.ActiveRow.ListIndex + 1)

        ' Only an entry whose first side is this Gewerk can be deleted here. An entry listed
        ' through its second side is refused with the name of the Gewerk that owns it.
        If lGWHddatensatz.GWHgewgruppe <> lGWHgewgruppe Or lGWHddatensatz.GWHgewerknr <> lGWHgewerknr Then
            MsgBox("Position kann nur bei Gewerk " & lGWHddatensatz.GWHgewgruppe & "." & lGWHddatensatz.GWHgewerknr & _
                   " gelöscht werden.", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        rC = MsgBox("Position » " & lGWHddatensatz.GWHbezeichnung & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        ' Any answer but Yes cancels before anything is deleted.
        If rC <> vbYes Then Exit Sub

        lGWHddatensatz.Delete_GEWHST(lGWHddatensatz)
        ' The reload comes before the event, so listeners see the list without the deleted entry.
        ' The args carry the deleted record.
        Gewhst_LST_GWHprojektnr_show(lGWHprojektnr, lGWHbaulos, lGWHgewgruppe, lGWHgewerknr)

        'Übergabeobjekt erstellen
        Dim objArgs As New GUI.GEWHST_Args(lGWHddatensatz)
        RaiseEvent Gewhst_LST_GWHprojektnr_Update(Me, objArgs)

    End Sub

    ''' <summary>
    ''' Keys act only when a row is active: Delete runs Delete_record with its checks, and Enter
    ''' goes straight to Update_Record in "UPD" mode.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown

        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub

        Select Case e.KeyCode
            Case Windows.Forms.Keys.Delete
                Delete_record()

            Case Windows.Forms.Keys.Enter
                'ENTER-Taste gedrückt --> Edit
                Update_Record("UPD")

        End Select

    End Sub

#End Region

End Class
