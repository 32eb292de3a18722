' Lists the members of one group, identified by main group, project number and group key, in an
' Infragistics grid and lets the user add, import, edit, delete, mail, dial and export them.
' Gruppe_mbr_LST_GRMgruppe_show must run first: it stores the group key and security level in
' fields, loads the member list into mGRUPPE_MBRListe and copies it row by row into a DataTable
' bound to the grid. Every toolbar, key and double-click action then finds its member by taking
' the grid's ActiveRow.ListIndex plus one as the one-based position in that list. Each action that
' changes data calls the show method again to reload both. Grid layout and toolbar state are read
' from per-user files, with a shared config file as fallback, and written back when the user
' changes them.
Imports GBO.A_BO
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports VELLENIA.Systemfunktionen
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Public Class Gruppe_mbr_LST_GRMgruppe

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Holds the members in the same order as the rows of dT, so a grid row's ListIndex plus one is
    ''' its position here; any reload must refill both together.
    ''' </summary>
    Public mGRUPPE_MBRListe As New GBO.GRUPPE_MBRListe
    ''' <summary>
    ''' Key of the group on screen: main group, project number and group. Only the show method sets
    ''' them, and every refresh and insert reuses them.
    ''' </summary>
    Private lGRMhgruppe As String
    Private lGRMprojektnr As Long
    Private lGRMgruppe As String
    ''' <summary>
    ''' Group record read in the show method; its GRPauto is passed to Newsletter_Log when members
    ''' are added. It is replaced by an empty GRUPPE if the read returns Nothing, so that property
    ''' can still be read.
    ''' </summary>
    Private lGRP As New GBO.GRUPPE
    ''' <summary>
    ''' Security level from GetSecurity: "2" unlocks the new, change, delete and import actions, and
    ''' "1" gives the detail windows the display caption.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Grid data source, kept for the life of the control; its columns are built once and its rows
    ''' are replaced on each show.
    ''' </summary>
    Private dT As New DataTable
    ''' <summary>
    ''' Loads or reloads the member list for the given group key and rebinds the grid. It is also
    ''' the refresh path after every change in this control, so it is called repeatedly with the
    ''' same stored arguments.
    ''' </summary>
    Public Sub Gruppe_mbr_LST_GRMgruppe_show(ByVal nHgruppe As String, ByVal nProjektnr As Long, ByVal nAnfang As String)

        lGRMhgruppe = nHgruppe
        lGRMprojektnr = nProjektnr
        lGRMgruppe = nAnfang

        'Hauptgruppe lesen
        On Error GoTo L0
        ' Any runtime error from here on jumps to L0, which shows its number and text, and the
        ' rest of the load is skipped.
        lGRP = lGRP.Read_GRUPPE(lGRMhgruppe, lGRMprojektnr, lGRMgruppe)
        If lGRP Is Nothing Then
            lGRP = New GBO.GRUPPE()
        End If

        ' Security
        gSec = GetSecurity(gWinUser, "GRUPPE_MBR")
        ' A level of "0" is treated as "1", so the list still opens, but the actions that require
        ' "2" are refused.
        If gSec = "0" Then gSec = "1"

        'DataTable löschen
        dT.Clear()
        ' Columns are created only on the first call. On later calls Clear has already emptied the
        ' rows and the same schema is reused, which keeps the column keys that InitializeLayout
        ' and the saved layouts refer to.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Suchbegriff", GetType(System.String))
            dT.Columns.Add("Anrede", GetType(System.String))
            dT.Columns.Add("Titel", GetType(System.String))
            dT.Columns.Add("Zuname", GetType(System.String))
            dT.Columns.Add("Vorname", GetType(System.String))
            dT.Columns.Add("Firma", GetType(System.String))
            dT.Columns.Add("Funktion", GetType(System.String))
            dT.Columns.Add("Tel-Privat", GetType(System.String))
            dT.Columns.Add("Tel-Firma", GetType(System.String))
            dT.Columns.Add("Mobil Nummer 1", GetType(System.String))
            dT.Columns.Add("Mobil Nummer 2", GetType(System.String))
            dT.Columns.Add("eMail", GetType(System.String))
            dT.Columns.Add("Strasse", GetType(System.String))
            dT.Columns.Add("Land", GetType(System.String))
            dT.Columns.Add("Plz", GetType(System.String))
            dT.Columns.Add("Ort", GetType(System.String))
            dT.Columns.Add("Zusende-Kz", GetType(System.String))
            dT.Columns.Add("noMail-Kennzeichen", GetType(System.Boolean))
            dT.Columns.Add("Zuständig", GetType(System.String))
            dT.Columns.Add("Bemerkungen", GetType(System.String))
            dT.Columns.Add("geändert am", GetType(Date))
            dT.Columns.Add("geändert von", GetType(System.String))
            dT.Columns.Add("Lieferantenbewertung", GetType(System.String))
        End If

        ' gSQLlimit and gSQLwhere are shared globals read by Load_GRUPPE_MBR_Liste. Single quotes
        ' in the string keys are doubled so they stay inside the SQL literals, and the ORDER BY on
        ' AD.ADsube fixes the list order and therefore the row order.
        gSQLlimit = ""
        ' WHERE-Bedingung
        gSQLwhere = "WHERE GRMhgruppe = '" & Replace(lGRMhgruppe, "'", "''") & "' AND GRMprojektnr = " & lGRMprojektnr & " AND GRMgruppe = '" & Replace(nAnfang, "'", "''") & "' " &
                  "ORDER BY AD.ADsube"


        Call mGRUPPE_MBRListe.Load_GRUPPE_MBR_Liste(gSQLlimit, gSQLwhere, "YES")

        ' Members are read one-based, from 1 to Count_GRUPPE_MBR, and appended in that order,
        ' which is what keeps each row's ListIndex and list position aligned.
        For i As Integer = 1 To mGRUPPE_MBRListe.Count_GRUPPE_MBR

            Dim lGMR As New GBO.GRUPPE_MBR
            lGMR = mGRUPPE_MBRListe.Get_GRUPPE_MBR(i)

            Dim dR As DataRow = dT.NewRow()
            dR.Item("Suchbegriff") = lGMR._ADsube
            ' Code values for salutation, title, function and, further down, the sending flag are
            ' replaced by their descriptions through LadeCodebezeichnung before display.
            dR.Item("Anrede") = LadeCodebezeichnung("ANREDE", lGMR._ADanrede, "A")
            dR.Item("Titel") = LadeCodebezeichnung("TITEL", lGMR._ADtitel, "A")
            dR.Item("Zuname") = lGMR._ADznf1
            dR.Item("Vorname") = lGMR._ADvnf2
            dR.Item("Firma") = lGMR._ADsubeF
            dR.Item("Funktion") = LadeCodebezeichnung("FUNKTION", lGMR._ADfunktion, "A")
            dR.Item("Tel-Privat") = lGMR._ADtelp
            dR.Item("Tel-Firma") = lGMR._ADtelf
            dR.Item("Mobil Nummer 1") = lGMR._ADmobil1
            dR.Item("Mobil Nummer 2") = lGMR._ADmobil2
            dR.Item("eMail") = lGMR._ADemail
            dR.Item("Strasse") = lGMR._ADstrasse
            dR.Item("Land") = lGMR._ADland
            dR.Item("Plz") = lGMR._ADplz
            dR.Item("Ort") = lGMR._ADort
            dR.Item("Zusende-Kz") = LadeCodebezeichnung("ZUSENDEKENNZEICHEN", lGMR.GRMzusendekez, "A")
            dR.Item("noMail-Kennzeichen") = lGMR.GRMnomail
            dR.Item("Zuständig") = lGMR._ADzustaendig
            dR.Item("Bemerkungen") = lGMR._ADbemerkung
            ' Dates on or before 1 Jan 1900 leave the cell empty (DBNull). Later dates are
            ' formatted as a short date string and stored in the Date column.
            If lGMR.GRMaeda > #1/1/1900# Then
                dR.Item("geändert am") = Format(lGMR.GRMaeda, "d")
            End If
            dR.Item("geändert von") = lGMR.GRMaeuser
            ' Maps the numeric rating to a grade. The cases are tested top down, so each bound
            ' applies only when the ones before it failed. Example: 0 gives a blank; 10 fails the
            ' 8.99 test and passes the 11.99 test, giving "A"; 15 gives "B+"; 20 or more gives
            ' "C".
            Select Case lGMR._Lib
                Case Is = 0
                    dR.Item("Lieferantenbewertung") = " "
                Case Is < 8.99D
                    dR.Item("Lieferantenbewertung") = "A+"
                Case Is < 11.99D
                    dR.Item("Lieferantenbewertung") = "A"
                Case Is < 13.99D
                    dR.Item("Lieferantenbewertung") = "A-"
                Case Is < 15.99D
                    dR.Item("Lieferantenbewertung") = "B+"
                Case Is < 17.99D
                    dR.Item("Lieferantenbewertung") = "B"
                Case Is < 19.99D
                    dR.Item("Lieferantenbewertung") = "B-"
                Case Else
                    dR.Item("Lieferantenbewertung") = "C"
            End Select
            dT.Rows.Add(dR)
        Next i

        ' Rebinding to the same table refreshes the grid. Clearing ActiveRow leaves no member
        ' selected, so the row-based actions ask for a selection first.
        UltraGrid1.DataSource = dT

        UltraGrid1.ActiveRow = Nothing

        Exit Sub

L0:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GRUPPE_MBR_LST_show")

    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by key. The add and import paths write new members for the
    ''' current group and then reload. Phone buttons, whose keys start with "T:", are created in
    ''' Toolbar_BeforeToolDropdown; they fall into Case Else and are handled after the Select.
    ''' </summary>
    Private Sub Toolbar_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        'Button-Click
        On Error GoTo L23
        ' Any error in a handled action jumps to L23 and is shown as a message instead of
        ' propagating.
        Select Case e.Tool.Key

            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GRUPPE_MBR")
                    Exit Sub
                End If
                ' Without a group key there is nowhere to insert members, so adding stops here.
                If Len(lGRMgruppe) = 0 Then
                    MsgBox("Zuerst muß eine Gruppe ausgewählt werden", MsgBoxStyle.Critical, "Adressen zuordnen")
                    Exit Sub
                End If

                ' Mauszeiger
                gMousePosX = Control.MousePosition.X
                gMousePosY = Control.MousePosition.Y
                Dim x As New Adresse_SLM_ADsube_show()
                ' gCmdRC is a shared result flag. When it reads "exit" after the address
                ' selection, no members are added and no reload happens.
                If gCmdRC = "exit" Then
                    Exit Sub
                End If

                Dim xA As Long
                If x.ErgADlist.Count > 0 Then
                    Dim aA As New GBO.ADRESSE
                    ' ErgADlist is zero-based while the loop counts from 1, hence xA - 1. Each
                    ' chosen address becomes a member of the current group and takes its sending
                    ' flag and no-mail flag from the address.
                    For xA = 1 To x.ErgADlist.Count
                        Dim gMR As New GBO.GRUPPE_MBR

                        aA = CType(x.ErgADlist(xA - 1), GBO.ADRESSE)
                        gMR.GRMhgruppe = lGRMhgruppe
                        gMR.GRMgruppe = lGRMgruppe
                        gMR.GRMadnr = aA.ADadnr
                        gMR.GRMprojektnr = lGRMprojektnr
                        gMR.GRMzusendekez = aA.ADzuskennz
                        gMR.GRMnomail = aA.ADnomail
                        Call gMR.Insert_GRUPPE_MBR_quiet(gMR)
                        ' Only members whose no-mail flag is 0 get a "+" entry through
                        ' Newsletter_Log.
                        If gMR.GRMnomail = 0 Then
                            Call Newsletter_Log(lGRP.GRPauto, aA.ADadnr, "+")
                        End If
                    Next xA
                End If
                ' Reloads so the new rows appear and list positions match the grid again.
                Call Gruppe_mbr_LST_GRMgruppe_show(lGRMhgruppe, lGRMprojektnr, lGRMgruppe)
            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GRUPPE_MBR")
                    Exit Sub
                End If
                ' Change and double-click both go through Update_Record. Delete does its own
                ' permission check inside Delete_Record.
                Call Update_Record("UPD")

            Case "Löschen"
                Call Delete_Record()

            Case "Spalten"
                Call ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

            Case "Adresse ändern"
                Call Update_Record_Adresse("UPD")

            Case "eMail"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                Dim lMR As New GBO.GRUPPE_MBR
                ' The active row's ListIndex plus one selects the matching member in the one-based
                ' list.
                lMR = mGRUPPE_MBRListe.Get_GRUPPE_MBR(UltraGrid1.ActiveRow.ListIndex + 1)

                ' If CHeckOutlook returns False, the mail window is not opened.
                If Not CHeckOutlook(False) Then
                    Exit Sub
                End If

                Call ADdsgvo_Check(lMR.GRMadnr, False)

                ' The eMailversand control is hosted in a new FormWindow, shown modally and
                ' disposed after it closes. The recipient list holds only this member's address
                ' number, and the document list starts empty.
                Dim x As New FormWindow()
                Dim y As New eMailversand()
                Dim List As New ArrayList

                List.Add(lMR.GRMadnr)
                Dim DocList As New ArrayList

                Call y.eMailversand_show(Me, Nothing, gProjektnr, List, Nothing, DocList, "", "MG:0", "", Nothing, 0L, "", Nothing)
                x.Controls.Add(y)
                x.Text = "   Mailversand"
                x.BringToFront()
                x.ShowDialog()
                x.Dispose()

            Case "Export"
                ' Proposes Adressen.xlsx in the user's temp folder.
                SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                SaveFileDialog1.FileName = gUserApplPath & "\temp\Adressen.xlsx"
                If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    If SaveFileDialog1.FileName = Nothing Then
                        Exit Sub
                    End If
                    ' A name without the .xlsx ending (case ignored) gets it appended, so "Liste"
                    ' becomes "Liste.xlsx".
                    If SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) = False Then
                        SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) + ".xlsx"
                    End If
                    ' Exports the grid as it is displayed. The two exporter handlers further down
                    ' set the cell formats and the workbook culture during this call.
                    UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                    ' The file is opened with P_OpenFile only if it exists after the export.
                    If FileExists(SaveFileDialog1.FileName) = False Then
                        Exit Sub
                    End If

                    P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                End If

            Case "Filter löschen"
                ' Clears the header filters on the first band; the rows themselves are untouched.
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

            Case "Import"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GRUPPE_MBR")
                    Exit Sub
                End If
                If Len(lGRMgruppe) = 0 Then
                    MsgBox("Zuerst muß eine Gruppe ausgewählt werden", MsgBoxStyle.Critical, "Adressen zuordnen")
                    Exit Sub
                End If
                ' Mauszeiger
                gMousePosX = Control.MousePosition.X
                gMousePosY = Control.MousePosition.Y
                ' Copies the members of a second group, chosen through
                ' Gruppe_SEL_GRPbezeichnung_show, into the current one. The source group's key
                ' comes from its Erg properties, with quotes doubled as in the show method.
                Dim x As New Gruppe_SEL_GRPbezeichnung_show()
                Dim mListe As New GBO.GRUPPE_MBRListe
                Call mListe.Load_GRUPPE_MBR_Liste("", "WHERE GRMhgruppe = '" & Replace(x.ErgGRPhgruppe, "'", "''") & "' AND GRMprojektnr = " & x.ErgGRPProjektnr & " AND GRMgruppe = '" & Replace(x.ErgGRPgruppe, "'", "''") & "'", "YES")

                For j As Long = 1 To mListe.Count_GRUPPE_MBR
                    Dim nMBR As New GBO.GRUPPE_MBR
                    nMBR = mListe.Get_GRUPPE_MBR(j)

                    ' Each copied member keeps its address number and flags but gets the current
                    ' group's key, so the insert adds it here rather than to the source group.
                    nMBR.GRMhgruppe = lGRMhgruppe
                    nMBR.GRMprojektnr = lGRMprojektnr
                    nMBR.GRMgruppe = lGRMgruppe

                    nMBR.Insert_GRUPPE_MBR_quiet(nMBR)
                    ' Same rule as for new members: a "+" entry is logged only when the no-mail
                    ' flag is 0.
                    If nMBR.GRMnomail = 0 Then
                        Call Newsletter_Log(lGRP.GRPauto, nMBR.GRMadnr, "+")
                    End If
                Next j

                Call Gruppe_mbr_LST_GRMgruppe_show(lGRMhgruppe, lGRMprojektnr, lGRMgruppe)

            Case "Multiselect"

            Case Else
        End Select

        ' Phone buttons carry their number in SharedProps.Tag. TAPI_Call receives that number
        ' together with the Suchbegriff of the member in the active row, located through ListIndex
        ' plus one.
        If e.Tool.Key.StartsWith("T:") Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            End If
            Dim lMR As New GBO.GRUPPE_MBR
            lMR = mGRUPPE_MBRListe.Get_GRUPPE_MBR(UltraGrid1.ActiveRow.ListIndex + 1)
            Dim EE As New TAPI_Call(lMR._ADsube, CStr(e.Tool.SharedProps.Tag))
        End If

        Exit Sub

L23:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub
    ''' <summary>
    ''' Rebuilds the phone submenu each time a dropdown opens, from the numbers of the member in the
    ''' active row. Without an active row, the previous entries stay.
    ''' </summary>
    Private Sub Toolbar_BeforeToolDropdown(sender As Object, e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles Toolbar.BeforeToolDropdown

        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub

        Dim lMR As New GBO.GRUPPE_MBR
        lMR = mGRUPPE_MBRListe.Get_GRUPPE_MBR(UltraGrid1.ActiveRow.ListIndex + 1)

        Try
            Dim lPT As Infragistics.Win.UltraWinToolbars.PopupMenuTool = Toolbar.Tools("Anrufen")

            ' The loop runs backwards so that RemoveAt does not shift the indexes still to be
            ' visited. The "T:" buttons are removed from the toolbar's own collection because the
            ' same keys are added again below.
            For index As Integer = Toolbar.Tools.Count To 1 Step -1
                If Toolbar.Tools(index - 1).Key.StartsWith("T:") Then
                    Toolbar.Tools.RemoveAt(index - 1)
                End If
            Next index

            ' The popup "Anrufen" is emptied so that it lists only the buttons added next.
            lPT.Tools.Clear()

            ' A button is created only for a non-empty number, so a member with no numbers gets an
            ' empty submenu. Each button is registered on the toolbar first and then referenced by
            ' key in the popup.
            If lMR._ADtelf <> "" Then
                Dim lT As New Infragistics.Win.UltraWinToolbars.ButtonTool("T:Firma")
                lT.SharedProps.Caption = lMR._ADtelf
                lT.SharedProps.Tag = lMR._ADtelf
                lT.SharedProps.ToolTipText = "Firma"
                Toolbar.Tools.Add(lT)
                lPT.Tools.AddTool("T:Firma")
            End If
            If lMR._ADmobil1 <> "" Then
                Dim lT As New Infragistics.Win.UltraWinToolbars.ButtonTool("T:Mobil1")
                lT.SharedProps.Caption = lMR._ADmobil1
                lT.SharedProps.Tag = lMR._ADmobil1
                lT.SharedProps.ToolTipText = "Mobil privat"
                Toolbar.Tools.Add(lT)
                lPT.Tools.AddTool("T:Mobil1")
            End If
            If lMR._ADmobil2 <> "" Then
                Dim lT As New Infragistics.Win.UltraWinToolbars.ButtonTool("T:Mobil2")
                lT.SharedProps.Caption = lMR._ADmobil2
                lT.SharedProps.Tag = lMR._ADmobil2
                lT.SharedProps.ToolTipText = "Mobil Firma"
                Toolbar.Tools.Add(lT)
                lPT.Tools.AddTool("T:Mobil2")
            End If
            If lMR._ADtelp <> "" Then
                Dim lT As New Infragistics.Win.UltraWinToolbars.ButtonTool("T:Privat")
                lT.SharedProps.Caption = lMR._ADtelp
                lT.SharedProps.Tag = lMR._ADtelp
                lT.SharedProps.ToolTipText = "Privat"
                Toolbar.Tools.Add(lT)
                lPT.Tools.AddTool("T:Privat")
            End If
        Catch ex As Exception
            MsgBox("Fehler beim Erstellen der Telefonliste" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Double-click opens the detail window like the change button, but without the gSec check. The
    ''' display caption is still set inside Update_Record when gSec is "1".
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow

        Call Update_Record("UPD")

    End Sub
    ''' <summary>
    ''' Restores the grid layout and the toolbar. The per-user file under gUserApplPath wins, the
    ''' shared file under gPath\config is the fallback, and without either the defaults stay.
    ''' Appearance from globals is applied afterwards, so it overrides what the files stored.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        Dim FilePath1 As String = gPath & "\config\Gruppe_mbr_LST_GRMgruppe.layout"
        Dim FilePath2 As String = gUserApplPath & "\Gruppe_mbr_LST_GRMgruppe.layout"
        If FileExists(FilePath2) Then
            UltraGrid1.DisplayLayout.LoadFromXml(FilePath2)
        Else
            If FileExists(FilePath1) Then
                UltraGrid1.DisplayLayout.LoadFromXml(FilePath1)
            End If
        End If

        Dim FilePath3 As String = gPath & "\config\Gruppe_mbr_LST_GRMgruppe.toolbar"
        Dim FilePath4 As String = gUserApplPath & "\Gruppe_mbr_LST_GRMgruppe.toolbar"

        If FileExists(FilePath4) Then
            Toolbar.LoadFromXml(FilePath4)
        Else
            If FileExists(FilePath3) Then
                Toolbar.LoadFromXml(FilePath3)
            End If
        End If

        Toolbar.DockAreaAppearance = gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        Dim FilterUIProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider()
        e.Layout.Override.FilterUIProvider = FilterUIProvider
        ' Filtern über Spaltenkopf ein/ausschalten
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons

        ' These defaults apply only while the column is still editable. If a loaded layout has
        ' already set it to NoEdit, the block is skipped and the column's other settings come from
        ' that layout.
        If UltraGrid1.DisplayLayout.Bands(0).Columns.Item("noMail-Kennzeichen").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns.Item("noMail-Kennzeichen").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns.Item("noMail-Kennzeichen").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            UltraGrid1.DisplayLayout.Bands(0).Columns.Item("noMail-Kennzeichen").Hidden = True
        End If


        ' Same rule for the rating column, which is hidden by default and shown with a short
        ' header caption, while the column chooser keeps the full name.
        If UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Lieferantenbewertung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Lieferantenbewertung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Lieferantenbewertung").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Lieferantenbewertung").Hidden = True
            UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Lieferantenbewertung").Header.Caption = "Lief.bew."
            UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Lieferantenbewertung").ColumnChooserCaption = "Lieferantenbewertung"
        End If

        ' The NoMail captions are set every time, whatever the layout file holds.
        UltraGrid1.DisplayLayout.Bands(0).Columns.Item("noMail-Kennzeichen").Header.Caption = "NoMail"
        UltraGrid1.DisplayLayout.Bands(0).Columns.Item("noMail-Kennzeichen").ColumnChooserCaption = "NoMail"

    End Sub

    ''' <summary>
    ''' Moving a column saves the layout to the per-user file that InitializeLayout prefers on the
    ''' next load. The second argument selects which property categories are written.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged

        Dim FilePath1 As String = gUserApplPath & "\Gruppe_mbr_LST_GRMgruppe.layout"

        UltraGrid1.DisplayLayout.SaveAsXml(FilePath1, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))

    End Sub

    ''' <summary>
    ''' Toolbar changes are saved in the same way, to the per-user file read first in
    ''' InitializeLayout.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified

        Dim FilePath2 As String = gUserApplPath & "\Gruppe_mbr_LST_GRMgruppe.toolbar"
        Toolbar.SaveAsXml(FilePath2, True)

    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(sender As Object, e As InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Uses each column's .NET format string as its cell format in the exported workbook.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(sender As Object, e As ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' Sets the invariant culture on the workbook, so the culture used for formatting does not
        ' come from the machine's settings.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    ''' <summary>
    ''' Opens GRUPPE_MBR_DTL for the selected member in a modal FormWindow, passing the member's own
    ''' key parts, and reloads the list if gCmdRC is "ok" afterwards. The caption follows nModus,
    ''' but a gSec of "1" replaces it with the display caption.
    ''' </summary>
    Private Sub Update_Record(nModus As String)

        'Update RecordSet
        Dim lGMR As New GBO.GRUPPE_MBR
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        Else

            Dim lI As String = CStr(UltraGrid1.ActiveRow.ListIndex + 1)
            lGMR = mGRUPPE_MBRListe.Get_GRUPPE_MBR(lI)
            Dim lHgruppe As String = lGMR.GRMhgruppe
            Dim lProjektnr As Long = lGMR.GRMprojektnr
            Dim lGruppe As String = lGMR.GRMgruppe
            Dim lKey3long As Long = lGMR.GRMadnr

            Dim lGMargs As New GRUPPE_MBR_Args(lGMR)

            Dim x As New FormWindow()
            Dim y As New GRUPPE_MBR_DTL()
            y.GRUPPE_MBR_DTL_show("GRP", lGMargs, lHgruppe, lProjektnr, lGruppe, lKey3long)
            x.Controls.Add(y)
            If nModus = "NEW" Then x.Text = "   Neuanlage"
            If nModus = "UPD" Then x.Text = "   Ändern"
            If gSec = "1" Then x.Text = "   Anzeige"
            x.ShowDialog()
            x.Dispose()

            If gCmdRC = "ok" Then
                Call Gruppe_mbr_LST_GRMgruppe_show(lGRMhgruppe, lGRMprojektnr, lGRMgruppe)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens ADRESSE_DTL for the address of the selected member and reloads when gCmdRC is "ok".
    ''' Only "UPD" reads a row; with any other mode lAdnr stays 0, and that number is passed to
    ''' Read_ADRESSE.
    ''' </summary>
    Private Sub Update_Record_Adresse(nModus As String)

        Dim lGMR As New GBO.GRUPPE_MBR
        Dim lAD As New GBO.ADRESSE
        Dim lAdnr As Long

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            Else
                Dim lI As String = CStr(UltraGrid1.ActiveRow.ListIndex + 1)
                lGMR = mGRUPPE_MBRListe.Get_GRUPPE_MBR(lI)
                lAdnr = lGMR.GRMadnr
            End If
        End If

        lAD = lAD.Read_ADRESSE(lAdnr, False)
        Dim lADargs As New ADRESSE_Args(lAD)
        Dim x As New FormWindow()
        Dim y As New ADRESSE_DTL()
        y.ADRESSE_DTL_show("", lADargs, 0L, False)
        x.Controls.Add(y)
        If nModus = "NEW" Then x.Text = "   Neuanlage"
        If nModus = "UPD" Then x.Text = "   Ändern"
        If gSec = "1" Then x.Text = "   Anzeige"
        x.ShowDialog()
        x.Dispose()

        If gCmdRC = "ok" Then
            Call Gruppe_mbr_LST_GRMgruppe_show(lGRMhgruppe, lGRMprojektnr, lGRMgruppe)
        End If

    End Sub

    ''' <summary>
    ''' Removes the selected member from its group after a Yes answer, logs a "-" entry with the
    ''' member's own _GRPauto and reloads.
    ''' </summary>
    Private Sub Delete_Record()

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GRUPPE_MBR")
            Exit Sub
        End If

        'eine Adresse aus Gruppe löschen
        Dim lGMR As New GBO.GRUPPE_MBR
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        Else
            lGMR = mGRUPPE_MBRListe.Get_GRUPPE_MBR(UltraGrid1.ActiveRow.ListIndex + 1)
        End If
        rC = MsgBox("Adresse »" & " " & lGMR.GRMadnr & " " & "« aus Gruppe »" & " " & lGMR.GRMgruppe & " " & "« löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If rC = vbYes Then

            Call lGMR.Delete_GRUPPE_MBR(lGMR)
            Call Newsletter_Log(lGMR._GRPauto, lGMR.GRMadnr, "-")

            Call Gruppe_mbr_LST_GRMgruppe_show(lGRMhgruppe, lGRMprojektnr, lGRMgruppe)
        End If

    End Sub

    ''' <summary>
    ''' Delete and Enter act on the active row; without one, the keys are ignored here.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown

        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Delete Then
            Call Delete_Record()
        End If

        If e.KeyCode = Keys.Enter Then
            Call Update_Record("UPD")
        End If

    End Sub
End Class
