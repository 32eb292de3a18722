' Shows and edits the distribution list entries (GFALL_VTL records) of one business case in an
' UltraGrid. The show method loads the entries into mGFALL_VTLListe and copies them row by row
' into a DataTable bound to the grid. Grid rows are mapped back to list entries by ListIndex + 1,
' so the table must be rebuilt from the list after every change. Toolbar, key and mouse handlers
' open modal detail or selector windows, and edit actions need security level "2". Selections
' raised by the mail distribution control insert new entries, sometimes with extra copy entries.
' Calls pass state through the shared syKonstanten globals gSQLwhere, gEventFlag and gCmdRC.
Imports System.ComponentModel
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Public Class Gfall_vtl_LST_GFVgfnummer
    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses below bind the selection events to this
    ''' control; New_Record wires the same handler methods to each new Mailverteiler instance.
    ''' </summary>
    Public WithEvents AdresseSELev As New Adresse_SEL_ADsube
    Public WithEvents GruppeSELev As New Gruppe_SEL_GRPbezeichnung
    ''' <summary>
    ''' Replaced by a new instance each time New_Record opens the selector. Its address, group and
    ''' refresh events drive the inserts and reloads below.
    ''' </summary>
    Private WithEvents Mailverteiler As eMailversand_Verteiler
    Public Event Gfall_vtl_LST_GFVgfnummer_Update As Gfall_vtl_LST_GFVgfnummer_EventHandler
    ''' <summary>
    ''' Holds the entries of the current case in GFVsort order. Grid row ListIndex n corresponds to
    ''' list position n + 1, because the list is 1-based.
    ''' </summary>
    Public mGFALL_VTLListe As New GFALL_VTLListe
    ''' <summary>
    ''' lGFVgfnummer is the business case whose entries are shown and inserted. lProjektnr is passed
    ''' to the selector and stamped on new entries.
    ''' </summary>
    Private lGFVgfnummer, lProjektnr As Long
    ''' <summary>
    ''' Set by the row double-click handler so that the plain DoubleClick event that follows the
    ''' same gesture is ignored.
    ''' </summary>
    Private DblClickRow As Boolean
    ''' <summary>
    ''' Security level read in the show method. "0" shows nothing, "1" only gives read titles on
    ''' dialogs, and "2" allows new, change and delete.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Reused across reloads. Its columns are created on the first load and only its rows are
    ''' cleared afterwards.
    ''' </summary>
    Private dT As New DataTable

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Entry point and reload routine. Every reload in this control calls it with only the case
    ''' number, so lProjektnr is reset to the optional default of 0 on those calls.
    ''' </summary>
    Public Sub Gfall_vtl_LST_GFVgfnummer_show(ByVal nAnfang As Long, Optional ByVal nProjektnr As Long = 0)
        lGFVgfnummer = nAnfang
        lProjektnr = nProjektnr
        On Error GoTo L0
        ' With level "0" the method exits before touching the table, so the grid keeps whatever it
        ' showed before.
        gSec = A_BO.GetSecurity(syKonstanten.gWinUser, "GFALL_VTL")
        If gSec = "0" Then Exit Sub
        ' Rows are cleared before the column check, so a reload never duplicates rows and never
        ' re-adds columns.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Geschäftsfall", GetType(System.Int64))
            dT.Columns.Add("Nr.", GetType(System.Int64))
            dT.Columns.Add("Name", GetType(System.String))
            dT.Columns.Add("eMail", GetType(System.String))
            dT.Columns.Add("Firma", GetType(System.String))
            dT.Columns.Add("Land", GetType(System.String))
            dT.Columns.Add("Plz", GetType(System.String))
            dT.Columns.Add("Ort", GetType(System.String))
            dT.Columns.Add("Zusende-Kz", GetType(System.String))
            dT.Columns.Add("noMail", GetType(System.Boolean))
            dT.Columns.Add("Sort", GetType(System.String))
            dT.Columns.Add("Kopieeintrag", GetType(System.Boolean))
        End If
        syKonstanten.gSQLlimit = ""
        ' The ORDER BY fixes the list positions. The ListIndex + 1 lookups in the handlers rely on
        ' the table rows being added in exactly this order.
        syKonstanten.gSQLwhere = "WHERE GFVgfnummer = " & nAnfang & " ORDER BY GFVgfnummer, GFVsort"
        mGFALL_VTLListe.Load_GFALL_VTL_Liste_OL(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)
        Dim n As Integer
        ' The list is 1-based. With three loaded entries, positions 1 to 3 become table rows 0 to
        ' 2.
        For n = 1 To mGFALL_VTLListe.Count_GFALL_VTL()
            Dim mGFALL_VTL As New GFALL_VTL
            mGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(n)
            Dim nRow As DataRow = dT.NewRow()
            nRow("Geschäftsfall") = mGFALL_VTL.GFVgfnummer
            nRow("Nr.") = mGFALL_VTL.GFVadnr
            nRow("Name") = mGFALL_VTL._ADsube
            nRow("Land") = mGFALL_VTL._ADland
            nRow("Plz") = mGFALL_VTL._ADplz
            nRow("Ort") = mGFALL_VTL._ADort
            ' The e-mail address is shown only for entries that are not copy entries.
            If mGFALL_VTL.GFVkopie = 0 Then
                nRow("eMail") = mGFALL_VTL._ADemail
            End If
            If Not mGFALL_VTL.GFVzuskennz = "P" Then
                nRow("Firma") = mGFALL_VTL._ADsubeF 'Firmenzeile nur bei PostEmpfänger eintragen
            End If
            ' The stored delivery code is translated into its description text. The raw code is
            ' used only for the Firma decision above.
            nRow("Zusende-Kz") = A_BO.LadeCodebezeichnung("ZUSENDEKENNZEICHEN", mGFALL_VTL.GFVzuskennz, "A")
            nRow("noMail") = mGFALL_VTL.GFVnomail
            nRow("Sort") = mGFALL_VTL.GFVsort
            nRow("Kopieeintrag") = mGFALL_VTL.GFVkopie
            dT.Rows.Add(nRow)
        Next n
        Trace.WriteLine("GFALL_VTL_show = " & dT.Rows.Count & " Zeilen")
        ' Rebinding the table fires InitializeLayout and InitializeRow on the grid.
        Me.UltraGrid1.DataSource = dT
        Exit Sub
' Any error in loading shows its number and text and ends the method. Rows added before the error
' stay in the table.
L0:         MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GFALL_VTL_LST_show")

    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) _
Handles Toolbar.ToolClick
        On Error GoTo L0
        Select Case e.Tool.Key
            Case "Neu"
                If gSec = "2" Then
                    New_Record("NEW")
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL_VTL")
                End If
            Case "Ändern"
                If gSec = "2" Then
                    Update_Record("UPD")
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL_VTL")
                End If
            Case "Löschen"
                ' No permission check here, because Delete_Record checks gSec itself.
                Delete_Record()
            Case "Alle löschen"
                If gSec = "2" Then
                    Dim result As Windows.Forms.DialogResult = MsgBox("Soll der gesamte Verteiler gelöscht werden?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Verteiler löschen")
                    If result = MsgBoxResult.Yes Then
                        ' Removes every entry of the current case in one call and then reloads the
                        ' now empty list.
                        A_BO.Delete_ALL("GFALL_VTL", "GFVgfnummer = " & lGFVgfnummer)
                        Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer)
                    End If
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL_VTL")
                End If
            Case "Spalten"
                ' Column chooser dialog. Changes to the column layout are persisted by the
                ' AfterColPosChanged handler.
                Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
            Case "Toolbar anzeigen"
                Me.Toolbar.Visible = True
                Me.Toolbar.Toolbars("Toolbar").Visible = True
            Case "Adresse ändern"
                ' Opens the address of the selected entry rather than the entry itself. No gSec
                ' check is made before the dialog opens.
                Update_Record_Adresse("UPD")
            Case "Kopieren"
                ' Constructing the copy form with the case number is the whole copy step here, and
                ' the grid is reloaded right afterwards.
                Dim frmGFALL_VTL_CPY As New Gfall_vtl_CPY_show(lGFVgfnummer)
                Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer)
        End Select
        Exit Sub
L0:         MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub
    ''' <summary>
    ''' A double-click on a row edits that row, or starts a new entry if no row is active.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) _
Handles UltraGrid1.DoubleClickRow
        Trace.WriteLine("Grid_Dbl_Click_Row")
        DblClickRow = True
        Update_Record("UPD")
    End Sub
    ''' <summary>
    ''' This handler also sees double-clicks outside rows. It starts a new entry only when no row is
    ''' active and the pointer is left of the form's left edge plus 670 pixels.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.DoubleClick
        If DblClickRow = True Then
            DblClickRow = False
            Exit Sub
        End If
        Trace.WriteLine("Grid_Dbl_Click")
        Trace.WriteLine("Selected.Count=" & UltraGrid1.Selected.Rows.Count)
        Trace.WriteLine("Maus=" & System.Windows.Forms.Control.MousePosition.X, "Grid=" & UltraGrid1.FindForm.Left + 385)
        If System.Windows.Forms.Control.MousePosition.X > UltraGrid1.FindForm.Left + 670 Then Exit Sub
        If UltraGrid1.ActiveRow Is Nothing Then
            New_Record("NEW")
        End If

    End Sub
    ''' <summary>
    ''' Loads the per-user layout file if one exists, otherwise the shared one under the config
    ''' folder. Toolbar settings are loaded the same way. Then the theme colours are applied.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) _
Handles UltraGrid1.InitializeLayout
        'Grid aus Datei lesen
        Dim fN As String = syKonstanten.gPath + "\config\" + Me.Name + ".layout"
        Dim fU As String = syKonstanten.gUserApplPath + "\" + Me.Name + ".layout"
        If syFunktionen.FileExists(fU) Then
            UltraGrid1.DisplayLayout.LoadFromXml(fU)
        Else
            If syFunktionen.FileExists(fN) Then
                UltraGrid1.DisplayLayout.LoadFromXml(fN)
            End If
        End If
        Dim fNT As String = syKonstanten.gPath + "\config\" + Me.Name + ".toolbar"
        Dim fUT As String = syKonstanten.gUserApplPath + "\" + Me.Name + ".toolbar"
        If syFunktionen.FileExists(fUT) Then
            Toolbar.LoadFromXml(fUT)
        Else
            If syFunktionen.FileExists(fNT) Then
                Toolbar.LoadFromXml(fNT)
            End If
        End If
        'Theme    
        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

        'Filter löschen
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("eMail").FilterConditions.Clear()
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Land").FilterConditions.Clear()
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Plz").FilterConditions.Clear()
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Ort").FilterConditions.Clear()
        Dim myFilterUIProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider()
        e.Layout.Override.FilterUIProvider = myFilterUIProvider
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons

    End Sub

    ''' <summary>
    ''' Copy entries are marked by an italic name cell. The check reads the Kopieeintrag column
    ''' filled in the show method.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) _
Handles UltraGrid1.InitializeRow
        Trace.WriteLine("InitRow für " & e.Row.Cells("Name").Value)

        If e.Row.Cells("Kopieeintrag").Value = True Then
            e.Row.Cells("Name").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
        End If

    End Sub
    ''' <summary>
    ''' Writes the layout to the per-user path that InitializeLayout prefers on the next load.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) _
Handles UltraGrid1.AfterColPosChanged
        Dim fSP As String = syKonstanten.gUserApplPath + "\" + Me.Name + ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(fSP, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))

    End Sub

    ''' <summary>
    ''' Writes the changed toolbar to the per-user file that InitializeLayout loads first.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim fST As String = syKonstanten.gUserApplPath + "\" + Me.Name + ".toolbar"
        Toolbar.SaveAsXml(fST, True)
    End Sub
    Private Sub UltraGrid1_FilterRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.FilterRowEventArgs) Handles UltraGrid1.FilterRow
        If e.RowFilteredOut = True Then
            Dim mGFALL_VTL As New GFALL_VTL
            mGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(e.Row.ListIndex + 1)
            mGFALL_VTL.Delete_GFALL_VTL(mGFALL_VTL)
        End If

    End Sub

    ''' <summary>
    ''' Any filter change rebuilds the table from the database for the current case.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowFilterChanged(sender As Object, e As AfterRowFilterChangedEventArgs) Handles UltraGrid1.AfterRowFilterChanged
        Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer)
    End Sub

    ''' <summary>
    ''' "UPD" passes the list entry under the active row to the detail control, and "NEW" passes
    ''' Nothing. An update with no active row turns into New_Record, which has its own permission
    ''' check.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim mGFALL_VTL As New GFALL_VTL
        Dim nRow As Long
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                New_Record("NEW")
                Exit Sub
            End If
            nRow = UltraGrid1.ActiveRow.ListIndex + 1
            mGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(nRow)
            nRow = mGFALL_VTL.GFVgfnummer
            Dim mAdresse As Long = mGFALL_VTL.GFVadnr
        Else
            nRow = lGFVgfnummer
            mGFALL_VTL = Nothing
        End If
        'ADRESSE anzeigen
        Dim eADRESSE_DTL As New GFALL_VTL_Args(mGFALL_VTL)
        Dim frmADRESSE_DTL As New FormWindow
        Dim GFALL_VTL_DTL As New GFALL_VTL_DTL
        ' The detail control receives the entry wrapped in GFALL_VTL_Args together with the case
        ' number, and the form shows it modally below.
        GFALL_VTL_DTL.GFALL_VTL_DTL_show("", eADRESSE_DTL, lGFVgfnummer)
        frmADRESSE_DTL.Controls.Add(GFALL_VTL_DTL)
        If nModus = "NEW" Then frmADRESSE_DTL.Text = "   Neuanlage"
        If nModus = "UPD" Then frmADRESSE_DTL.Text = "   Ändern"
        ' Read-only users get the "Anzeige" title, which overrides the mode titles set just above.
        If gSec = "1" Then frmADRESSE_DTL.Text = "   Anzeige"
        frmADRESSE_DTL.ShowDialog()
        frmADRESSE_DTL.Dispose()
        ' gCmdRC is a global set by the detail dialog. Only "ok" triggers a reload, so a cancelled
        ' dialog leaves the grid unchanged.
        If syKonstanten.gCmdRC = "ok" Then
            Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer)
        End If
        ' Clearing the active row means that a later Enter or empty-area double-click starts fresh
        ' instead of reusing the old row.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.Refresh()

    End Sub
    ''' <summary>
    ''' Opens the distribution selector modally. Entries are inserted by the event handlers while
    ''' the selector is open, not by this method.
    ''' </summary>
    Private Sub New_Record(ByVal nModus As String)
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL_VTL")
            Exit Sub
        End If
        Dim frmVerteiler_SEL As New FormWindow
        Mailverteiler = New eMailversand_Verteiler
        ' An empty gEventFlag tells Adresse_SEL_ADsube_Click to reload after each single
        ' selection. The group handler sets "G" to delay the reload.
        syKonstanten.gEventFlag = ""
        AddHandler Mailverteiler.e_Adresse_SEL_ADsube_Click, AddressOf Me.Adresse_SEL_ADsube_Click
        AddHandler Mailverteiler.e_Gruppe_SEL_GRPbezeichnung_Click, AddressOf Me.Gruppe_SEL_GRPbezeichnung_Click
        AddHandler Mailverteiler.e_RefreshVerteiler, AddressOf Me.RefreshVerteiler
        Mailverteiler.eMailversand_Verteiler_show(frmVerteiler_SEL, Nothing, lProjektnr, "GFALL")
        ' The mouse position offset by +50/-240 seeds the global window position. CalcWindowPos
        ' then gets the selector size before the globals are applied to the form.
        syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X + 50
        syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y - 240
        syFunktionen.CalcWindowPos(Mailverteiler.Height, Mailverteiler.Width)

        frmVerteiler_SEL.Controls.Add(Mailverteiler)
        frmVerteiler_SEL.Text = "   Verteiler auswählen"
        frmVerteiler_SEL.StartPosition = FormStartPosition.Manual
        frmVerteiler_SEL.Top = syKonstanten.gMousePosY
        frmVerteiler_SEL.Left = syKonstanten.gMousePosX
        frmVerteiler_SEL.ShowDialog()
        frmVerteiler_SEL.Dispose()
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.Selected.Rows.Clear()
        Trace.WriteLine("Selected.Count=" & UltraGrid1.Selected.Rows.Count)
        UltraGrid1.Refresh()

    End Sub
    ''' <summary>
    ''' Builds one entry from the selected address and inserts it. For a buyer with a KVKadnr3
    ''' address, a second entry is added for that address. When _KopieErzeugen is set and the
    ''' conditions hold, a copy entry for the company address ADfadnr is added as well.
    ''' </summary>
    Public Sub Adresse_SEL_ADsube_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AdresseSELev.Adresse_SEL_ADsube_Click
        'ADSUBE ist Selektiert
        Dim _Adresse_Args As ADRESSE_Args
        Dim mADRESSE As New ADRESSE
        Dim mGFALL_VTL As New GFALL_VTL
        ' The EventArgs must be an ADRESSE_Args; any other type fails at this cast.
        _Adresse_Args = e
        mADRESSE = _Adresse_Args.ADRESSE_Get()
        mGFALL_VTL.GFVgfnummer = lGFVgfnummer
        mGFALL_VTL.GFVadnr = mADRESSE.ADadnr
        mGFALL_VTL.GFVprojektnr = lProjektnr
        mGFALL_VTL.GFVsort = mADRESSE.ADsube
        mGFALL_VTL.GFVzuskennz = mADRESSE.ADzuskennz
        mGFALL_VTL.GFVkopie = mADRESSE._Kopieeintrag
        ' A buyer with a KVKadnr3 address becomes a copy entry itself, because the extra entry
        ' added below for KVKadnr3 is the non-copy one.
        If mADRESSE._Kaeufer = 1 And mADRESSE._KVKadnr3 > 0 Then mGFALL_VTL.GFVkopie = True
        mGFALL_VTL.GFVnomail = mADRESSE.ADnomail
        mGFALL_VTL.GFVkaeufer = mADRESSE._Kaeufer
        mGFALL_VTL.GFVkvertragsnr = mADRESSE._Kvertrag
        mGFALL_VTL.GFVprojektnrTST = mADRESSE._Projektnr
        mGFALL_VTL.GFVeinheitenTST = mADRESSE._Einheitennr
        mGFALL_VTL.GFVerstdat = mADRESSE._Erstkontakt
        ' If the main insert fails, no extra entries are added and no reload happens.
        If Not mGFALL_VTL.Insert_GFALL_VTL_nocheck(mGFALL_VTL) Then Exit Sub
        'ADSUBE ist Selektiert Käufer auf PE wird auch als ein neuer VT genommen
        If mADRESSE._Kaeufer = 1 And mADRESSE._KVKadnr3 > 0 Then
            Dim mGFALL_VTL2 As New GFALL_VTL
            mGFALL_VTL2.GFVgfnummer = lGFVgfnummer
            mGFALL_VTL2.GFVadnr = mADRESSE._KVKadnr3
            mGFALL_VTL2.GFVprojektnr = lProjektnr
            mGFALL_VTL2.GFVsort = ADRESSE.GetF_ADsube(mADRESSE._KVKadnr3, False)
            mGFALL_VTL2.GFVzuskennz = ADRESSE.GetF_ADzuskennz(mADRESSE._KVKadnr3)
            mGFALL_VTL2.GFVkopie = 0
            mGFALL_VTL2.GFVprojektnrTST = mADRESSE._Projektnr
            mGFALL_VTL2.GFVeinheitenTST = mADRESSE._Einheitennr
            mGFALL_VTL2.GFVerstdat = mADRESSE._Erstkontakt
            mGFALL_VTL2.Insert_GFALL_VTL_nocheck(mGFALL_VTL2)
        End If
        'Volksanwalt, wenn vorhanden (Parameter KOPIE_VTL_FIRMA=J)
        If mADRESSE._KopieErzeugen = True Then
            ' VB's And binds tighter than Or, so this reads as gKopieVtlFirma Or (ADfadnr > 0 And
            ' _ADadtype is not "F"). The inner test is grouped the same way.
            If syKonstanten.gKopieVtlFirma = True Or mADRESSE.ADfadnr > 0 And Not mADRESSE._ADadtype = "F" Then
                If Not mADRESSE.ADadtype = "F" And Not mADRESSE.ADzuskennz = "P" And mADRESSE.ADfadnr <> 0 Or mADRESSE.ADfadnr > 0 And Not mADRESSE._ADadtype = "F" Then
                    Dim mGFALL_VTL2 As New GFALL_VTL
                    mGFALL_VTL2.GFVgfnummer = lGFVgfnummer
                    mGFALL_VTL2.GFVadnr = mADRESSE.ADfadnr
                    mGFALL_VTL2.GFVprojektnr = lProjektnr
                    mGFALL_VTL2.GFVsort = mGFALL_VTL.GFVsort
                    ' The company copy entry always gets delivery code "P" and the copy flag, and
                    ' it takes its sort key from the main entry.
                    mGFALL_VTL2.GFVzuskennz = "P"
                    mGFALL_VTL2.GFVkopie = True
                    mGFALL_VTL2.GFVprojektnrTST = mADRESSE._Projektnr
                    mGFALL_VTL2.GFVeinheitenTST = mADRESSE._Einheitennr
                    mGFALL_VTL2.GFVerstdat = mADRESSE._Erstkontakt
                    mGFALL_VTL2.Insert_GFALL_VTL_nocheck(mGFALL_VTL2)
                End If
            End If
        End If
        ' During a group selection gEventFlag is "G", so the many single inserts skip this reload.
        ' The group handler reloads once at the end.
        If syKonstanten.gEventFlag = "" Then
            Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer)
            UltraGrid1.ActiveRow = Nothing
            UltraGrid1.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Expands the selected group into its members and feeds each eligible member through the
    ''' single-address handler as a synthetic selection.
    ''' </summary>
    Public Sub Gruppe_SEL_GRPbezeichnung_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GruppeSELev.Gruppe_SEL_GRPbezeichnung_Click
        'Gruppe wurde selektiert
        Dim _GRUPPE_Args As GRUPPE_Args = e
        Dim mGRUPPE As New GRUPPE

        mGRUPPE = _GRUPPE_Args.GRUPPE_Get()
        Me.Cursor = Cursors.WaitCursor
        syKonstanten.gEventFlag = "G"
        Dim mGRUPPE_MBRListe As New GRUPPE_MBRListe
        ' Single quotes in the group keys are doubled, so they remain valid inside the SQL string
        ' literals.
        mGRUPPE_MBRListe.Load_GRUPPE_MBR_Liste("", "WHERE GRMhgruppe = '" & Replace(mGRUPPE.GRPhgruppe, "'", "''") & "' AND GRMprojektnr = " & mGRUPPE.GRPprojektnr & " AND GRMgruppe = '" & Replace(mGRUPPE.GRPgruppe, "'", "''") & "'", "YES")
        Dim n As Long
        Dim mGRUPPE_MBR As New GRUPPE_MBR
        ' A single ADRESSE object is reused for every member. Only the fields set in the loop
        ' change, and the others keep their values from construction.
        Dim mADRESSE As New ADRESSE
        If mGRUPPE_MBRListe.Count_GRUPPE_MBR > 0 Then
            For n = 1 To mGRUPPE_MBRListe.Count_GRUPPE_MBR
                mGRUPPE_MBR = mGRUPPE_MBRListe.Get_GRUPPE_MBR(n)
                mADRESSE.ADadtype = mGRUPPE_MBR._ADadtype
                mADRESSE.ADadnr = mGRUPPE_MBR.GRMadnr
                mADRESSE.ADsube = mGRUPPE_MBR._ADsube
                mADRESSE.ADfadnr = mGRUPPE_MBR._ADfadnr
                mADRESSE.ADzuskennz = mGRUPPE_MBR.GRMzusendekez
                mADRESSE.ADnomail = mGRUPPE_MBR._ADnomail
                mADRESSE._KopieErzeugen = True
                ' Members whose address or membership has the no-mail flag set are skipped. The
                ' message below still reports the full member count, skipped members included.
                If mADRESSE.ADnomail = 0 And mGRUPPE_MBR.GRMnomail = 0 Then
                    Dim mADRESSE_Args As New ADRESSE_Args(mADRESSE)
                    Adresse_SEL_ADsube_Click(sender, mADRESSE_Args)
                End If
            Next n
            MsgBox(mGRUPPE_MBRListe.Count_GRUPPE_MBR & " Adressen wurden verarbeitet", MsgBoxStyle.Information, "Verteiler auswählen")
        End If
        Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer)
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.Refresh()
        ' The flag is reset so that later single selections refresh the grid again.
        syKonstanten.gEventFlag = ""
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Raised by the selector after its own changes. Besides the AddHandler in New_Record, this
    ''' handler is also bound by the Handles clause.
    ''' </summary>
    Public Sub RefreshVerteiler(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mailverteiler.e_RefreshVerteiler
        Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer)
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.Refresh()

    End Sub
    ''' <summary>
    ''' In "UPD" mode the address number comes from the active entry. In any other mode lADnr stays
    ''' 0 and that number is read.
    ''' </summary>
    Private Sub Update_Record_Adresse(ByVal nModus As String)
        'ADRESSE anzeigen
        Dim mGFALL_VTL As New GFALL_VTL
        Dim mADRESSE As New ADRESSE
        Dim lADnr As Long
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            Else
                mGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(UltraGrid1.ActiveRow.ListIndex + 1)
                lADnr = mGFALL_VTL.GFVadnr
            End If
        End If
        mADRESSE = mADRESSE.Read_ADRESSE(lADnr, False)
        Dim _ADRESSE_Args As New ADRESSE_Args(mADRESSE)
        Dim frmADRESSE_DTL As New FormWindow
        Dim ADRESSE_DTL As New ADRESSE_DTL()
        ADRESSE_DTL.ADRESSE_DTL_show("", _ADRESSE_Args, 0, False)
        frmADRESSE_DTL.Controls.Add(ADRESSE_DTL)
        If nModus = "NEW" Then frmADRESSE_DTL.Text = "   Neuanlage"
        If nModus = "UPD" Then frmADRESSE_DTL.Text = "   Ändern"
        If gSec = "1" Then frmADRESSE_DTL.Text = "   Anzeige"
        frmADRESSE_DTL.ShowDialog()
        frmADRESSE_DTL.Dispose()
        ' As in Update_Record, only a dialog result of "ok" reloads the list.
        If syKonstanten.gCmdRC = "ok" Then
            Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer)
        End If

    End Sub
    ''' <summary>
    ''' Checks the permission first, then finds the list entry of the active row by ListIndex + 1
    ''' and deletes it.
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
            Dim mGFALL_VTL As New GFALL_VTL
            mGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(UltraGrid1.ActiveRow.ListIndex + 1)
            Dim cName As String = mGFALL_VTL._ADsube
            syKonstanten.rC = 6
            If CType(syKonstanten.rC, Double) = MsgBoxResult.Yes Then
                mGFALL_VTL.Delete_GFALL_VTL(mGFALL_VTL)
                Gfall_vtl_LST_GFVgfnummer_show(lGFVgfnummer)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enter edits the active row, or starts a new entry when no row is active. Delete removes the
    ''' active row after the permission check.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        If e.KeyCode = Keys.Enter Then Update_Record("UPD")
        If e.KeyCode = Keys.Delete Then Delete_Record()

    End Sub

End Class
