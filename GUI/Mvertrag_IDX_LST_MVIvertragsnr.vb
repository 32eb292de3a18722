' Shows the index adjustments of one rental contract in a grid and lets the user add or reset
' them. The show method checks the user's rights, loads the contract's index records through a
' shared list, and copies them into a DataTable bound to the grid. Toolbar clicks either open an
' entry dialog or call Delete_record, and both reload the grid through the show method. Grid
' layout and toolbar settings are read from a per-user file or a shared config file, and changes
' are saved to the per-user file. The stored contract number is the state that links these steps.
Option Strict Off
Option Explicit On 

Public Class Mvertrag_IDX_LST_MVIvertragsnr
    Inherits System.Windows.Forms.UserControl

    Public Event Mvertrag_IDX_LST_MVIvertragsnr_Click As Mvertrag_IDX_LST_MVIvertragsnr_EventHandler

    Public mMVIliste As New GBO.MVERTRAG_IDXListe
    Private lMVIvertragsnr As Long
    Private gSec As String
    Private dT As New DataTable

    Public Sub Mvertrag_IDX_LST_MVIvertragsnr_show(ByVal nAnfang As Long)
        ' The contract number is stored once the rights check has passed, so toolbar actions use
        ' it even if loading fails.
        lMVIvertragsnr = 0
        On Error GoTo L0
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "USRbermietverwaltung")
        If gSec = "0" Then Exit Sub
        lMVIvertragsnr = nAnfang
        ' The table and its columns are kept across calls, so only the rows are cleared. The
        ' columns are built on the first call only, so the PARSY9 option read at that moment
        ' decides whether the Index, Datum and Wert columns exist.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Mietvertrag", GetType(Long))
            dT.Columns.Add("GültigAb", GetType(Date))
            If GBO.Programmoptionen.PARSY9.x1 <> "J" Then
                dT.Columns.Add("Index", GetType(String))
                dT.Columns.Add("Datum", GetType(Date))
                dT.Columns.Add("Wert", GetType(Decimal))
            End If
            dT.Columns.Add("Delta", GetType(Decimal))
            dT.Columns.Add("Netto1", GetType(Decimal))
            dT.Columns.Add("MwSt1", GetType(Decimal))
            dT.Columns.Add("Brutto1", GetType(Decimal))
        End If


        ' The filter goes into shared global variables before the load, so other code that reads
        ' them afterwards sees this contract's filter.
        VELLENIA.syKonstanten.gSQLlimit = ""
        VELLENIA.syKonstanten.gSQLwhere = "WHERE MVIvertragsnr = " & nAnfang & " ORDER BY MVIgueltigab"
        mMVIliste.Clear()
        ' With a contract number of 0 the list stays empty and the grid is bound to an empty
        ' table.
        If lMVIvertragsnr <> 0 Then
            mMVIliste.Load_MVERTRAG_IDX_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)
        End If

        ' The list is 1-based, so the loop runs from 1 to Count.
        For i As Integer = 1 To mMVIliste.Count_MVERTRAG_IDX
            Dim mM As New GBO.MVERTRAG_IDX
            mM = mMVIliste.Get_MVERTRAG_IDX(i)
            Dim r As DataRow = dT.NewRow()
            r("Mietvertrag") = mM.MVIvertragsnr
            r("GültigAb") = mM.MVIgueltigab
            If GBO.Programmoptionen.PARSY9.x1 <> "J" Then
                r("Index") = GBO.A_BO.LadeCodebezeichnung("MVINDEX", mM.MVIvpi, "A")
                ' Dates up to 1/1/1900 count as unset, and the cell stays DBNull.
                If mM.MVImonat > #1/1/1900# Then
                    r("Datum") = mM.MVImonat.ToString("Y")
                End If
                r("Wert") = mM.MVIwert
            End If
            r("Delta") = mM.MVIdelta
            ' The two amount pairs are added together, and VAT is derived as gross minus net. For
            ' example, net 100/50 and gross 119/59.50 give Netto 150, MwSt 28.50 and Brutto
            ' 178.50.
            r("Netto1") = mM.MVInetto1 + mM.MVInetto2
            r("MwSt1") = mM.MVIbrutto1 - mM.MVInetto1 + mM.MVIbrutto2 - mM.MVInetto2
            r("Brutto1") = mM.MVIbrutto1 + mM.MVIbrutto2
            dT.Rows.Add(r)
        Next
        Me.UltraGrid1.DataSource = dT
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default
        Exit Sub
' Any runtime error in the show method ends here with a message. Rows added before the error
' remain in dT.
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in MVERTRAG_IDX_LST_show")
    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        Try
            ' Column selection and showing the toolbar need no contract. They run before the
            ' contract check below.
            Select Case e.Tool.Key
                Case "Spalten"
                    VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
                Case "Toolbar anzeigen"
                    Toolbar.Visible = True
                    Toolbar.Toolbars("Toolbar").Visible = True
            End Select
            If lMVIvertragsnr = 0 Then Exit Sub
            Select Case e.Tool.Key
                Case "Neu"
                    Dim mV As New GBO.MVERTRAG
                    mV = mV.Read_MVERTRAG(lMVIvertragsnr)
                    Dim mArgs As New MVERTRAG_Args(mV)
                    Dim mLVF As New FormWindow
                    Dim mVTP As New Mvertrag_IDX_GEN
                    mVTP.MVERTRAG_IDX_GEN_show("", mArgs, mV.MVKprojektnr, mV.MVKvertragsnr)
                    mLVF.Controls.Add(mVTP)
                    mLVF.Text = " Einzelverarbeitung "
                    mLVF.ShowDialog()
                    mLVF.Dispose()
                    ' The list is reloaded only when the global result code reads "ok" after the
                    ' modal dialog closes.
                    If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                        Call Mvertrag_IDX_LST_MVIvertragsnr_show(lMVIvertragsnr)
                    End If
                Case "Löschen"
                    Call Delete_record()
            End Select
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ToolBar")
        End Try

    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' The control's Name is the file name. A per-user layout file takes priority over the
        ' shared file under the config folder, which is used only when no per-user file exists.
        Dim FileName As String = VELLENIA.syKonstanten.gPath & "\config\" & Name & ".layout"
        Dim testFileName As String = (VELLENIA.syKonstanten.gUserApplPath & "\" & Name & ".layout")
        If VELLENIA.syFunktionen.FileExists(testFileName) Then
            UltraGrid1.DisplayLayout.LoadFromXml(testFileName)
        Else
            If VELLENIA.syFunktionen.FileExists(FileName) Then UltraGrid1.DisplayLayout.LoadFromXml(FileName)
        End If

        FileName = VELLENIA.syKonstanten.gPath & "\config\" & Name & ".toolbar"
        testFileName = (VELLENIA.syKonstanten.gUserApplPath & "\" & Name & ".toolbar")
        If VELLENIA.syFunktionen.FileExists(testFileName) Then
            Toolbar.LoadFromXml(testFileName)
        Else
            If VELLENIA.syFunktionen.FileExists(FileName) Then Toolbar.LoadFromXml(FileName)
        End If
        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        ' Saves go to the per-user path only, so the shared config file is never written, and the
        ' next load prefers the saved file.
        Dim FileName As String = (VELLENIA.syKonstanten.gUserApplPath & "\" & Name & ".layout")
        UltraGrid1.DisplayLayout.SaveAsXml(FileName, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim FileName As String = (VELLENIA.syKonstanten.gUserApplPath & "\" & Name & ".toolbar")
        Toolbar.SaveAsXml(FileName, True)
    End Sub

    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
    End Sub

    ''' <summary>
    ''' Works in one of two modes. If the contract's MVKindexanp2 is later than 1/1/2000, the
    ''' indexing recorded there is reset whatever row is selected. Otherwise the selected grid row
    ''' is deleted, so a selection is required.
    ''' </summary>
    Private Sub Delete_record()
        Dim mV As New GBO.MVERTRAG
        mV = mV.Read_MVERTRAG(lMVIvertragsnr)
        If mV.MVKindexanp2 > #1/1/2000# Then
            VELLENIA.syKonstanten.rC = MsgBox("Werte werden zurückgesetzt; Dokument muss manuell gelöscht werden", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "Indexierung zurücksetzen")
        Else
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            End If
            VELLENIA.syKonstanten.rC = MsgBox("Eintrag wird gelöscht; Dokument und Werte müssen manuell bearbeitet werden", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "Indexierung zurücksetzen")
        End If
        ' The user's choice is kept in the global rC. Cancel leaves all data unchanged.
        If VELLENIA.syKonstanten.rC = vbOK Then
            Dim mTL As New GBO.MVERTRAG_TOPListe
            mTL.Load_MVERTRAG_TOP_Liste("", "WHERE MVTvertragsnr = " & mV.MVKvertragsnr)
            ' Every contract item with a positive nettoA has its adjusted amounts set to 0 and its
            ' date cleared. Items at 0 or below are left untouched, and this happens in both
            ' modes.
            For i As Long = 1 To mTL.Count_MVERTRAG_TOP
                Dim mT As New GBO.MVERTRAG_TOP
                mT = mTL.Get_MVERTRAG_TOP(i)
                If mT.MVTnettoA > 0 Then
                    mT.MVTnettoA = 0
                    mT.MVTmwstA = 0
                    mT.MVTbruttoA = 0
                    mT.MVTnetto2A = 0
                    mT.MVTmwst2A = 0
                    mT.MVTbrutto2A = 0
                    mT.MVTdatum = Nothing
                    mT.Update_MVERTRAG_TOP(mT)
                End If
            Next
            If mV.MVKindexanp2 > #1/1/2000# Then
                ' The index record is identified by contract number and valid-from date, which is
                ' the date held in MVKindexanp2. That field is then cleared and the contract is
                ' reread, so the event below carries the saved state.
                Dim mT As New GBO.MVERTRAG_IDX With {.MVIvertragsnr = mV.MVKvertragsnr, .MVIgueltigab = mV.MVKindexanp2}
                mT.Delete_MVERTRAG_IDX(mT)
                mV.MVKindexanp2 = Nothing
                mV.Update_MVERTRAG(mV)
                mV = mV.Read_MVERTRAG(lMVIvertragsnr)
            Else
                Dim mT As New GBO.MVERTRAG_IDX
                ' ListIndex is the 0-based position of the row in the bound table. The table was
                ' filled in list order, so adding 1 gives the matching 1-based list entry.
                mT = mMVIliste.Get_MVERTRAG_IDX(UltraGrid1.ActiveRow.ListIndex + 1)
                mT.Delete_MVERTRAG_IDX(mT)
            End If
            Call Mvertrag_IDX_LST_MVIvertragsnr_show(lMVIvertragsnr)
            Dim mVA As New MVERTRAG_Args(mV)
            ' Listeners receive Nothing as the sender, along with arguments built from the
            ' contract as read in this method.
            RaiseEvent Mvertrag_IDX_LST_MVIvertragsnr_Click(Nothing, mVA)
        End If
    End Sub

End Class
