''' <summary>
''' Fills a grid with the special-request items of one contract and lets the user act on them
''' through a toolbar. The show method checks the user's rights and stores the result in gSec, which
''' the toolbar handler reads later. It then loads the items through a shared WHERE string and turns
''' each item into a formatted row of a reused DataTable. The grid and toolbar layouts are loaded
''' from a per-user file first, falling back to a config default. Moving columns or changing the
''' toolbar writes the per-user file again.
''' </summary>
Public Class Kvertrag_swp_LST_KSPvertragsnr
    Public mKvertrag_swpListe As New GBO.KVERTRAG_SWPListe
    Dim lKSPvertragsnr As Long
    Dim lKSPswnr As Long
    Dim gSec As String
    ''' <summary>
    ''' Kept across calls: each call clears its rows, but the columns are created only on the first
    ''' call.
    ''' </summary>
    Dim dT As New DataTable

    Public Sub Kvertrag_swp_LST_KSPvertragsnr_show(ByVal nAnfang As Long, ByVal nKSPswnr As Long)
        lKSPvertragsnr = nAnfang
        lKSPswnr = nKSPswnr

        On Error GoTo ErrorHandler

        ' A result of "0" leaves the method before anything loads, so the grid keeps whatever it
        ' showed before. gSec stays set for Toolbar_ToolClick, which allows new and change only
        ' for "2".
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "USRberkvertrag")
        If gSec = "0" Then
            Exit Sub
        End If

        Dim lKVC As Integer
        Dim lListCount As Integer
        Dim nkVt = New GBO.KVERTRAG
        ' The contract is read only for its _PJland, which selects the language-dependent text for
        ' each payment term.
        nkVt = nkVt.Read_KVERTRAG(lKSPvertragsnr)
        ' Clear removes rows but keeps columns, which is why the column check below is needed.
        dT.Clear()

        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Sonderwunsch", GetType(System.Int64))
            dT.Columns.Add("Pos", GetType(System.Int64))
            dT.Columns.Add("Bezeichnung", GetType(System.String))
            dT.Columns.Add("Nettobetrag", GetType(System.String))
            dT.Columns.Add("MwSt", GetType(System.String))
            dT.Columns.Add("Bruttobetrag", GetType(System.String))
            dT.Columns.Add("Rechnungsnr.", GetType(System.Int64))
            dT.Columns.Add("Zahlungstermin", GetType(System.String))
            dT.Columns.Add("%-Anteil", GetType(System.Decimal))
            dT.Columns.Add("Datum angefordert", GetType(System.DateTime))
            dT.Columns.Add("geändert am", GetType(System.DateTime))
            dT.Columns.Add("geändert von", GetType(System.String))
        End If
        ' The list loader takes its limit and filter from these shared values, so both must be set
        ' right before the load call.
        VELLENIA.syKonstanten.gSQLlimit = ""
        ' For example, nAnfang 17 and nKSPswnr 3 give "WHERE KSPvertragsnr = 17 AND KSPswnr = 3
        ' ORDER BY KSPposnr", so rows come out in position order.
        VELLENIA.syKonstanten.gSQLwhere = "WHERE KSPvertragsnr = " & nAnfang & " AND KSPswnr = " & lKSPswnr & " ORDER BY KSPposnr"
        mKvertrag_swpListe.Load_KVERTRAG_SWP_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)
        lListCount = CInt(mKvertrag_swpListe.Count_KVERTRAG_SWP)

        ' List positions start at 1. A count of 0 skips the loop and binds an empty table.
        For lKVC = 1 To lListCount
            Dim vCvt = New GBO.KVERTRAG_SWP
            vCvt = mKvertrag_swpListe.Get_KVERTRAG_SWP(lKVC)
            Dim row = dT.NewRow
            row("Sonderwunsch") = vCvt.KSPswnr
            row("Pos") = vCvt.KSPposnr
            row("Bezeichnung") = vCvt.KSPtext
            ' Amounts become strings with two decimals in the current culture, e.g. 1234.5 shows
            ' as 1.234,50 under German settings. The grid therefore sorts these columns as text.
            row("Nettobetrag") = Format(vCvt.KSPnetto, "###,##0.00")
            row("MwSt") = Format(vCvt.KSPmwst, "###,##0.00")
            row("Bruttobetrag") = Format(vCvt.KSPbrutto, "###,##0.00")
            row("Rechnungsnr.") = vCvt.KSParechnungsnr
            row("Zahlungstermin") = GBO.A_BO.LadeCodebezeichnung("ZAHLUNGSTERMIN", vCvt.KSPzahlung, nkVt._PJland)
            row("%-Anteil") = vCvt.KSPanteilproz
            ' Dates not later than 1/1/1900 count as unset and leave the cell empty.
            If vCvt.KSPangefordert > #1/1/1900# Then
                row("Datum angefordert") = vCvt.KSPangefordert
            End If
            If vCvt.KSPaeda > #1/1/1900# Then
                row("geändert am") = vCvt.KSPaeda
            End If
            row("geändert von") = vCvt.KSPaeuser

            dT.Rows.Add(row)
        Next
        ' Binding the table fires InitializeLayout, which sets the MwSt header on the new column.
        UltraGrid1.DataSource = dT
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Exit Sub
ErrorHandler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in Kvertrag_swp_LST_show")
    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        On Error GoTo ErrorHandler

        ' The keys must match the tool keys in the toolbar layout. An unknown key falls through
        ' without action.
        Select Case e.Tool.Key
            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Kvertrag_swp")
                Else
                    Me.Update_Record("NEW")
                End If
            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Kvertrag_swp")
                Else
                    Me.Update_Record("UPD")
                End If
            Case "Löschen"
                Me.Delete_Record()
            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Me.UltraGrid1)
            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True
        End Select
        Exit Sub

ErrorHandler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in ToolBar")
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' Infragistics GRID layout
        Dim lPath As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim uPath As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        If VELLENIA.syFunktionen.FileExists(uPath) Then
            UltraGrid1.DisplayLayout.LoadFromXml(uPath)
        Else
            If VELLENIA.syFunktionen.FileExists(lPath) Then
                UltraGrid1.DisplayLayout.LoadFromXml(lPath)
            End If
        End If

        ' Toolbar layout
        Dim tPath As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        Dim uPath_tbL As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        If VELLENIA.syFunktionen.FileExists(uPath_tbL) Then
            Toolbar.LoadFromXml(uPath_tbL)
        Else
            If VELLENIA.syFunktionen.FileExists(tPath) Then
                Toolbar.LoadFromXml(tPath)
            End If
        End If

        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

        ' MwSt zu ErstSprache
        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").Header.Caption = VELLENIA.syKonstanten.gMwStTextKurz
        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").ColumnChooserCaption = VELLENIA.syKonstanten.gMwStTextKurz
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        ' speichern des layout als xml für jeden user zur fertigstellung eines Konstantendefault xml
        Dim uPath As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ' Writes the per-user file that InitializeLayout prefers on the next load. The numeric
        ' value selects which layout categories are stored.
        UltraGrid1.DisplayLayout.SaveAsXml(uPath, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))

    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim uPath As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Saved to the per-user path that InitializeLayout checks before the config default.
        Toolbar.SaveAsXml(uPath, True)
    End Sub

    Private Sub Update_Record(ByVal nModus As String)

    End Sub

    Private Sub Delete_Record()

    End Sub

    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
    End Sub
End Class
