' Shows and edits the distribution-list entries (GFALL_VTL) of one business case in an
' Infragistics grid. The show method stores the case and project numbers, loads the matching
' entries into mGFALL_VTLListe and copies each one into a DataTable bound to UltraGrid1. Every
' editing path (toolbar, double-click, keys, selection dialogs) ends by calling the show method
' again to reload. Grid rows are mapped back to list entries by ListIndex + 1, which works because
' table rows are added in list order. New entries come from address or group selection events;
' during a group insert, gEventFlag holds back the per-address reload.
Imports GBO
Imports VELLENIA
Public Class Gfall_vtl_LST_GFVgfnummer

    Public WithEvents AdresseSELev As New Adresse_SEL_ADsube
    Public WithEvents GruppeSELev As New Gruppe_SEL_GRPbezeichnung
    Public WithEvents Mailverteiler As eMailversand_Verteiler

    ''' <summary>
    ''' Holds the entries behind the grid in the same order as dT's rows, so a row's ListIndex + 1
    ''' is its 1-based position in this list.
    ''' </summary>
    Public mGFALL_VTLListe As New GBO.GFALL_VTLListe
    ''' <summary>
    ''' Case and project numbers from the last show call. All other handlers reuse them to reload
    ''' the list and to fill new entries, so show must run first.
    ''' </summary>
    Dim lGFVgfnummer As Long
    Dim lProjektnr As Long
    ''' <summary>
    ''' Set to "G" while a whole group is being inserted, so the single-address handler skips its
    ''' own reload.
    ''' </summary>
    Dim gEventFlag As String
    Private gSec As String
    ''' <summary>
    ''' Kept as a field so its columns are built only once; each show call clears only the rows.
    ''' </summary>
    Private dT As New DataTable

    ''' <summary>
    ''' Reloads the grid for one case. nProjektnr defaults to 0 and is only stored for later
    ''' inserts, not used in the query.
    ''' </summary>
    Public Sub Gfall_vtl_LST_GFVgfnummer_show(ByVal nAnfang As Long, Optional ByVal nProjektnr As Long = 0)

        lGFVgfnummer = nAnfang
        lProjektnr = nProjektnr

        On Error GoTo L0

        gSec = "2"

        If gSec = "0" Then Exit Sub

        ' Removes the old rows before refilling, so repeated reloads never duplicate entries.
        dT.Clear()

        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Geschäftsfall", GetType(Long))
            dT.Columns.Add("Nr.", GetType(Long))
            dT.Columns.Add("Name", GetType(String))
            dT.Columns.Add("eMail", GetType(String))
            dT.Columns.Add("Firma", GetType(String))
            dT.Columns.Add("Ort", GetType(String))
            dT.Columns.Add("Zusende-Kz", GetType(String))
            dT.Columns.Add("noMail", GetType(Boolean))
            dT.Columns.Add("Sort", GetType(String))
            dT.Columns.Add("Kopieeintrag", GetType(Boolean))
        End If

        syKonstanten.gSQLlimit = ""
        ' The filter goes through shared globals that the list's load method reads. For example,
        ' nAnfang = 1234 gives "WHERE GFVgfnummer = 1234 ORDER BY GFVgfnummer, GFVsort".
        syKonstanten.gSQLwhere = "WHERE GFVgfnummer = " & nAnfang & " ORDER BY GFVgfnummer, GFVsort"
        mGFALL_VTLListe.Load_GFALL_VTL_Liste_OL(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)

        Dim f As Integer
        ' The list is 1-based, and the loop adds table rows in list order, which keeps the
        ' ListIndex + 1 mapping used by the edit and delete handlers valid.
        For f = 1 To mGFALL_VTLListe.Count_GFALL_VTL()

            Dim mGFALL_VTL As New GBO.GFALL_VTL
            mGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(f)

            Dim dR As DataRow = dT.NewRow

            dR("Geschäftsfall") = mGFALL_VTL.GFVgfnummer
            dR("Nr.") = mGFALL_VTL.GFVadnr
            dR("Name") = mGFALL_VTL._ADsube
            dR("Ort") = mGFALL_VTL._ADort
            ' Copy entries get no e-mail address in the grid, so only the main entry shows one.
            If mGFALL_VTL.GFVkopie = 0 Then
                dR("eMail") = mGFALL_VTL._ADemail
            End If
            If mGFALL_VTL.GFVzuskennz <> "P" Then   ' keine Firma wenn Privat
                dR("Firma") = mGFALL_VTL._ADsubeF   ' alte firma, weil bei Kopieneinträgen = SourceadresseInstanz
            End If
            ' Shows the code's description from the ZUSENDEKENNZEICHEN table instead of the raw
            ' code.
            dR("Zusende-Kz") = A_BO.LadeCodebezeichnung("ZUSENDEKENNZEICHEN", mGFALL_VTL.GFVzuskennz, "A")
            dR("noMail") = mGFALL_VTL.GFVnomail
            dR("Sort") = mGFALL_VTL.GFVsort
            dR("Kopieeintrag") = mGFALL_VTL.GFVkopie
            dT.Rows.Add(dR)
        Next
        Trace.WriteLine("GFALL_VTL_show = " & dT.Rows.Count & " Zeilen")

        UltraGrid1.DataSource = dT
        ' Clears the selection after a reload, so edit and delete need a fresh row choice.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = False
        ' Fires InitializeRow again for every row, so the italic marking matches the reloaded
        ' data.
        UltraGrid1.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)

1000:
        Exit Sub

' Any runtime error in the show method is reported here, and control then jumps to the exit label.
L0:     MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GFALL_VTL_LST_show")
        GoTo 1000

    End Sub

    ''' <summary>
    ''' Sends toolbar keys to the matching action. Unknown keys are ignored. "Neu" and "Ändern" need
    ''' gSec "2"; "Löschen" does its own check inside Delete_Record.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        On Error GoTo L0

100: Select Case e.Tool.Key
            ' "Neu" opens the address/group selection dialog through new_record, not the detail
            ' form.
            Case "Neu"
101:         If gSec <> "2" Then
102:             MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL_VTL")
                Exit Sub
103:         End If
104:         new_record("NEW")

300:     Case "Ändern"
105:         If gSec <> "2" Then
106:             MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL_VTL")
                Exit Sub
107:         End If
108:         Update_Record("UPD")

400:     Case "Löschen"
109:         Delete_Record()

500:     Case "Spalten"
            ' Lets the user choose which grid columns are shown.
            Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

600:     Case "Toolbar anzeigen"
111:         Toolbar.Visible = True
112:         Toolbar.Toolbars("Toolbar").Visible = True

623:     Case "Adresse ändern"
627:         Update_Record_Adresse("UPD")


155:     Case Else
156:         Exit Sub
157: End Select

L9:
        Exit Sub

L0:     MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
        GoTo L9

    End Sub

    ''' <summary>
    ''' A double-click edits the active row, same as "Ändern", but without the gSec check.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow

        Update_Record("UPD")

    End Sub

    ''' <summary>
    ''' A per-user layout file in gUserApplPath wins; the default in gPath\config is used only when
    ''' no user file exists. Toolbar settings follow the same order.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        Dim gridLayoutFileDef As String = gPath & "\config\" & Me.Name & ".layout"
        Dim gridLayoutFile As String = gUserApplPath & "\" & Me.Name & ".layout"
        If FileExists(gridLayoutFile) Then
            UltraGrid1.DisplayLayout.LoadFromXml(gridLayoutFile)
        Else
            If FileExists(gridLayoutFileDef) Then
                UltraGrid1.DisplayLayout.LoadFromXml(gridLayoutFileDef)
            End If
        End If

        Dim ToolbarFileDef As String = gPath & "\config\" & Me.Name & ".toolbar"
        Dim ToolbarFile As String = gUserApplPath & "\" & Me.Name & ".toolbar"
        If FileExists(ToolbarFile) Then
            Toolbar.LoadFromXml(ToolbarFile)
        Else
            If FileExists(ToolbarFileDef) Then
                Toolbar.LoadFromXml(ToolbarFileDef)
            End If
        End If

        Toolbar.DockAreaAppearance = syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = syKonstanten.gappGridRow

    End Sub

    ''' <summary>
    ''' Copy entries (Kopieeintrag = True) show their name in italics; all other rows are reset to
    ''' non-italic, because rows are re-initialised on every refresh.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow

        Trace.WriteLine("InitRow für " & e.Row.Cells("Name").Value & " Kopieeintrag = " & e.Row.Cells("Kopieeintrag").Value)
        If e.Row.Cells("Kopieeintrag").Value = True Then
            e.Row.Cells("Name").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
        Else
            e.Row.Cells("Name").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.False
        End If

    End Sub

    ''' <summary>
    ''' Moving a column writes the user layout file, which InitializeLayout then prefers over the
    ''' default next time.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged

        Dim gridLayoutFile As String = gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(gridLayoutFile, 276)

    End Sub

    ''' <summary>
    ''' Toolbar changes are kept in the per-user file, which InitializeLayout loads ahead of the
    ''' config default.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified

        Dim ToolbarFile As String = gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(ToolbarFile, True)

    End Sub

    Private Sub UltraGrid1_FilterRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.FilterRowEventArgs) Handles UltraGrid1.FilterRow

        If e.RowFilteredOut Then
            Dim mGFALL_VTL As New GBO.GFALL_VTL
            mGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(e.Row.ListIndex + 1)
            mGFALL_VTL.Delete_GFALL_VTL(mGFALL_VTL)
        End If

    End Sub

    ''' <summary>
    ''' Reloads the list with the stored case and project numbers after the row filter changes.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles UltraGrid1.AfterRowFilterChanged
        Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer, lProjektnr)
    End Sub

    ''' <summary>
    ''' Opens the detail form for one entry. In "UPD" mode the case number and address number come
    ''' from the active row's list entry. In any other mode the address number stays 0 and the
    ''' stored case number is used.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)  ' 2012 "Nette" Version

        Dim mGFALL_VTL As New GBO.GFALL_VTL

        Dim nGfnummer As Long
        Dim lgfvadnr As Long
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            Else
                ' Turns the grid row's 0-based ListIndex into the 1-based list position. For
                ' example, the third row (ListIndex 2) reads list entry 3.
                nGfnummer = UltraGrid1.ActiveRow.ListIndex.ToString + 1
                mGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(nGfnummer)
                nGfnummer = mGFALL_VTL.GFVgfnummer
                lgfvadnr = mGFALL_VTL.GFVadnr
            End If
        Else
            nGfnummer = lGFVgfnummer
        End If

        ' Rereads the entry by case number and address number, so the form gets current data, not
        ' the cached list copy.
        mGFALL_VTL = mGFALL_VTL.Read_GFALL_VTL(nGfnummer, lgfvadnr)
        Dim mGFALL_VTLArgs As New GFALL_VTL_Args(mGFALL_VTL)

        Dim nForm As New FormWindow
        Dim nCtrl As New GFALL_VTL_DTL
        nForm.Controls.Add(nCtrl)
        nCtrl.GFALL_VTL_DTL_show("", mGFALL_VTLArgs, lGFVgfnummer)

        If nModus = "NEW" Then nForm.Text = "   Neuanlage"
        If nModus = "UPD" Then nForm.Text = "   Ändern"
        ' With gSec "1" the title becomes "Anzeige" and overrides the mode title.
        If gSec = "1" Then nForm.Text = "   Anzeige"

        nForm.ShowDialog()
        nForm.Dispose()

        Trace.WriteLine("GFALL_VTL_DTL =" & gCmdRC)
        ' gCmdRC is a shared result flag. The list is reloaded only when it equals "ok" after the
        ' dialog closes.
        If gCmdRC = "ok" Then Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer, lProjektnr)

    End Sub

    ''' <summary>
    ''' Shows the distribution-list selection control in a modal window placed near the mouse.
    ''' Inserts happen in the click handlers wired to the control's events while the dialog is open.
    ''' </summary>
    Private Sub new_record(ByVal nModus As String)

        Dim nForm As New FormWindow

        ' A new selection control is created on each call, and its address, group and refresh
        ' events are wired to this class's handlers.
        Mailverteiler = New eMailversand_Verteiler

        ' Cleared so single-address picks in this dialog reload the grid right away.
        gEventFlag = ""
        AddHandler Mailverteiler.e_Adresse_SEL_ADsube_Click, AddressOf Adresse_SEL_ADsube_Click
        AddHandler Mailverteiler.e_Gruppe_SEL_GRPbezeichnung_Click, AddressOf Gruppe_SEL_GRPbezeichnung_Click
        AddHandler Mailverteiler.e_RefreshVerteiler, AddressOf RefreshVerteiler
        Mailverteiler.eMailversand_Verteiler_show(Nothing, Nothing, lProjektnr)
        nForm.Controls.Add(Mailverteiler)

        ' The window is placed 65 px right of and 135 px above the mouse, after CalcWindowPos has
        ' run with the form size.
        gMousePosX = MousePosition.X + 65
        gMousePosY = MousePosition.Y - 135
        CalcWindowPos(nForm.Height, nForm.Width)
        nForm.Text = "   Verteiler auswählen"
        nForm.StartPosition = FormStartPosition.Manual
        nForm.Top = gMousePosY
        nForm.Left = gMousePosX
        nForm.ShowDialog()
        nForm.Dispose()

    End Sub

    ''' <summary>
    ''' Adds one address to the current case's list, sorted by its ADsube name. If the first insert
    ''' returns True and a copy was requested, a second entry for the linked company (ADfadnr) can
    ''' be added as a copy.
    ''' </summary>
    Public Sub Adresse_SEL_ADsube_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AdresseSELev.Adresse_SEL_ADsube_Click

        Dim obj As Adresse_Args
        Dim mADRESSE As New GBO.ADRESSE
        Dim mGFALL_VTL As New GBO.GFALL_VTL
        ' Expects Adresse_Args; any other EventArgs type makes CType throw.
        obj = CType(e, Adresse_Args)
        mADRESSE = obj.ADRESSE_Get
        mGFALL_VTL.GFVgfnummer = lGFVgfnummer
        mGFALL_VTL.GFVadnr = mADRESSE.ADadnr
        mGFALL_VTL.GFVprojektnr = lProjektnr
        mGFALL_VTL.GFVsort = mADRESSE.ADsube            '(2014/Adr_Neu) neu ADsube
        mGFALL_VTL.GFVzuskennz = mADRESSE.ADzuskennz    '2012
        mGFALL_VTL.GFVkopie = mADRESSE._Kopieeintrag
        mGFALL_VTL.GFVnomail = mADRESSE.ADnomail

        Dim lVorhanden As Boolean = mGFALL_VTL.Insert_GFALL_VTL_nocheck(mGFALL_VTL)
        ' No copy entry and no reload happen when the first insert returns False.
        If lVorhanden = False Then Exit Sub

214:    If mADRESSE._KopieErzeugen Then

            ' wenn Kopie der zusändigen Firma (KEY) im Verteiler gewünscht = KEY in Verteilerliste , und ADadnr <> ADFadnr (keine INST) - sonst nicht
            ' in der Datenbank erfolgt spätestens bei Import mail in BP2OL ein entsprechender Folgeeintrag ?mit sort G_
            ' immer wenn PERS im Verteiler, wird die Firma also immer aufgenommen

            If gKopieVtlFirma = True Or mADRESSE.ADfadnr > 0 And mADRESSE._ADadtype <> "F" Then      '''2015-11-19.'''' wichtig !!!! ggf. Kopieeinträge mit anlegen Firma (KEY, ADR) wenn Kopie zum Kontakt angelegt
                ' And binds tighter than Or here. The test is (ADadtype not "F" And ADzuskennz not
                ' "P" And ADfadnr not 0) Or (ADfadnr > 0 And _ADadtype not "F"). Example: ADfadnr
                ' = 42 with _ADadtype other than "F" passes both tests. That adds entry adnr 42
                ' with code "P", copy flag True and the contact's sort value.
                If mADRESSE.ADadtype <> "F" And mADRESSE.ADzuskennz <> "P" And mADRESSE.ADfadnr <> 0 Or mADRESSE.ADfadnr > 0 And mADRESSE._ADadtype <> "F" Then          ' wenn Adresstype keine Firma (F) oder Kopie der zuständigen Firma ( x P) dann Firma aufnehmen danach Kz auf (P_) 
                    Dim mGFALL_VTL2 As New GBO.GFALL_VTL
                    mGFALL_VTL2.GFVgfnummer = lGFVgfnummer
                    mGFALL_VTL2.GFVadnr = mADRESSE.ADfadnr
                    mGFALL_VTL2.GFVprojektnr = lProjektnr
                    ' The copy reuses the contact's sort value, so it is listed next to the
                    ' contact under the ORDER BY GFVsort.
                    mGFALL_VTL2.GFVsort = mGFALL_VTL.GFVsort
                    mGFALL_VTL2.GFVzuskennz = "P"
                    mGFALL_VTL2.GFVkopie = True
                    mGFALL_VTL2.Insert_GFALL_VTL_nocheck(mGFALL_VTL2)
                End If
            End If
        End If

        ' During a group insert gEventFlag is "G", so the reload is left to the group handler,
        ' which reloads once at the end.
        If gEventFlag = "" Then
            Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer, lProjektnr)
        End If

    End Sub

    ''' <summary>
    ''' Loads all members of the selected group (matched on project, group and main group, with
    ''' single quotes doubled) and feeds each one through the single-address handler with
    ''' _KopieErzeugen set.
    ''' </summary>
    Public Sub Gruppe_SEL_GRPbezeichnung_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GruppeSELev.Gruppe_SEL_GRPbezeichnung_Click

        Dim i As Long
        Dim oGRUPPE As New GBO.GRUPPE
        Dim oGRUPPE_MBRListe As New GBO.GRUPPE_MBRListe
        Dim oGRUPPE_MBR As New GBO.GRUPPE_MBR
        Dim oADRESSE As New GBO.ADRESSE
        Dim obj As GRUPPE_Args
        obj = CType(e, GRUPPE_Args)

        oGRUPPE = obj.GRUPPE_Get

        Me.Cursor = Cursors.WaitCursor
        ' Holds back the per-address reloads until the whole group is done.
        gEventFlag = "G"

        oGRUPPE_MBRListe.Load_GRUPPE_MBR_Liste("", "WHERE GRMprojektnr = " & oGRUPPE.GRPprojektnr & _
                                               " AND GRMgruppe = '" & Replace(oGRUPPE.GRPgruppe, "'", "''") & "' AND GRMhgruppe = '" & Replace(oGRUPPE.GRPhgruppe, "'", "''") & "'", "YES")
        If oGRUPPE_MBRListe.Count_GRUPPE_MBR > 0 Then
            For i = 1 To oGRUPPE_MBRListe.Count_GRUPPE_MBR
                oGRUPPE_MBR = oGRUPPE_MBRListe.Get_GRUPPE_MBR(i)
                ' One ADRESSE object is reused for all members; only these fields are overwritten
                ' on each pass, so any other field keeps its earlier value.
                oADRESSE.ADadnr = oGRUPPE_MBR.GRMadnr
                oADRESSE.ADsube = oGRUPPE_MBR._ADsube
                oADRESSE.ADzuskennz = oGRUPPE_MBR.GRMzusendekez
                oADRESSE.ADnomail = oGRUPPE_MBR._ADnomail
                oADRESSE._KopieErzeugen = True
                ' Members whose ADnomail is not 0 are skipped. The message below still counts
                ' them, because it reports the full member count.
                If oADRESSE.ADnomail = 0 Then
                    Dim obj2 As New Adresse_Args(oADRESSE)
                    Adresse_SEL_ADsube_Click(sender, obj2)
                End If
            Next
            MsgBox(oGRUPPE_MBRListe.Count_GRUPPE_MBR & " Adressen wurden verarbeitet", MsgBoxStyle.Information, "Verteiler auswählen")
        End If

        ' One reload for the whole group, after which gEventFlag is cleared for later
        ' single-address picks.
        Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer, lProjektnr)
        gEventFlag = ""
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Raised by the selection control to request a reload of the list.
    ''' </summary>
    Public Sub RefreshVerteiler(ByVal sender As Object, ByVal e As EventArgs) Handles Mailverteiler.e_RefreshVerteiler

        Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer, lProjektnr)

    End Sub

    ''' <summary>
    ''' Opens the address detail form for the active row's address. Outside "UPD" mode the address
    ''' number stays 0.
    ''' </summary>
    Private Sub Update_Record_Adresse(ByVal nModus As String)

        Dim mGFALL_VTL As New GBO.GFALL_VTL
        Dim mADRESSE As New GBO.ADRESSE

        Dim lgfvadnr As Long

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            Else
                mGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(UltraGrid1.ActiveRow.ListIndex + 1)
                lgfvadnr = mGFALL_VTL.GFVadnr
            End If
        End If

        ' Reads the full address record by the entry's GFVadnr; only the list entry's address
        ' number is used.
        mADRESSE = GBO.ADRESSE.Read_ADRESSE(lgfvadnr, False)
        Dim mADRESSE_Args As New ADRESSE_Args(mADRESSE)

        Dim nForm As New FormWindow
        Dim nCtrl As New ADRESSE_DTL

        nForm.Controls.Add(nCtrl)
        nCtrl.ADRESSE_DTL_show("", mADRESSE_Args, 0, "")
        If nModus = "NEW" Then nForm.Text = "   Neuanlage"
        If nModus = "UPD" Then nForm.Text = "   Ändern"
        If gSec = "1" Then nForm.Text = "   Anzeige"

        nForm.ShowDialog()
        nForm.Dispose()
628:    If gCmdRC = "ok" Then Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer, lProjektnr)

    End Sub

    ''' <summary>
    ''' Asks for confirmation, deletes the active row's entry, then reloads. Needs gSec "2" and an
    ''' active row.
    ''' </summary>
    Private Sub Delete_Record()
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL_VTL")
            Exit Sub
        End If
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        Else
            Dim mGFALL_VTL As New GBO.GFALL_VTL
            mGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(UltraGrid1.ActiveRow.ListIndex + 1)
            Dim nname As String = mGFALL_VTL._ADsube
            ' rC is not declared in this class. It holds the Yes/No answer compared below.
            rC = MsgBox("Adresse » " & nname & " « aus Verteiler löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

            If rC = vbYes Then
                mGFALL_VTL.Delete_GFALL_VTL(mGFALL_VTL)
                Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer, lProjektnr)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delete deletes and Enter edits, but only when a row is active.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then Delete_Record()
        If e.KeyCode = Keys.Enter Then Update_Record("UPD")
    End Sub

End Class
