' Lists the retention and deduction records (ER_EINBEHALTE) for one pair of EREwvnr and EREposnr
' in UltraGrid1, and lets the user add, edit, delete or rebuild them.
' Er_einbehalte_LST_EREwvnr_show loads the records into mER_EINBEHALTEListe and copies them as
' formatted text into dT, which the grid displays. The keys and the permission code it stores are
' reused by every later toolbar, key and mouse action, so show must run first. Edits and deletes
' find their record by grid row position, and every change ends with a new call to show.
#Region "Imports"
Imports System
Imports System.Data
Imports System.Math
Imports Infragistics.Win.UltraWinGrid
Imports GCON.Funktionen
Imports VELLENIA.Systemfunktionen
Imports VELLENIA.syKonstanten
Imports GBO.A_BO
#End Region

Public Class Er_einbehalte_LST_EREwvnr

#Region "Declarations"
    ''' <summary>
    ''' Raised after the detail dialog closes with gCmdRC "ok", carrying the ER_EINBEHALTE_Args
    ''' built from the record that was read.
    ''' </summary>
    Public Event Er_einbehalte_LST_EREwvnr_Click As Er_einbehalte_LST_EREwvnr_EventHandler

    ''' <summary>
    ''' Holds the records of the last show call in grid order; Update_Record and Delete_record index
    ''' it with ActiveRow.ListIndex + 1 because the list is 1-based and grid rows are 0-based.
    ''' </summary>
    Public mER_EINBEHALTEListe As New GBO.ER_EINBEHALTEListe
    ''' <summary>
    ''' Keys of the current view, set by show; a lEREwvnr of 0 makes Aktualisieren copy from the
    ''' template in EReavorlagennr instead of the contract entries.
    ''' </summary>
    Private lEREwvnr, lEREposnr As Long
    ''' <summary>
    ''' Permission code passed to show; "2" is required for new, change and delete, and "1" titles
    ''' the detail window as display only.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Kept across calls so the columns are added only once.
    ''' </summary>
    Private dT As New DataTable
    ''' <summary>
    ''' Running total raised by the Betrag of each deleted record whose EREabzugsart is "1"; this
    ''' class never resets it.
    ''' </summary>
    Public xLeistungskorrektur As Double
#End Region

#Region "Public procedures"
    Public Sub Er_einbehalte_LST_EREwvnr_show(ByVal nAnfang As Long, ByVal nPosnr As Long, ByVal nSec As String)
        lEREwvnr = nAnfang
        lEREposnr = nPosnr
        On Error GoTo L0
        gSec = nSec
        Dim lCount As Integer

        Dim ER_EINBEHALTE As GBO.ER_EINBEHALTE
        Dim DtR As DataRow

        ' Clear removes rows but keeps columns, so the check below adds the columns only on the
        ' first call.
        dT.Clear()
        If dT.Columns.Count = 0 Then 'einmalig Feldnamen übertragen
            dT.Columns.Add("Bezeichnung", GetType(String))
            dT.Columns.Add("Abzugsart", GetType(String))
            dT.Columns.Add("%", GetType(String))
            dT.Columns.Add("Betrag", GetType(String))
        End If

        gSQLlimit = ""
        ' Sorting by EREabzugsart and then EREeanr fixes the list order, and that same order is
        ' what the grid shows and what row lookups depend on.
        gSQLwhere = "WHERE EREwvnr = " & nAnfang & " AND EREposnr = " & nPosnr & " ORDER BY EREabzugsart, EREeanr"
        mER_EINBEHALTEListe.Load_ER_EINBEHALTE_Liste(gSQLlimit, gSQLwhere)
        ' With no matching records the loop never runs and the grid is bound to an empty table.
        For lCount = 1 To mER_EINBEHALTEListe.Count_ER_EINBEHALTE
            ER_EINBEHALTE = New GBO.ER_EINBEHALTE
            ER_EINBEHALTE = mER_EINBEHALTEListe.Get_ER_EINBEHALTE(lCount)

            DtR = dT.NewRow
            DtR.Item("Bezeichnung") = ER_EINBEHALTE.EREbezeichnung
            DtR.Item("Abzugsart") = GBO.A_BO.LadeCodebezeichnung("ABZUGSART", ER_EINBEHALTE.EREabzugsart, "A")
            ' A negative percentage on type "A" or "R" is shown as "Zuschlag" instead of the code
            ' label; Abs drops its sign in the % column, so EREproz -2.5 shows "Zuschlag" and
            ' "2.50", while Betrag keeps its sign.
            If (ER_EINBEHALTE.EREabzugsart = "A" Or ER_EINBEHALTE.EREabzugsart = "R") And ER_EINBEHALTE.EREproz < 0 Then
                DtR.Item("Abzugsart") = "Zuschlag"
            End If
            ' When gCustOpt30 is "J", type "R" rows show four decimals, so 1.23456 becomes
            ' "1.2346"; all other rows show two, giving "1.23".
            If gCustOpt30 = "J" And ER_EINBEHALTE.EREabzugsart = "R" Then
                DtR.Item("%") = Format(Abs(ER_EINBEHALTE.EREproz), "#0.0000")
            Else
                DtR.Item("%") = Format(Abs(ER_EINBEHALTE.EREproz), "#0.00")
            End If
            ' Group and decimal separators follow the current culture; 1234567.891 shows as
            ' 1,234,567.89 under an English culture.
            DtR.Item("Betrag") = Format(ER_EINBEHALTE.EREbetrag, "##,###,##0.00")
            dT.Rows.Add(DtR)
        Next lCount
        UltraGrid1.DataSource = dT
        ' With no active row after a reload, edit and delete ask the user to select a row again.
        UltraGrid1.ActiveRow = Nothing

        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default
        Exit Sub
' Any error while loading ends in a message box; rows already added to dT stay there.
L0:
        MsgBox(Err.Number & " " & Err.Description,
        MsgBoxStyle.Critical, "Fehler in ER_EINBEHALTE_LST_show")
    End Sub
#End Region

#Region "Toolbars"
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo L6
        Select Case e.Tool.Key
            Case "Neu"
                ' Neu and Ändern check gSec here, and Löschen does its own check inside
                ' Delete_record.
                If Not gSec = "2" Then                      'user=Admin, Gruppe=Finanz
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Be" & _
                           "rechtigung ER_EINBEHALTE")
                    Return
                End If
                Update_Record("NEW")
            Case "Ändern"
                If Not gSec = "2" Then                      'user=Admin, Gruppe=Finanz
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Be" & _
                           "rechtigung ER_EINBEHALTE")
                    Return
                End If
                Update_Record("UPD")
            Case "Löschen"
                Delete_record()
            Case "Spalten"
                ShowSpaltenAuswahlDialog(Me.ParentForm, Me.UltraGrid1)
            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True
            ' Replaces every record for the current keys with fresh copies from the contract or
            ' the template, then reloads.
            Case "Aktualisieren"

                '---daten aus Vorlage übernehmen
                Dim eR1 As New GBO.ER
                ' If the record cannot be read, the method ends before asking and before deleting
                ' anything.
                eR1 = eR1.Read_ER(lEREwvnr, lEREposnr)
                If eR1 Is Nothing Then Exit Sub
                If MsgBox("ACHTUNG: Alle Enbehalte/Abzüge werden gelöscht" & vbCrLf & "und neu aus Werkvertrag oder Vorlage übernommen.", MsgBoxStyle.OkCancel, "Einbehalte/Abzüge") = MsgBoxResult.Cancel Then Exit Sub

                Dim E1 As New GBO.ER_EINBEHALTE
                Dim E2 As New GBO.EINBEHALTE_POSListe
                Dim e3 As New GBO.WVERTRAG_EAListe
                Dim lCount As Long
                Dim ER_EINBEHALTE1 As New GBO.ER_EINBEHALTEListe
                ' Records whose EREeavorlagenr starts with "B|" point to an ER_VERR entry by the
                ' number after the prefix, so "B|42" leads to Read_ER_VERR(42).
                ER_EINBEHALTE1.Load_ER_EINBEHALTE_Liste("", "WHERE EREwvnr = " & lEREwvnr & " AND EREposnr = " & lEREposnr & " AND EREeavorlagenr like 'B|%'")
                If ER_EINBEHALTE1.Count_ER_EINBEHALTE > 0 Then
                    Dim lcount1 As Long
                    For lcount1 = 1 To ER_EINBEHALTE1.Count_ER_EINBEHALTE
                        Dim ER_VERR As New GBO.ER_VERR
                        ER_VERR = ER_VERR.Read_ER_VERR(CLng(ER_EINBEHALTE1.Get_ER_EINBEHALTE(lcount1).EREeavorlagenr.Substring(2)))
                        If Not ER_VERR Is Nothing Then
                            ' Linked entries are kept and only get ERWabgerechnet "0", unlike
                            ' Delete_record, which deletes the ER_VERR entry.
                            ER_VERR.ERWabgerechnet = "0"
                            ER_VERR.Update_ER_VERR(ER_VERR)
                        End If
                    Next
                End If
                ' Runs after the reset loop, because the "B|" records it removes are the only link
                ' to those ER_VERR entries.
                Call Delete_ALL("ER_EINBEHALTE", "EREwvnr = " & lEREwvnr & " AND EREposnr = " & lEREposnr)
                If lEREwvnr = 0 Then                          'aus Vorlagen übernehmen
                    gSQLlimit = ""
                    ' Single quotes in the template number are doubled so it stays inside the SQL
                    ' string literal.
                    gSQLwhere = "WHERE EAPeavorlagenr = '" & Replace(eR1.EReavorlagennr, "'", "''") & "' ORDER BY EAPeanr"
                    E2.Load_EINBEHALTE_POS_Liste(gSQLlimit, gSQLwhere)
                    For lCount = 1 To E2.Count_EINBEHALTE_POS
                        Dim st As New GBO.EINBEHALTE_POS
                        st = E2.Get_EINBEHALTE_POS(lCount)
                        ' The bezugsgroesse values are compared as text, so >= "3" lets "3", "4"
                        ' or "5" through but not "10", which sorts before "3". TR takes "1" and >=
                        ' "3", SR takes "2", "1A" and >= "3", and ER and RR take "2" and "4".
                        If (eR1.ERrechnungsart = "TR" And (st.EAPbezugsgroesse = "1" Or st.EAPbezugsgroesse >= "3")) Or
                            (eR1.ERrechnungsart = "SR" And (st.EAPbezugsgroesse = "2" Or st.EAPbezugsgroesse = "1A" Or st.EAPbezugsgroesse >= "3")) Or
                            ((eR1.ERrechnungsart = "ER" Or eR1.ERrechnungsart = "RR") And (st.EAPbezugsgroesse = "2" Or st.EAPbezugsgroesse = "4")) Then
                            ' One E1 instance is reused for every insert, with each field set
                            ' again before each call.
                            E1.EREwvnr = lEREwvnr
                            E1.EREposnr = lEREposnr
                            E1.EREeavorlagenr = eR1.EReavorlagennr
                            E1.EREeanr = st.EAPeanr
                            E1.EREprojektnr = eR1.ERprojektnr
                            E1.EREadnr = eR1.ERadnr
                            E1.EREbezeichnung = st.EAPbezeichnung
                            E1.EREabzugsart = st.EAPabzugsart
                            ' TR uses the TR calculation base; every other type uses the SR base.
                            If eR1.ERrechnungsart = "TR" Then
                                E1.EREberbas = (st.EAPberbastr)
                            Else
                                E1.EREberbas = (st.EAPberbassr)
                            End If
                            E1.EREproz = (st.EAPprozent)
                            E1.EREtage = st.EAPtage
                            E1.EREbetrag = (st.EAPbetrag)
                            E1.EREerda = Now
                            E1.EREeruser = gWinUser
                            E1.EREaeda = Nothing
                            E1.EREaeuser = Nothing
                            ' A failed insert stops the whole action: rows inserted so far stay,
                            ' the old rows are already gone, and the grid is not reloaded.
                            If Not E1.Insert_ER_EINBEHALTE(E1) Then Exit Sub
                        End If
                    Next lCount
                Else                                        'aus Werkvertrag übernehmen
                    gSQLlimit = ""
                    ' Filters only on the contract number, so every position of the contract
                    ' receives the same entries.
                    gSQLwhere = "WHERE WVEwvnr = " & lEREwvnr & " ORDER BY WVEeanr"
                    e3.Load_WVERTRAG_EA_Liste(gSQLlimit, gSQLwhere)
                    For lCount = 1 To e3.Count_WVERTRAG_EA
                        Dim st As New GBO.WVERTRAG_EA
                        st = e3.Get_WVERTRAG_EA(lCount)
                        ' The same type and bezugsgroesse filter as the template path, with ER and
                        ' RR written as separate branches.
                        If (eR1.ERrechnungsart = "TR" And (st.WVEbezugsgroesse = "1" Or st.WVEbezugsgroesse >= "3")) Or
                            (eR1.ERrechnungsart = "SR" And (st.WVEbezugsgroesse = "2" Or st.WVEbezugsgroesse = "1A" Or st.WVEbezugsgroesse >= "3")) Or
                            (eR1.ERrechnungsart = "ER" And (st.WVEbezugsgroesse = "2" Or st.WVEbezugsgroesse = "4")) Or
                            (eR1.ERrechnungsart = "RR" And (st.WVEbezugsgroesse = "2" Or st.WVEbezugsgroesse = "4")) Then
                            E1.EREwvnr = lEREwvnr
                            E1.EREposnr = lEREposnr
                            E1.EREeavorlagenr = eR1.EReavorlagennr
                            E1.EREeanr = st.WVEeanr
                            E1.EREprojektnr = eR1.ERprojektnr
                            E1.EREadnr = eR1.ERadnr
                            E1.EREbezeichnung = st.WVEbezeichnung
                            E1.EREabzugsart = st.WVEabzugsart
                            ' TR also takes its own day count, WVEtageTR, while the template path
                            ' has a single EAPtage for all types.
                            If eR1.ERrechnungsart = "TR" Then
                                E1.EREberbas = (st.WVEberbastr)
                                E1.EREtage = st.WVEtageTR
                            Else
                                E1.EREberbas = (st.WVEberbassr)
                                E1.EREtage = st.WVEtage

                            End If
                            E1.EREproz = (st.WVEprozent)
                            E1.EREbetrag = st.WVEbetrag
                            E1.EREerda = Now
                            E1.EREeruser = gWinUser
                            E1.EREaeda = Nothing
                            E1.EREaeuser = Nothing
                            If Not E1.Insert_ER_EINBEHALTE(E1) Then Exit Sub
                        End If
                    Next lCount
                End If
                ' Reloads so the grid shows the newly inserted rows.
                Call Er_einbehalte_LST_EREwvnr_show(lEREwvnr, lEREposnr, gSec)

        End Select

        Exit Sub
' Errors in any toolbar action end here, so a rebuild can stop halfway with no reload.
L6:
        MsgBox(Err.Number & " " & Err.Description,
        MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub
    ''' <summary>
    ''' A double-click opens the clicked row in change mode.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Update_Record("UPD")
    End Sub

    ''' <summary>
    ''' The per-user layout in gUserApplPath is used first and the shared one in gPath\config
    ''' second; with neither file the grid keeps its designer layout. Toolbars follow the same
    ''' order.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        'loading the layout from file
        Dim lFilename = gPath & "\config\" & Me.Name & ".layout"
        Dim laFilename = gUserApplPath & "\" & Me.Name & ".layout"
        If VELLENIA.syFunktionen.FileExists(laFilename) Then
            UltraGrid1.DisplayLayout.LoadFromXml(laFilename)
        Else
            If VELLENIA.syFunktionen.FileExists(lFilename) Then
                UltraGrid1.DisplayLayout.LoadFromXml(lFilename)
            End If
        End If
        Dim xFilename = gPath & "\config\" & Me.Name & ".toolbar"
        Dim xaFilename = gUserApplPath & "\" & Me.Name & ".toolbar"
        If VELLENIA.syFunktionen.FileExists(xaFilename) Then
            Toolbar.LoadFromXml(xaFilename)
        Else
            If VELLENIA.syFunktionen.FileExists(xFilename) Then
                Toolbar.LoadFromXml(xFilename)
            End If
        End If

        ' These global appearances are set after the files are loaded, so they replace any
        ' appearance stored in those files.
        Toolbar.DockAreaAppearance = gAppHeader

        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        'saving the layout to layoutfile
        Dim lFilename = gUserApplPath & "\" & Me.Name & ".layout"
        ' Saved only to the per-user path, so the shared config file is left unchanged and the
        ' next InitializeLayout prefers this copy.
        UltraGrid1.DisplayLayout.SaveAsXml(lFilename, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        'saving the layout to layoutfile
        Dim xaFilename = gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Toolbar changes are likewise saved only to the per-user file.
        Toolbar.SaveAsXml(xaFilename, True)
    End Sub

#End Region

#Region "Private Procedures"
    ''' <summary>
    ''' For "UPD" the key comes from the selected grid row's list record; for "NEW" it comes from
    ''' the current view with caea "*" and cabzug 0. The record is then read and passed to
    ''' ER_EINBEHALTE_DTL in a modal FormWindow.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim lwvnr, lposnr As Long
        Dim caea As String
        Dim cabzug As Long
        Dim E1 As New GBO.ER_EINBEHALTE
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' lwvnr briefly holds the 1-based list position and is then overwritten with the
            ' record's own EREwvnr.
            lwvnr = UltraGrid1.ActiveRow.ListIndex + 1
            E1 = mER_EINBEHALTEListe.Get_ER_EINBEHALTE(lwvnr)
            lwvnr = E1.EREwvnr
            lposnr = E1.EREposnr
            caea = E1.EREeavorlagenr
            cabzug = E1.EREeanr
        Else
            lwvnr = lEREwvnr
            lposnr = lEREposnr
            caea = "*"
            cabzug = 0
        End If
        '-------------------- einlesen des records
        E1 = E1.Read_ER_EINBEHALTE(lwvnr, lposnr, caea, cabzug)

        Dim E1Args As New ER_EINBEHALTE_Args(E1)
        Dim E1Frm As New FormWindow
        Dim E1Dtl As New ER_EINBEHALTE_DTL
        E1Dtl.ER_EINBEHALTE_DTL_show("", E1Args, lwvnr, lposnr, caea, gSec)
        E1Frm.Controls.Add(E1Dtl)
        If nModus = "NEW" Then E1Frm.Text = "   Neuanlage"
        If nModus = "UPD" Then E1Frm.Text = "   Ändern"
        ' Set last, so a gSec of "1" titles the window as display only in either mode.
        If gSec = "1" Then E1Frm.Text = "   Anzeige"


        ' ShowDialog blocks until the dialog closes; the result comes back through the global
        ' gCmdRC, and only "ok" triggers a reload and the event.
        E1Frm.ShowDialog()
        E1Frm.Dispose()
        If gCmdRC = "ok" Then
            Call Er_einbehalte_LST_EREwvnr_show(lEREwvnr, lEREposnr, gSec)
            RaiseEvent Er_einbehalte_LST_EREwvnr_Click(Me, E1Args)

        End If

    End Sub

    ''' <summary>
    ''' Checks the permission and the selection first, then asks for confirmation before deleting.
    ''' </summary>
    Private Sub Delete_record()
        If Not gSec = "2" Then                      'user=Admin, Gruppe=Finanz
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Be" & _
                   "rechtigung ER_EINBEHALTE")
            Return
        End If
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim ER_EINBEHALTE As New GBO.ER_EINBEHALTE
        ' Finds the record through the same row-to-list mapping as Update_Record.
        ER_EINBEHALTE = mER_EINBEHALTEListe.Get_ER_EINBEHALTE(UltraGrid1.ActiveRow.ListIndex + 1)
        rC = MsgBox("Position » " & ER_EINBEHALTE.EREbezeichnung & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

        If rC = MsgBoxResult.Yes Then
            ' The object stays in memory after the delete, so the checks below can still read its
            ' fields.
            Call ER_EINBEHALTE.Delete_ER_EINBEHALTE(ER_EINBEHALTE)
            If ER_EINBEHALTE.EREabzugsart = "1" Then xLeistungskorrektur += ER_EINBEHALTE.EREbetrag
            ' For "B|" records the linked ER_VERR entry is deleted too; any error, such as a
            ' non-numeric suffix failing CLng, is caught and ignored after the record itself is
            ' already gone.
            If ER_EINBEHALTE.EREeavorlagenr.StartsWith("B|") Then
                Try
                    Dim ER_VERR As New GBO.ER_VERR
                    ER_VERR = ER_VERR.Read_ER_VERR(CLng(ER_EINBEHALTE.EREeavorlagenr.Substring(2)))
                    If Not ER_VERR Is Nothing Then
                        ER_VERR.Delete_ER_VERR(ER_VERR)
                    End If
                Catch ex As Exception

                End Try
            End If
            ' The grid is reloaded only when the user confirmed with Yes.
            Call Er_einbehalte_LST_EREwvnr_show(lEREwvnr, lEREposnr, gSec)
        End If

    End Sub
#End Region

#Region "Key-Events"
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Delete and Enter only act when a row is active; Enter opens the row in change mode.
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Call Delete_record()
        End If
        If e.KeyCode = Keys.Enter Then
            Call Update_Record("UPD")
        End If
    End Sub
#End Region

End Class
