' A control that collects the options for generating a project's documents and hands them back
' through its public fields. DOKVL_select_show must run first. It fills the template list from a
' code table, the project's ZTD document lists and two merge entries. It also loads the Baulos,
' unit type and printer choices and binds an empty component table to the EXP grid. The txtListe
' and txtPelvetor change handlers keep the print controls, the name pattern and the output mode
' consistent. cmdOK_Click validates, copies the choices into the x-fields and sets gCmdRC to "ok",
' while cmdExit sets "exit", so callers should check gCmdRC before reading the fields.
Imports System
Imports System.Data
Imports GBO
Imports VELLENIA

Public Class DOKVL_select
    Public xListe As String
    Public xDatei As String
    Public xBaulos As String
    Public xArt As String
    Public xSelect As String
    Public xEinheit As String
    Public xZimmer As Decimal
    Public xPrint As String
    Public xPrinter As String
    Public xCopies As Long
    ''' <summary>
    ''' Component list for merged output, with one row per PDF or a "*" row for the current
    ''' selection. The columns are created once and the rows are cleared on every show.
    ''' </summary>
    Public xEXPdoc As New DataTable
    ''' <summary>
    ''' Output directory and file name pattern. The pattern may contain placeholders such as &amp;T,
    ''' which the validation treats as the unit placeholder.
    ''' </summary>
    Public xEXPdir, xEXPname As String
    Public xPortal As Boolean
    Public xDeckblatt As String
    Public xPelvetor As String

    Private gSec As String
    ''' <summary>
    ''' Rows behind txtListe, so a row index here equals txtListe.SelectedIndex, which cmdOK_Click
    ''' relies on.
    ''' </summary>
    Private lDl As DataTable
    Private lProjektnr As Long


    ''' <summary>
    ''' sender and e are unused. The project number is kept for the unit picker. Any error jumps to
    ''' L0, shows a message and skips the rest of the setup.
    ''' </summary>
    Public Sub DOKVL_select_show(ByVal sender As Object, ByVal e As System.EventArgs, nProjektnr As Long)
        lProjektnr = nProjektnr
        On Error GoTo L0
        DOKVL_select_colors()

        Me.Tag = "NEU"
        lblHeader.Text = "Dokumente generieren"

        ec_file.Text = ""

        ' Checkeditbox nicht checked !
        ec_check.Checked = False

        ' Columns are added only while the table has none, so a second show does not fail on
        ' duplicate column names.
        xEXPdoc.Clear()
        If xEXPdoc.Columns.Count = 0 Then
            xEXPdoc.Columns.Add("Art", GetType(Boolean))
            xEXPdoc.Columns.Add("Datei", GetType(String))
            xEXPdoc.Columns.Add("Pfad", GetType(String))
            xEXPdoc.Columns.Add("PfadDatei", GetType(String))
        End If
        EXP.DataSource = xEXPdoc


        txtDeckblatt.Text = ""

        lDl = A_BO.LadeCodetabelle2("TOPDOKUMENTE")

        ' Zuerst für existierende DOKVLISTE
        Dim i As Integer
        Dim dLL As New GBO.DOKVLListe
        ' The filter is built by concatenating the numeric project number and restricts the lists
        ' to area 'ZTD'.
        dLL.Load_DOKVL_Liste("", "WHERE DVLprojektnr = " & lProjektnr & " AND DVLbereich = 'ZTD'")
        ' Items are fetched by index from 1 through Count_DOKVL.
        For i = 1 To dLL.Count_DOKVL
            Dim x As DataRow
            Dim dLV As New GBO.DOKVL

            dLV = dLL.Get_DOKVL(i)

            x = lDl.NewRow
            ' CodeText is shown and CodeText2 is the value. cmdOK_Click reads them as
            ' Codetext/Codetext2, which DataTable column lookup accepts regardless of case.
            x("CodeText") = dLV.DVLbezeichnung
            x("CodeText2") = dLV.DVLfile
            lDl.Rows.Add(x)
        Next i

        ' Two extra entries whose values start with "*". Every "*" test elsewhere treats them as
        ' merge modes: *E* per unit, *S* one collection folder.
        Dim xZeile As DataRow
            xZeile = lDl.NewRow
            xZeile("CodeText") = "* Dateien zusammenführen - pro Einheit"
            xZeile("CodeText2") = "*E*"
            lDl.Rows.Add(xZeile)

            xZeile = lDl.NewRow
            xZeile("CodeText") = "* Dateien zusammenführen - Sammelmappe"
            xZeile("CodeText2") = "*S*"
            lDl.Rows.Add(xZeile)

        txtListe.DataSource = lDl
        txtListe.SelectedIndex = 0

        Dim dtB As New DataTable
        Dim dtt As String
        Dim dttRow As Long
        dtB = A_BO.LadeBaulose_alle(lProjektnr, True)
        txtTOPbaulos.DataSource = dtB

        ' Joins all Bezeichnung values with "|", for example rows A, B, C give "A|B|C". An empty
        ' or missing table leaves the text empty.
        If Not dtB Is Nothing AndAlso dtB.Rows.Count > 0 Then
            dtt = dtB.Rows(0).Item("Bezeichnung")
            For dttRow = 1 To dtB.Rows.Count - 1
                dtt = dtt & "|" & dtB.Rows(dttRow).Item("Bezeichnung")
            Next dttRow
            txtTOPbaulos.Text = dtt
        Else
            txtTOPbaulos.Text = ""
        End If

        Dim dt As New DataTable
        dt = A_BO.LadeCodetabelle("EINHEITENART", "A")
        txtTOPeinheitenart.DataSource = dt
        txtTOPeinheitenart.SelectedIndex = 0
        txtSelTops.Text = "alle"

        txtPelvetor.SelectedIndex = 0

        txtPrint.Text = "Nein"

        TxtCopies.Value = 0

        txtDrucker.DataSource = GetPrinters(txtDrucker.Text)

        txtDrucker.Text = gUSR.USRdrucker


        ' When gPgmIP is 0 the portal option is hidden. txtPelvetor_ValueChanged applies the same
        ' rule.
        If gPgmIP = 0 Then
            lblChkPortal.Visible = False
            chkPortal.Visible = False
        End If

        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in DOKVL_select_show")
    End Sub

    Private Sub DOKVL_select_colors()
        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        EXP.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        EXP.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        grpBottom.Appearance = gAppBottom
    End Sub


    ''' <summary>
    ''' Each failed check appends one line to Fehler. Only the first failure moves the focus,
    ''' because Len of the still-empty Fehler is 0 only then.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim Antwort, Fehler As String

        If (txtPrint.SelectedItem.DataValue = "J" And txtDrucker.SelectedItem Is Nothing) Then
            If Len(Fehler) = 0 Then
                txtDrucker.Focus()
            End If
            Fehler = Fehler & "- Drucker muss ausgewählt werden" & vbCrLf
        End If

        If txtEXPname.Text = "" Then
            If Len(Fehler) = 0 Then txtEXPname.Focus()
            Fehler = Fehler & "- Bezeichnung fehlt." & vbCrLf
        End If

        ' Per-unit merging writes one file per unit, so the name must contain &T.
        If txtListe.SelectedItem.DataValue = "*E*" Then
            If txtEXPname.Text.Contains("&T") = False Then
                If Len(Fehler) = 0 Then txtEXPname.Focus()
                Fehler = Fehler & "- Platzhalter &T für Einheit fehlt." & vbCrLf
            End If
        End If

        ' Both merge modes need at least one component row.
        If txtListe.SelectedItem.DataValue.ToString.StartsWith("*") Then
            If xEXPdoc.Rows.Count = 0 Then
                If Len(Fehler) = 0 Then EXP.Focus()
                Fehler = Fehler & "- Komponenten fehlen" & vbCrLf
            End If
        End If

        ' A "*" row is refused in merge modes. Exit For keeps the message from repeating for
        ' several such rows.
        For Each row As DataRow In xEXPdoc.Rows
            If txtListe.SelectedItem.DataValue.ToString.StartsWith("*") And row("Datei") = "*" Then
                If Len(Fehler) = 0 Then EXP.Focus()
                Fehler = Fehler & "- Auswahl * nur zusammen mit Dokumentvorlage zulässig." & vbCrLf
                Exit For
            End If
        Next row

        ' A single template saved to a directory also needs &T in the name.
        If txtListe.SelectedItem.DataValue.ToString.StartsWith("*") = False And txtEXPdir.Text <> "" Then
            If txtEXPname.Text.Contains("&T") = False Then
                If Len(Fehler) = 0 Then txtEXPname.Focus()
                Fehler = Fehler & "- Platzhalter &T für Einheit fehlt." & vbCrLf
            End If
        End If


        ' Saving to a directory requires a directory to be given.
        If txtPelvetor.SelectedItem.DataValue = "Verzeichnis" Then
            If txtEXPdir.Text = "" Then
                If Len(Fehler) = 0 Then txtEXPdir.Focus()
                Fehler = Fehler & "- Verzeichnis für externes Speichern fehlt" & vbCrLf
            End If
        End If

        If Len(Fehler) > 0 Then
            Fehler = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & Fehler
            MsgBox(Fehler, MsgBoxStyle.OkOnly, ParentForm.Text)
        Else
            ' Assumes the list still shows lDl in its original order.
            xListe = lDl.Rows(txtListe.SelectedIndex).Item("Codetext")
            xDatei = lDl.Rows(txtListe.SelectedIndex).Item("Codetext2")

            ' With no checked Baulos the result is "". Otherwise the checked values are joined
            ' with "|", for example 3 and 7 give "3|7".
            If txtTOPbaulos.CheckedItems.Count = 0 Then
                Antwort = ""
            End If
            For Each i As Infragistics.Win.ValueListItem In txtTOPbaulos.CheckedItems
                If Not Antwort = "" Then
                    Antwort += "|"
                End If
                Antwort &= i.DataValue
            Next
            xBaulos = Antwort

            xArt = txtTOPeinheitenart.SelectedItem.DataValue
            xSelect = txtSelTops.SelectedItem.DataValue
            xEinheit = txtTOPeinheitennr.Text
            xZimmer = txtTOPzimmer.Value
            xPrint = txtPrint.SelectedItem.DataValue
            xCopies = TxtCopies.Value
            xPrinter = ""
            If Not txtDrucker.SelectedItem Is Nothing Then
                xPrinter = txtDrucker.SelectedItem.DataValue
            End If
            xEXPdir = txtEXPdir.Value
            xEXPname = txtEXPname.Value
            xPortal = chkPortal.Checked
            xDeckblatt = txtDeckblatt.Value
            xPelvetor = txtPelvetor.SelectedItem.DataValue

            ' The caller reads gCmdRC, and disposing the parent closes the host.
            gCmdRC = "ok"
            Me.Parent.Dispose()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    Private Sub cmdPrintProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintProperties.Click
        If Len(txtDrucker.Text) > 0 Then
            ' Opens the printer preferences dialog for the named printer. Quotes are stripped from
            ' the name so it cannot break the quoted argument.
            ShellandNoWait("rundll32.exe", "printui.dll,PrintUIEntry /e /n""" & txtDrucker.Text.Replace("""", "") & """")
        Else
            MsgBox("Kein Drucker ausgewählt", MsgBoxStyle.Critical, "Druckereinstellungen")
        End If
    End Sub


    ' #######################   SPEICHERN


    ' Ausgabeverzeichnis auswählen
    Private Sub txtEXPdir_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtEXPdir.EditorButtonClick
        FolderBrowser.Description = "Ausgabeverzeichnis für Exposés angeben"
        ' The last chosen folder is kept in the registry under Pelvetor/Folder/DOKVL.
        FolderBrowser.SelectedPath = GetSetting("Pelvetor", "Folder", "DOKVL", "")

        ' The folder is remembered only on OK. A failure to write the setting is ignored.
        If FolderBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtEXPdir.Text = FolderBrowser.SelectedPath
            Try
                SaveSetting("Pelvetor", "Folder", "DOKVL", FolderBrowser.SelectedPath)
            Catch
            End Try
        End If

    End Sub

    Private Sub txtTOPeinheitennr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTOPeinheitennr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        ' An empty result from the picker leaves the unit field unchanged.
        Dim TOPsel As New Top_SEL_TOPprojektnr_show(lProjektnr, "", "")
        If Len(TOPsel.ErgTOPeinheitennr) = 0 Then Exit Sub
        txtTOPeinheitennr.Text = TOPsel.ErgTOPeinheitennr
    End Sub

    ''' <summary>
    ''' Merge entries disable printing and show the plain "Datei" caption. A single template enables
    ''' printing and proposes "&amp;T " plus its display text as the name.
    ''' </summary>
    Private Sub txtListe_ValueChanged(sender As Object, e As EventArgs) Handles txtListe.ValueChanged
        If txtListe.SelectedItem Is Nothing Then Exit Sub

        If txtListe.SelectedItem.DataValue.ToString.StartsWith("*") Then
            txtPrint.Enabled = False
            txtDrucker.Enabled = False
            TxtCopies.Enabled = False
            EXP.DisplayLayout.Bands(0).Columns("Datei").Header.Caption = "Datei"
        Else
            txtPrint.Enabled = True
            txtDrucker.Enabled = True
            TxtCopies.Enabled = True
            txtEXPname.Text = "&T " & txtListe.SelectedItem.DisplayText
            EXP.DisplayLayout.Bands(0).Columns("Datei").Header.Caption = "Datei (*=aktuelle Auswahl)"
        End If


        ' These defaults overwrite the name set above. *S* also switches the output mode to
        ' Verzeichnis.
        If txtListe.SelectedItem.DataValue = "*E*" Then
            txtEXPname.Text = "&P Expose Top &T &G"
        End If

        If txtListe.SelectedItem.DataValue = "*S*" Then
            txtEXPname.Text = "Sammelmappe &P"
            txtPelvetor.Text = "Verzeichnis"
        End If

    End Sub

    ''' <summary>
    ''' Verzeichnis hides the portal option and disables printing.
    ''' </summary>
    Private Sub txtPelvetor_ValueChanged(sender As Object, e As EventArgs) Handles txtPelvetor.ValueChanged
        If txtPelvetor.SelectedItem Is Nothing Then Exit Sub
        If txtPelvetor.SelectedItem.DataValue = "Verzeichnis" Then
            chkPortal.Visible = False
            lblChkPortal.Visible = False
            txtPrint.Enabled = False
            txtDrucker.Enabled = False
            TxtCopies.Enabled = False
        Else
            ' Outside directory mode the collection folder is not allowed, so the list falls back
            ' to its first entry.
            If txtListe.SelectedItem.DataValue = "*S*" Then
                txtListe.SelectedIndex = 0
            End If
            chkPortal.Visible = (gPgmIP <> 0)
            lblChkPortal.Visible = (gPgmIP <> 0)
            txtPrint.Enabled = True
            txtDrucker.Enabled = True
            TxtCopies.Enabled = True
            ' Printing stays disabled if the entry now selected is still a merge mode.
            If txtListe.SelectedItem.DataValue.ToString.StartsWith("*") Then
                txtPrint.Enabled = False
                txtDrucker.Enabled = False
                TxtCopies.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the chosen PDF's name, folder and full path into the grid's active row, so a row must
    ''' be active.
    ''' </summary>
    Private Sub ec_file_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ec_file.EditorButtonClick
        Dim myfile As IO.FileInfo
        OpenFileDialog.Title = "Dokument auswählen"
        OpenFileDialog.FileName = ""
        OpenFileDialog.Filter = "PDF|*.pdf"
        If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog.FileName <> "" Then
                myfile = New IO.FileInfo(OpenFileDialog.FileName)
                EXP.ActiveRow.Cells("Datei").Value = myfile.Name
                EXP.ActiveRow.Cells("Pfad").Value = myfile.DirectoryName
                EXP.ActiveRow.Cells("PfadDatei").Value = myfile.FullName
            End If
        End If
    End Sub


    Private Sub EXP_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles EXP.AfterRowUpdate
        ' A row whose Datei is empty or null is removed after editing, so such rows never stay in
        ' xEXPdoc. Other rows get the full path as tooltip.
        If CheckDBNull(e.Row.Cells("Datei").Value, syKonstanten.enumObjectType.eString) = "" Then
            e.Row.Delete()
        Else
            e.Row.Cells("Datei").ToolTipText = e.Row.Cells("PfadDatei").Text

        End If
    End Sub


    Private Sub EXP_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles EXP.BeforeRowsDeleted
        ' Suppresses the confirmation so the automatic delete above happens silently.
        e.DisplayPromptMsg = False
    End Sub

    Private Sub EXP_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles EXP.BeforeRowUpdate
        ' A "*" row (the current selection) is flagged with Art = True before it is committed.
        If CheckDBNull(e.Row.Cells("Datei").Value, syKonstanten.enumObjectType.eString) = "*" Then
            e.Row.Cells("Art").Value = True
        End If
    End Sub

    Private Sub EXP_InitializeTemplateAddRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeTemplateAddRowEventArgs) Handles EXP.InitializeTemplateAddRow
        ' New rows start with Art = False.
        e.TemplateAddRow.Cells("Art").Value = False
        e.TemplateAddRow.Appearance.BackColor = Color.White
    End Sub
End Class
