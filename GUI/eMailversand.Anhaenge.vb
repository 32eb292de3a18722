' Lets the user pick mail attachments and handles the toolbars and template tab of the mail
' control. Anhänge_auswählen opens a resizable dialog with a document list and restores and saves
' its size between sessions. Each document clicked in that list raises an event that
' eMailversand_Anhänge_Dokument_Click handles: it copies the file into the user's temp folder and
' appends a row to dATT. Five toolbar handlers share one pattern over their own grid and table.
' Switching to the templates tab fills the area list and reloads the template grid through
' Mailvorlagen_laden.
Imports System.IO

Partial Public Class eMailversand
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Builds and shows the attachment dialog modally; document clicks are wired to
    ''' eMailversand_Anhänge_Dokument_Click before the dialog opens, so rows reach dATT while it is
    ''' still open.
    ''' </summary>
    Private Sub Anhänge_auswählen()
        Dim FWind As New FormWindow
        Dim FLR As New GUI.eMailversand_Anhänge_FLR
        AddHandler FLR.eMailversand_Anhänge_FLR_Dokument_Click, AddressOf eMailversand_Anhänge_Dokument_Click
        Dim iHöhe As Integer
        Dim iBreite As Integer

        Try
            ' The last saved size is raised to a floor of 600 by 850. A stored height of 400
            ' becomes 600. A value that cannot be converted falls into the Catch, which uses the
            ' defaults.
            iHöhe = GetSetting("Pelvetor", "DOK_SEL", "Size.Height", 600)
            iBreite = GetSetting("Pelvetor", "DOK_SEL", "Size.Width", 850)
            If iHöhe < 600 Then
                iHöhe = 600
            End If
            If iBreite < 850 Then
                iBreite = 850
            End If
        Catch exc As Exception
            iHöhe = 600
            iBreite = 850
        End Try
        FWind.AutoScaleMode = AutoScaleMode.Dpi
        FWind.FormBorderStyle = FormBorderStyle.Sizable
        FWind.Controls.Add(FLR)
        ' The document list is given the current project number from txtProjektnr.
        FLR.eMailversand_Anhänge_FLR_show("", Nothing, txtProjektnr.Value, "", 0)
        FLR.Dock = DockStyle.Fill

        FWind.Height = iHöhe
        FWind.Width = iBreite

        ' The window is placed near the cursor. The shared globals are read back into Top and Left
        ' after CalcWindowPos, so any change it makes to them takes effect.
        VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X - 100
        VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y - 230
        VELLENIA.syFunktionen.CalcWindowPos(FWind.Height, FWind.Width)
        FWind.Text = "   Dokumente auswählen"
        ' Manual start position is needed, or Windows ignores the Top and Left set below.
        FWind.StartPosition = FormStartPosition.Manual
        FWind.Top = VELLENIA.syKonstanten.gMousePosY
        FWind.Left = VELLENIA.syKonstanten.gMousePosX

        FWind.ShowDialog()

        Try
            ' The size is saved after the dialog closes, so the next call reopens it at the size
            ' the user left. A failure is reported, not thrown.
            SaveSetting("Pelvetor", "DOK_SEL", "Size.Height", FWind.Height)
            SaveSetting("Pelvetor", "DOK_SEL", "Size.Width", FWind.Width)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
        End Try

        ' A form shown with ShowDialog is not disposed on close, so it is disposed here.
        FWind.Dispose()
    End Sub

    Sub eMailversand_Anhänge_Dokument_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MivilorSELev.eMailversand_Anhänge_FLR_Dokument_Click
        Dim STORE As New GBO.MIVILOR
        ' The event args are converted implicitly to MIVILOR_Args, which relies on Option Strict
        ' being off. Args of any other type raise a cast error.
        Dim Args As MIVILOR_Args = e
        STORE = Args.MIVILOR_Get
        Dim xFile As String

        ' A document whose Storeid is already in dATT is ignored, so clicking it twice attaches it
        ' once.
        Dim sValue() As System.Data.DataRow = dATT.Select("Storeid = " & STORE.STstoreid)
        If sValue.Length > 0 Then
            Exit Sub
        End If

        Dim dr As System.Data.DataRow = dATT.NewRow()
        ' Stored documents (Storeid > 0) are copied to a temp file. Otherwise STfilename is used
        ' as the path directly and the id is set to 0.
        If STORE.STstoreid > 0 Then
            Dim i As Long
            Dim j, iSt, l As Long
            ' Extension extraction: for "bericht.docx", LastIndexOf gives 7, iSt 8, j 4, so the
            ' extension is "docx". With no dot, iSt is 0 and the whole file name becomes the
            ' extension.
            iSt = STORE.STfilename.LastIndexOf(".") + 1
            j = STORE.STfilename.Substring(iSt).Length
            i = 1
            l = STORE.STtitel.Length
            ' The title is turned into a file-name-safe string. Tracing "Plan A/B: v2?": it
            ' becomes "Plan_A_B__v2?", then "Plan_A_B__v2" at the next line, then "Plan_A_B_v2"
            ' once double underscores collapse.
            Dim xtitel As String = STORE.STtitel.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
            xtitel = xtitel.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace("""", "")
            xtitel = xtitel.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")

            ' For mode "P" the document is converted by GFdok2Mail and the first returned entry's
            ' file is copied as PDF; any other mode copies the stored file as is. The "[id]"
            ' suffix keeps documents with equal titles from overwriting each other, while the same
            ' id is overwritten.
            If STORE.STstoremode <> "P" Then
                xFile = VELLENIA.syKonstanten.gUserApplPath & "\temp\" & xtitel & "_[" & STORE.STstoreid.ToString & "]." & STORE.STfilename.Substring(iSt, j)
                File.Copy(VELLENIA.syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & STORE.STfilename), xFile, True)
            Else
                Dim xArrayList As New ArrayList
                xArrayList = GBO.A_BO.GFdok2Mail(STORE.STstoreid, "PDF", xArrayList, False, "")
                xFile = VELLENIA.syKonstanten.gUserApplPath & "\temp\" & xtitel & "_[" & STORE.STstoreid.ToString & "].PDF"
                File.Copy(xArrayList.Item(0).STfilename, xFile, True)
            End If
        Else
            xFile = STORE.STfilename
            STORE.STstoreid = 0
        End If
        ' "File" holds the path that is actually attached; "Dateiname" keeps the stored name.
        dr.Item("Storeid") = STORE.STstoreid
        dr.Item("Titel") = STORE.STtitel
        dr.Item("Beschreibung") = STORE.STdescription
        dr.Item("Dateiname") = STORE.STfilename
        dr.Item("Originalname") = STORE.STfileorig
        dr.Item("File") = xFile
        dATT.Rows.Add(dr)
    End Sub

    ''' <summary>
    ''' "Löschen" deletes the row in dTO at the active grid row's ListIndex, its position in the
    ''' bound table, and needs an active row. Any runtime error is reported through the On Error
    ''' handler at the end.
    ''' </summary>
    Private Sub toolTO_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles toolTO.ToolClick
        On Error GoTo Err_ToolBar
        Select Case e.Tool.Key
            Case "Neu"
                toNEU_Click(sender, e)
            Case "Löschen"
                If Ultragrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                dTO.Rows(Ultragrid1.ActiveRow.ListIndex).Delete()
            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Ultragrid1)
            Case "Filter löschen"
                Ultragrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        End Select
        Exit Sub
Err_ToolBar:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Same pattern as the toolTO handler, for Ultragrid2 and dCC.
    ''' </summary>
    Private Sub toolCC_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles toolCC.ToolClick
        On Error GoTo Err_ToolBar
        Select Case e.Tool.Key
            Case "Neu"
                ccNEU_Click(sender, e)
            Case "Löschen"
                If Ultragrid2.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                dCC.Rows(Ultragrid2.ActiveRow.ListIndex).Delete()
            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Ultragrid2)
            Case "Filter löschen"
                Ultragrid2.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        End Select
        Exit Sub
Err_ToolBar:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Same pattern as the toolTO handler, for Ultragrid3 and dBCC.
    ''' </summary>
    Private Sub toolBCC_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles toolBCC.ToolClick
        On Error GoTo Err_ToolBar
        Select Case e.Tool.Key
            Case "Neu"
                bccNEU_Click(sender, e)
            Case "Löschen"
                If Ultragrid3.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                dBCC.Rows(Ultragrid3.ActiveRow.ListIndex).Delete()
            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Ultragrid3)
            Case "Filter löschen"
                Ultragrid3.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        End Select
        Exit Sub
Err_ToolBar:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Same pattern as the toolTO handler, for UltraGrid5 and dKOP.
    ''' </summary>
    Private Sub toolKOP_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles toolKOP.ToolClick
        On Error GoTo Err_ToolBar
        Select Case e.Tool.Key
            Case "Neu"
                kopNEU_Click(sender, e)
            Case "Löschen"
                If UltraGrid5.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                dKOP.Rows(UltraGrid5.ActiveRow.ListIndex).Delete()
            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid5)
            Case "Filter löschen"
                UltraGrid5.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        End Select
        Exit Sub
Err_ToolBar:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Same pattern as the toolTO handler, for Ultragrid4 and the attachment table dATT.
    ''' </summary>
    Private Sub toolATT_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles toolATT.ToolClick
        On Error GoTo Err_ToolBar
        Select Case e.Tool.Key
            Case "Neu"
                attNEU_Click(sender, e)
            Case "Löschen"
                If Ultragrid4.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                dATT.Rows(Ultragrid4.ActiveRow.ListIndex).Delete()
            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Ultragrid4)
            Case "Filter löschen"
                Ultragrid4.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        End Select
        Exit Sub
Err_ToolBar:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Only column choice and filter reset are offered for the template grid, with no add or
    ''' delete.
    ''' </summary>
    Private Sub toolVorlagen_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles toolVorlagen.ToolClick
        On Error GoTo Err_ToolBar
        Select Case e.Tool.Key
            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid6)
            Case "Filter löschen"
                UltraGrid6.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        End Select
        Exit Sub
Err_ToolBar:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Runs before the tab switch completes, so the template grid is filled before it is shown.
    ''' </summary>
    Private Sub TabControl_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles TabControl.SelectedTabChanging
        Select Case e.Tab.Key
            Case "Vorlagen"
                txtPJname2.Text = txtPJNAME.Text
                ' The full area code table is loaded unless project security is "2" and the user's
                ' USRbersystem is not "2"; in that case LadeCodetabelle_BEREICH("USR0") supplies
                ' the list.
                If VELLENIA.syKonstanten.gProjektSicherheit <> "2" Or (VELLENIA.syKonstanten.gProjektSicherheit = "2" And GBO.A_BO.gUSR.USRbersystem = "2") Then
                    txtBereich.DataSource = GBO.A_BO.LadeCodetabelle("BEREICH", "A")
                Else
                    txtBereich.DataSource = GBO.A_BO.LadeCodetabelle_BEREICH("USR0")
                End If
                txtBereich.Text = GBO.A_BO.gUSR.USRbereichStd
                ' Must come after DataSource and Text are set, because the query reads
                ' txtBereich.SelectedItem.
                Mailvorlagen_laden()
        End Select
    End Sub

    Private Sub Mailvorlagen_laden()
        dT.Clear()
        ' dT is kept between calls and Clear only removes rows, so the columns are added only the
        ' first time.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Vorlage", GetType(System.Int64))
            dT.Columns.Add("Sort", GetType(System.String))
            dT.Columns.Add("Bereich", GetType(System.String))
            dT.Columns.Add("Kategorie", GetType(System.String))
            dT.Columns.Add("Projekt", GetType(System.Int64))
            dT.Columns.Add("Projektcode", GetType(System.String))
            dT.Columns.Add("Projektbezeichnung", GetType(System.String))
            dT.Columns.Add("Bezeichnung", GetType(System.String))
            dT.Columns.Add("geändert am", GetType(System.DateTime))
            dT.Columns.Add("geändert von", GetType(System.String))
        End If

        ' The WHERE clause depends on the state. With an area selected, it matches that area or
        ' the project. Without one and with a project, it matches area '0' or the project.
        ' Otherwise it matches all mail templates. Quotes in the area are doubled, so "O'R"
        ' becomes 'O''R'.
        If Not txtBereich.SelectedItem Is Nothing Then
            VELLENIA.syKonstanten.gSQLwhere = String.Format("WHERE (GVLbereich = '{0}' OR GVLprojektnr = {1}) AND GVAart='M' AND GVLloek<>'*' ORDER BY GVLkategorie, GVLsort, GVLbezeichnung", Replace(Convert.ToString(txtBereich.SelectedItem.DataValue), "'", "''"), txtProjektnr.Value)
        Else
            If txtProjektnr.Value > 0 Then
                VELLENIA.syKonstanten.gSQLwhere = String.Format("WHERE (GVLbereich = '0' OR GVLprojektnr = {0}) AND GVAart='M' AND GVLloek<>'*' ORDER BY GVLkategorie, GVLsort, GVLbezeichnung", txtProjektnr.Value)
            Else
                VELLENIA.syKonstanten.gSQLwhere = "WHERE GVAart='M' AND GVLloek<>'*' ORDER BY GVLkategorie, GVLsort, GVLbezeichnung"
            End If
        End If
        ' The clause goes through the shared gSQLwhere global together with the shared row limit.
        mGFVliste.Load_GFALL_VORLAGE_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)
        Dim x As Long = mGFVliste.Count_GFALL_VORLAGE
        ' Templates are read by 1-based index, from 1 to Count_GFALL_VORLAGE.
        For Z As Long = 1 To x
            Dim gfv As New GBO.GFALL_VORLAGE
            gfv = mGFVliste.Get_GFALL_VORLAGE(Z)
            Dim dr As System.Data.DataRow = dT.NewRow()
            dr.Item("Vorlage") = gfv.GVLgfvorlagenr
            dr.Item("Sort") = gfv.GVLsort
            dr.Item("Bereich") = GBO.A_BO.LadeCodebezeichnung("BEREICH", gfv.GVLbereich, "A")
            dr.Item("Kategorie") = GBO.A_BO.LadeCodebezeichnung("KATEGORIE", gfv.GVLkategorie, "A")
            dr.Item("Bezeichnung") = gfv.GVLbezeichnung
            dr.Item("Projekt") = gfv.GVLprojektnr
            dr.Item("Projektcode") = gfv._PJkurzzeichen
            dr.Item("Projektbezeichnung") = gfv._PJname
            ' Change dates at or before 1 Jan 1900 are left as DBNull, so the cell shows empty.
            If gfv.GVLaeda > #1/1/1900# Then
                dr.Item("geändert am") = gfv.GVLaeda
            End If
            dr.Item("geändert von") = gfv.GVLaeuser
            dT.Rows.Add(dr)
        Next Z
        UltraGrid6.DataSource = dT
        ' No row is preselected after the reload.
        UltraGrid6.ActiveRow = Nothing
    End Sub

End Class
