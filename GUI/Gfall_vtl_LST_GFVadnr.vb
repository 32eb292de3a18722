' Lists the business-case links (GFALL_VTL rows) of one address in an Infragistics grid, filtered
' by project, start date and one or two search words, and lets the user create, edit, copy,
' delete, mail, export and drag those cases. Gfall_vtl_LST_GFVadnr_show is the hub: it builds a
' WHERE clause in the shared syKonstanten.gSQLwhere, loads mGFALL_VTLListe, and copies each item
' into dT, which is bound to UltraGrid1. Grid handlers map a row back to its list item through
' ListIndex + 1, so dT rows must be added in list order. The l* fields hold the last filter so
' every action can reload with it. Editing actions open modal FormWindow dialogs and then read
' syKonstanten.gCmdRC to decide whether to delete a fresh record or reload.
Imports GBO.A_BO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Documents
Imports Infragistics.Documents.Excel
Imports System.Globalization

''' <summary>
''' User control that hosts the case grid, its header filter fields and a toolbar, and raises
''' Gfall_vtl_LST_GFVadnr_Activated whenever a grid row becomes active.
''' </summary>
Public Class Gfall_vtl_LST_GFVadnr
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Loaded item by item in the show method; its 1-based positions line up with the 0-based
    ''' ListIndex of the grid rows built from it.
    ''' </summary>
    Public mGFALL_VTLListe As New GBO.GFALL_VTLListe
    ''' <summary>
    ''' Mode passed to the show method: "P" keeps the header with project, text and date fields, and
    ''' any other value hides it and uses the toolbar date tool instead.
    ''' </summary>
    Private lParm As String
    ''' <summary>
    ''' Address whose cases are listed; 0 leaves the list empty and makes Neu, Notiz, Neues eMail
    ''' and file drops refuse to run.
    ''' </summary>
    Private lGFVadnr As Long
    Private lProjektnr As Long
    Private lEinheitennr As String
    ''' <summary>
    ''' Lower date bound, read from selGFdatum on each show rather than taken from the nDatum
    ''' argument.
    ''' </summary>
    Private lGFdatum As Date
    Private lBemerkung As String
    ''' <summary>
    ''' Level returned by GetSecurity on each show. "0" stops loading, "2" is required for new,
    ''' note, change, copy and delete, and "1" only changes dialog titles to "Anzeige". Before the
    ''' first show it is Nothing, which compares as an empty string and so fails every "2" check.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Grid source: its columns are created on the first show only, and its rows are cleared and
    ''' refilled on every show.
    ''' </summary>
    Private dT As New DataTable
    ''' <summary>
    ''' Set by DoubleClickCell when an icon cell was handled, so that the DoubleClickRow event fired
    ''' for the same double-click does not also open the editor.
    ''' </summary>
    Private DocumentClick As Boolean

    Private PrevMouse As New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0)
    ''' <summary>
    ''' True while SelectionDrag has found at least one file to hand over in a drag.
    ''' </summary>
    Private OutDrag As Boolean

    ''' <summary>
    ''' Raised from AfterRowActivate with a GFALL_VTL_Args built from the list item behind the
    ''' active row.
    ''' </summary>
    Public Event Gfall_vtl_LST_GFVadnr_Activated As Gfall_vtl_LST_GFVadnr_EventHandler

    ''' <summary>
    ''' Plain constructor: keeps the designer layout with the header visible.
    ''' </summary>
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' "Hide" removes the header and moves the grid to the top, growing it by the 56 pixels the
    ''' header used. The show method checks the grid position before growing it, so the height is
    ''' not added a second time.
    ''' </summary>
    Sub New(Optional ByVal xParm As String = "")
        MyBase.New()
        InitializeComponent()
        If xParm = "Hide" Then
            grpHeader.Visible = False
            UltraGrid1.Location = New System.Drawing.Point(0, 0)
            UltraGrid1.Height = UltraGrid1.Height + 56
        End If
    End Sub

    ''' <summary>
    ''' Loads the list for address nAnfang (and also nAnfang2 when it is above 0), from the date in
    ''' the picker onward, optionally limited to one project and to rows matching nBemerkung. Every
    ''' action handler calls it again with the stored l* values to refresh the grid.
    ''' </summary>
    Public Sub Gfall_vtl_LST_GFVadnr_show(ByVal nParm As String, ByVal nAnfang As Long, Optional ByVal nProjektnr As Long = 0, Optional ByVal nDatum As Date = #1/1/1900#, Optional ByVal nBemerkung As String = "", Optional ByVal nEinheitennr As String = "", Optional nAnfang2 As Long = 0)
        Dim I As Integer
        Trace.WriteLine("GFALL_VTL_GFVadnr_show: " & nProjektnr & " | " & nEinheitennr)

        ' The arguments are stored before anything can fail, so Aktualisieren and the reloads
        ' after dialogs repeat exactly this filter.
        lParm = nParm
        lGFVadnr = nAnfang
        lProjektnr = nProjektnr
        lEinheitennr = nEinheitennr
        lBemerkung = nBemerkung
        If nParm = "P" Then
            Txtprojektnr.Value = nProjektnr
            txtBEZ.Value = nBemerkung
            ' The passed date only fills an empty picker, so a date the user already picked wins
            ' over the one from the caller on later reloads.
            If nDatum > #1/1/1900# And selGFdatum.Value = Nothing Then selGFdatum.Value = nDatum
            Toolbar.Tools("SeitDatum").SharedProps.Visible = False
        Else
            Txtprojektnr.Value = nProjektnr
            grpHeader.Visible = False
            ' Grow by the 56 header pixels only while the grid is not yet at the origin; repeated
            ' calls, or the "Hide" constructor, therefore change the height once at most.
            If UltraGrid1.Location <> New System.Drawing.Point(0, 0) Then UltraGrid1.Height = UltraGrid1.Height + 56
            UltraGrid1.Location = New System.Drawing.Point(0, 0)
            Trace.WriteLine("Grid-Height = " & UltraGrid1.Height)
            If nDatum > #1/1/1900# And selGFdatumTool.Value = Nothing Then selGFdatumTool.Value = nDatum
            Toolbar.Tools("SeitDatum").SharedProps.Visible = True
            ' In toolbar mode the tool date is copied into the header picker, so the line below
            ' has one source for the date in both modes.
            selGFdatum.Value = selGFdatumTool.Value
        End If

        ' CDate of the picker value becomes the lower date bound that is built into the SQL below.
        lGFdatum = CDate(selGFdatum.Value)

        Try
            ' Checked on every load. Level "0" returns before dT is cleared, so the grid keeps
            ' whatever it showed before.
            gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "GFALL_VTL")
            If gSec = "0" Then Exit Sub
            ' Clear drops the rows but keeps the columns, so the column block below runs only on
            ' the first call.
            dT.Clear()
            If dT.Columns.Count = 0 Then
                ' The four Bitmap columns hold icons; the Excel export skips every cell whose
                ' column type is Bitmap.
                dT.Columns.Add("AppLink", GetType(Bitmap))
                dT.Columns.Add("Symbol", GetType(Bitmap))
                dT.Columns.Add("Wiedervorlage", GetType(Bitmap))
                dT.Columns.Add("Docs", GetType(Bitmap))
                dT.Columns.Add("Projekt", GetType(Long))
                dT.Columns.Add("Projektcode", GetType(String))
                dT.Columns.Add("Projektbezeichnung", GetType(String))
                dT.Columns.Add("Einheit", GetType(String))
                dT.Columns.Add("Klasse", GetType(String))
                dT.Columns.Add("Geschäftsfall", GetType(Long))
                dT.Columns.Add("Datum", GetType(Date))
                dT.Columns.Add("Bezeichnung", GetType(String))
                dT.Columns.Add("Vorlage", GetType(String))
                dT.Columns.Add("Bemerkungen", GetType(String))
                dT.Columns.Add("Kopieeintrag", GetType(Boolean))
                dT.Columns.Add("geändert am", GetType(Date))
                dT.Columns.Add("geändert von", GetType(String))
                dT.Columns.Add("erstellt am", GetType(Date))
                dT.Columns.Add("erstellt von", GetType(String))
                ' Holds the reminder id per row; the Wiedervorlage double-click reads it from the
                ' grid cell.
                dT.Columns.Add("WiedervorlageId", GetType(Long))
            End If

            Dim xGFdatumSQL As String

            If nAnfang2 > 0 Then
                ' The parentheses keep both address tests together, so the project, date and text
                ' conditions appended below apply to both addresses.
                VELLENIA.syKonstanten.gSQLwhere = "WHERE (GFVadnr = " & nAnfang & " OR GFVadnr = " & nAnfang2 & ") "
            Else
                VELLENIA.syKonstanten.gSQLwhere = "WHERE GFVadnr = " & nAnfang
            End If

            ' A usable date needs a non-empty date part and must lie after the 1900 sentinel;
            ' otherwise the fixed lower bound of 01.01.2000 is used. When gDBsql is "S" the
            ' literal is a quoted short date in the current culture; for any other value it is
            ' #MM/dd/yyyy# in the invariant culture, month first.
            If lGFdatum.Date <> #12:00:00 AM# And lGFdatum > #1/1/1900# Then
                If VELLENIA.syKonstanten.gDBsql = "S" Then
                    xGFdatumSQL = "'" & lGFdatum.ToShortDateString & "'"
                Else
                    xGFdatumSQL = lGFdatum.ToString("#MM/dd/yyyy#", DateTimeFormatInfo.InvariantInfo)
                End If
            Else
                If VELLENIA.syKonstanten.gDBsql = "S" Then
                    xGFdatumSQL = "'01.01.2000'"
                Else
                    xGFdatumSQL = "#01/01/2000#"
                End If
            End If

            ' Project 0 means every project of the address, so only the date condition is added.
            If lProjektnr = 0 Then
                VELLENIA.syKonstanten.gSQLwhere = VELLENIA.syKonstanten.gSQLwhere & " AND GFdatum >= " & xGFdatumSQL
            Else
                VELLENIA.syKonstanten.gSQLwhere = VELLENIA.syKonstanten.gSQLwhere & " AND GFprojektnr = " & lProjektnr & " AND GFdatum >= " & xGFdatumSQL
            End If


            ' Split on single spaces. An empty remark gives one empty element, which the length
            ' check ignores. One word must appear in GFbezeichnung or GFbemerkung, two words must
            ' each appear in one of them, and three or more stop the load. Two spaces between
            ' words, as in "a  b", yield three elements and are rejected.
            Dim lstr As String() = lBemerkung.Split(" ")
            If lstr.Length() = 1 And Len(lBemerkung) > 0 Then
                ' Quotes are doubled to stay inside the SQL literal, and the % signs on both sides
                ' turn the LIKE into a contains-match.
                lstr(0) = "%" & lstr(0).Replace("'", "''") & "%"
                VELLENIA.syKonstanten.gSQLwhere = VELLENIA.syKonstanten.gSQLwhere & "AND (GFbezeichnung like '" & lstr(0) & "' OR GFbemerkung like '" & lstr(0) & "') "
            ElseIf lstr.Length() = 2 Then
                lstr(0) = "%" & lstr(0).Replace("'", "''") & "%"
                lstr(1) = "%" & lstr(1).Replace("'", "''") & "%"
                VELLENIA.syKonstanten.gSQLwhere = VELLENIA.syKonstanten.gSQLwhere & "AND (GFbezeichnung like '" & lstr(0) & "' OR GFbemerkung like '" & lstr(0) & "') AND (GFbezeichnung like '" & lstr(1) & "' OR GFbemerkung like '" & lstr(1) & "') "
            ElseIf lstr.Length() > 2 Then
                MsgBox("max. 2 Suchbegriffe sind unterstützt", MsgBoxStyle.OkOnly, "Bezeichnung / Bemerkungen")
                Exit Sub
            End If

            ' Newest cases first; within the same date the higher case number comes first.
            VELLENIA.syKonstanten.gSQLwhere = VELLENIA.syKonstanten.gSQLwhere & " ORDER BY GFdatum DESC, GFgfnummer DESC"

            '----- Eingabe GF-Nummer in Bemerkungsfeld
            If lBemerkung.StartsWith("#") Then
                ' A remark starting with # is a search by case number: the whole WHERE clause is
                ' replaced, so the address, project, date, word filters and ordering are all
                ' dropped. For example "#123" gives "WHERE GFVgfnummer = 123". Any character after
                ' # that is not a digit shows a message and stops the load.
                Dim digitOnly As String
                Try
                    Dim sb As New System.Text.StringBuilder
                    Dim ss As Char() = lBemerkung.Substring(1).ToCharArray
                    Dim s As Char
                    For Each s In ss
                        If Char.IsDigit(s) Then
                            sb.Append(s)
                        Else
                            MsgBox("Bei # für Suche nach GF-Nummer sind nur Ziffern erlaubt", MsgBoxStyle.Critical, "Fehler in GFALL_LST_show")
                            Exit Sub
                        End If
                    Next
                    digitOnly = VELLENIA.syFunktionen.CheckDBNull(sb.ToString, VELLENIA.syKonstanten.enumObjectType.GLong)
                    ' A bare "#" leaves no digits, and the empty result is turned into "0" so the
                    ' SQL stays valid.
                    If digitOnly.Length = 0 Then digitOnly = "0"
                    VELLENIA.syKonstanten.gSQLwhere = "WHERE GFVgfnummer = " & digitOnly
                Catch ex As Exception
                    MsgBox("Bei # für Suche nach GF-Nummer sind nur Ziffern erlaubt", MsgBoxStyle.Critical, "Fehler in GFALL_LST_show")
                    Exit Sub
                End Try
            End If

            ' With no address the list is cleared instead of queried, and the grid is bound to an
            ' empty table.
            If lGFVadnr <> 0 Then
                mGFALL_VTLListe.Load_GFALL_VTL_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere, True)
            Else
                mGFALL_VTLListe.Clear()
            End If
            ' The list is 1-based. Rows are added in the same order, which is what lets ListIndex
            ' + 1 find the item again in every grid handler.
            For I = 1 To mGFALL_VTLListe.Count_GFALL_VTL
                Dim oGFALL_VTL As New GBO.GFALL_VTL
                Dim oGFALL As New GBO.GFALL
                oGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(I)
                Dim newRowg As DataRow = dT.NewRow()
                ' Icons are set only when there is something to show; otherwise the cell stays
                ' DBNull. The CHKdokumente filter and the empty-Text checks in DoubleClickCell
                ' depend on that.
                If oGFALL_VTL._GFlink <> "" Then newRowg.Item("AppLink") = VELLENIA.syFunktionen.GetFileIcon2(oGFALL_VTL._GFlink)
                If oGFALL_VTL._GFfiletype <> "" Then newRowg.Item("Symbol") = VELLENIA.syFunktionen.GetFileIcon(oGFALL_VTL._GFfiletype)
                ' A non-zero reminder id shows the pin icon, and the id itself is stored a few
                ' lines below for the Wiedervorlage double-click.
                If oGFALL_VTL._TMNid <> 0 Then newRowg.Item("Wiedervorlage") = VELLENIA.syKonstanten.gIconPin
                If oGFALL_VTL._GFdocs > 0 Then newRowg.Item("Docs") = VELLENIA.syKonstanten.gIconAtt
                newRowg.Item("WiedervorlageId") = oGFALL_VTL._TMNid
                newRowg.Item("Projekt") = oGFALL_VTL._GFprojektnr
                newRowg.Item("Projektcode") = oGFALL_VTL._PJkurzzeichen
                newRowg.Item("Projektbezeichnung") = oGFALL_VTL._PJname
                newRowg.Item("Einheit") = oGFALL_VTL._GFeinheitennr
                newRowg.Item("Geschäftsfall") = oGFALL_VTL.GFVgfnummer
                ' Each row looks up the display text for its GFklasse code in the GFALLKLASSE code
                ' table.
                newRowg.Item("Klasse") = GBO.A_BO.LadeCodebezeichnung("GFALLKLASSE", oGFALL_VTL._GFklasse, "A")
                newRowg.Item("Datum") = oGFALL_VTL._GFdatum
                newRowg.Item("Bezeichnung") = oGFALL_VTL._GFbezeichnung
                newRowg.Item("Vorlage") = oGFALL_VTL._GVLbezeichnung
                newRowg.Item("Bemerkungen") = oGFALL_VTL._GFbemerkung
                newRowg.Item("Kopieeintrag") = oGFALL_VTL.GFVkopie
                ' Dates not after 1900 are left DBNull so the cell shows empty rather than a
                ' placeholder date.
                If oGFALL_VTL._GFaeda > #1/1/1900# Then newRowg.Item("geändert am") = oGFALL_VTL._GFaeda
                newRowg.Item("geändert von") = oGFALL_VTL._GFaeuser
                If oGFALL_VTL._GFerda > #1/1/1900# Then newRowg.Item("erstellt am") = oGFALL_VTL._GFerda
                newRowg.Item("erstellt von") = oGFALL_VTL._GFeruser
                dT.Rows.Add(newRowg)
            Next I
            ' After rebinding, ActiveRow is reset so no row is preselected and no stale activation
            ' event refers to the old list.
            UltraGrid1.DataSource = dT
            UltraGrid1.ActiveRow = Nothing

        Catch ex As Exception
            ' The full exception text, stack included, is shown; the grid keeps whatever rows were
            ' added before the failure.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in GFALL_VTL_LST_show")
        End Try

    End Sub

    ''' <summary>
    ''' Dispatches every toolbar button by its key. On Error sends any runtime error to errlabel.
    ''' Cases that leave with Exit Sub skip the selection clear at the end.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo errlabel
        Select Case e.Tool.Key

            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL_VTL")
                    Exit Sub
                End If
                Update_Record("NEW")
            ' Notiz creates a case the same way Update_Record does for "NEW", without the
            ' ADdsgvo_Check, and then opens the note dialog instead of the full case editor.
            Case "Notiz"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL_VTL")
                    Exit Sub
                End If
                If lGFVadnr = 0 Then
                    MsgBox("Zuerst muß eine Adresse ausgewählt werden", MsgBoxStyle.Critical, "Neuer Geschäftsfall")
                    Exit Sub
                End If
                Dim oADRESSE = New GBO.ADRESSE
                Dim oGFALL As New GBO.GFALL
                Dim oGFALL_VTL As New GBO.GFALL_VTL
                Dim gfAnzeige As Boolean
                ' The address row supplies the zuskennz, number and sort text for the link row,
                ' and its firm address decides whether a copy link is added below.
                oADRESSE = oADRESSE.Read_ADRESSE(lGFVadnr, False)
                oGFALL.GFgfnummer = GetNewRecordID("GF")
                ' Without a project filter, the new case goes to the global current project.
                If lProjektnr <> 0 Then oGFALL.GFprojektnr = lProjektnr Else oGFALL.GFprojektnr = VELLENIA.syKonstanten.gProjektnr
                oGFALL.GFeinheitennr = lEinheitennr
                oGFALL.Insert_GFALL(oGFALL)

                oGFALL_VTL.GFVgfnummer = oGFALL.GFgfnummer
                oGFALL_VTL.GFVzuskennz = oADRESSE.ADzuskennz
                oGFALL_VTL.GFVadnr = oADRESSE.ADadnr
                oGFALL_VTL.GFVsort = oADRESSE.ADsube
                oGFALL_VTL.Insert_GFALL_VTL(oGFALL_VTL)

                Dim xGFALL_VTL As GBO.GFALL_VTL
                ' A second link row pointing to the firm address (ADfadnr) is added, flagged
                ' GFVkopie and inserted without checks. This happens when the address is not of
                ' type "F" and has a firm address above 0, or, with gKopieVtlFirma set, when it is
                ' also not zuskennz "P" and its firm address is non-zero. With gKopieVtlFirma off
                ' and ADfadnr 0, no copy is made.
                If VELLENIA.syKonstanten.gKopieVtlFirma Or (oADRESSE.ADfadnr > 0 And oADRESSE._ADadtype <> "F") Then
                    If (oADRESSE.ADadtype <> "F" And oADRESSE.ADzuskennz <> "P" And oADRESSE.ADfadnr <> 0) Or (oADRESSE.ADfadnr > 0 And oADRESSE._ADadtype <> "F") Then
                        xGFALL_VTL = New GBO.GFALL_VTL
                        xGFALL_VTL.GFVgfnummer = oGFALL.GFgfnummer
                        xGFALL_VTL.GFVadnr = oADRESSE.ADfadnr
                        xGFALL_VTL.GFVsort = oGFALL_VTL.GFVsort
                        xGFALL_VTL.GFVkopie = True
                        xGFALL_VTL.Insert_GFALL_VTL_nocheck(xGFALL_VTL)
                    End If
                End If

                Dim aArgsDTLnotiz As New GFALL_Args(oGFALL)
                Dim oWindow As New FormWindow
                Dim GFALL_DTLnotiz As New GFALL_DTLnotiz
                ' gfAnzeige is passed still False because it is never assigned.
                GFALL_DTLnotiz.GFALL_DTLnotiz_show("", aArgsDTLnotiz, gfAnzeige)
                oWindow.Controls.Add(GFALL_DTLnotiz)
                oWindow.Text = "   Neuanlage"
                oWindow.ShowDialog()
                oWindow.Dispose()
                ' The dialog leaves its result in gCmdRC. "exit" discards the case that was just
                ' inserted, "ok" reloads the grid, and any other value leaves both unchanged.
                If VELLENIA.syKonstanten.gCmdRC = "exit" Then
                    Geschäftsfall_löschen(oGFALL.GFgfnummer, 0)
                End If
                If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                    Gfall_vtl_LST_GFVadnr_show(lParm, lGFVadnr, lProjektnr, lGFdatum, lBemerkung, lEinheitennr)
                End If

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL_VTL")
                    Exit Sub
                End If
                Update_Record("UPD")
            Case "Löschen"
                ' Delete_Record does its own level check.
                Delete_Record()
            Case "Spalten"
                ' Opens the shared column-chooser dialog for the grid, with the parent form as
                ' owner.
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(ParentForm, UltraGrid1)
            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True
            Case "Senden_PDF"
                ' With nothing selected, the active row is selected, so the focused row alone can
                ' be sent. The selection is cleared again after the Select.
                If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
                If UltraGrid1.Selected.Rows.Count = 0 Then
                    MsgBox("Kein Dokument für Versand ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Send_Document("PDF")
            Case "Senden_Original"
                If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
                If UltraGrid1.Selected.Rows.Count = 0 Then
                    MsgBox("Kein Dokument für Versand ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Send_Document("ORIG")

            ' Opens a blank mail addressed to the current address only, with no attachments.
            Case "Neues eMail"
                If lGFVadnr = 0 Then
                    MsgBox("Zuerst muß eine Adresse ausgewählt werden", MsgBoxStyle.Critical, "Neues Email")
                    Exit Sub
                End If
                ' If the CHeckOutlook test returns False, no mail window opens.
                If VELLENIA.syFunktionen.CHeckOutlook(False) = False Then Exit Sub
                Dim oWindow As New FormWindow
                Dim eMailversand As New eMailversand
                Dim xADadnr As New ArrayList
                xADadnr.Add(lGFVadnr)
                Dim xEMailadr As New ArrayList
                eMailversand.eMailversand_show(Me, Nothing, lProjektnr, xADadnr, Nothing, xEMailadr, "", "MG:0", "", Nothing, 0, "", Nothing)
                oWindow.Controls.Add(eMailversand)
                oWindow.Text = "   Mailversand"
                oWindow.ShowDialog()
                oWindow.Dispose()

            Case "Export"
                ' The suggested file name uses the address sort text with spaces, commas and dots
                ' turned into "_" and double underscores collapsed twice. For example, "Ab, Cd."
                ' becomes "Ab__Cd_" and then "Ab_Cd_".
                Dim xADsube As String = GBO.ADRESSE.GetF_ADsube(lGFVadnr, False)
                SaveFileDialog1.InitialDirectory = VELLENIA.syKonstanten.gUserApplPath & "\temp"
                SaveFileDialog1.FileName = VELLENIA.syKonstanten.gUserApplPath & "\temp\Geschäftsfälle_" + Trim(xADsube).Replace(" ", "_").Replace(",", "_").Replace(".", "_").Replace("__", "_").Replace("__", "_") & ".xlsx"
                If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    If SaveFileDialog1.FileName = Nothing Then Exit Sub
                    ' Adds .xlsx if the user typed a name without it, because the export always
                    ' writes the Excel 2007 format.
                    If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) + ".xlsx"
                    ' This export fires the UltraGridExcelExporter1 handlers further down, which
                    ' skip icons and rewrite Boolean cells.
                    UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                    If Not VELLENIA.syFunktionen.FileExists(SaveFileDialog1.FileName) Then Exit Sub
                    VELLENIA.syFunktionen.P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                End If

            Case "Filter löschen"
                ' Removes every column filter, including the Einheit and AppLink filters set by
                ' the unit box and the documents checkbox.
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

            Case "Kopieren"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL_VTL")
                    Exit Sub
                End If
                Copy_Record()

            Case "Aktualisieren"
                ' Reloads with the stored filter; changes in the header boxes apply only through
                ' their own Enter and close-up handlers.
                Gfall_vtl_LST_GFVadnr_show(lParm, lGFVadnr, lProjektnr, lGFdatum, lBemerkung, lEinheitennr)

        End Select
        ' Clearing the selection makes the next send fall back to the active row again.
        UltraGrid1.Selected.Rows.Clear()
        Exit Sub
errlabel:
        ' Reports the error from On Error; nothing is rolled back.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Activation maps the row to its list item through ListIndex + 1. ListIndex is the position in
    ''' dT, so grid sorting and filtering do not break the mapping.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        Dim oGFALL_VTL = New GBO.GFALL_VTL
        Dim oGFALL_VTL_Args As GFALL_VTL_Args
        oGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(UltraGrid1.ActiveRow.ListIndex + 1)
        oGFALL_VTL_Args = New GFALL_VTL_Args(oGFALL_VTL)
        RaiseEvent Gfall_vtl_LST_GFVadnr_Activated(Me, oGFALL_VTL_Args)
    End Sub

    ''' <summary>
    ''' Handles the three icon columns: Symbol opens the stored document, Wiedervorlage opens the
    ''' reminder, and AppLink opens the linked record. Each one sets DocumentClick so the row
    ''' double-click that follows is ignored. An empty icon cell does nothing.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        If e.Cell.Column.Key = "Symbol" Then
            If e.Cell.Text <> "" Then
                Me.Cursor = Cursors.WaitCursor
                DocumentClick = True
                Dim oGFALL_VTL As New GBO.GFALL_VTL
                oGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(UltraGrid1.ActiveRow.ListIndex + 1)
                ' When gSecVKpreise is set, documents of cases linked to a purchase contract
                ' ("KV") are blocked.
                If VELLENIA.syKonstanten.gSecVKpreise And oGFALL_VTL._GFlink = "KV" Then
                    Me.Cursor = Cursors.Default
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Kaufvertrag")
                    Exit Sub
                End If
                GBO.A_BO.ShowGfallDocument(oGFALL_VTL.GFVgfnummer, 1)
                Me.Cursor = Cursors.Default
            End If
        End If
        If e.Cell.Column.Key = "Wiedervorlage" Then
            If e.Cell.Text <> "" Then
                Me.Cursor = Cursors.WaitCursor
                DocumentClick = True
                Dim oWIEDERVORLAGE = New GBO.WIEDERVORLAGE
                Dim oWIEDERVORLAGE_Args As WIEDERVORLAGE_Args
                Dim oWindow As FormWindow
                Dim WIEDERVORLAGE_DTL As WIEDERVORLAGE_DTL
                ' The reminder id comes from the WiedervorlageId cell filled by the show method.
                oWIEDERVORLAGE = oWIEDERVORLAGE.Read_WIEDERVORLAGE(UltraGrid1.ActiveRow.Cells("WiedervorlageId").Value)
                oWIEDERVORLAGE_Args = New WIEDERVORLAGE_Args(oWIEDERVORLAGE)
                oWindow = New FormWindow
                WIEDERVORLAGE_DTL = New WIEDERVORLAGE_DTL
                WIEDERVORLAGE_DTL.WIEDERVORLAGE_DTL_show("", oWIEDERVORLAGE_Args, oWIEDERVORLAGE.TMNart, oWIEDERVORLAGE.TMNbenutzer, oWIEDERVORLAGE.TMNdatum, oWIEDERVORLAGE.TMNsubject, oWIEDERVORLAGE.TMNtext, oWIEDERVORLAGE.TMNgfnummer, 0, 0, "", 0, 0, Nothing)
                oWindow.Controls.Add(WIEDERVORLAGE_DTL)
                oWindow.Text = "   Wiedervorlage"
                oWindow.ShowDialog()
                oWindow.Dispose()
                Me.Cursor = Cursors.Default
            End If
        End If
        If e.Cell.Column.Key = "AppLink" Then
            If e.Cell.Text <> "" Then
                Me.Cursor = Cursors.WaitCursor
                DocumentClick = True
                Dim oGFALL_VTL As New GBO.GFALL_VTL
                oGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(UltraGrid1.ActiveRow.ListIndex + 1)
                ' _GFlink picks the detail form to open. Each form opens modally with the title
                ' "Ändern", or "Anzeige" when gSec is "1". A link code not listed here opens
                ' nothing.
                Select Case oGFALL_VTL._GFlink
                    Case "KV"
                        ' KV records are blocked by the same gSecVKpreise check as the Symbol
                        ' column; the cursor is reset before the early exit.
                        If VELLENIA.syKonstanten.gSecVKpreise Then
                            Me.Cursor = Cursors.Default
                            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Kaufvertrag")
                            Exit Sub
                        End If
                        Dim oKVERTRAG = New GBO.KVERTRAG
                        Dim oKVERTRAG_Args As KVERTRAG_Args
                        Dim oWindow As FormWindow
                        Dim KVERTRAG_DTL As KVERTRAG_DTL
                        oKVERTRAG = oKVERTRAG.Read_KVERTRAG(oGFALL_VTL._GFkvertragsnr)
                        oKVERTRAG_Args = New KVERTRAG_Args(oKVERTRAG)
                        oWindow = New FormWindow
                        KVERTRAG_DTL = New KVERTRAG_DTL
                        KVERTRAG_DTL.KVERTRAG_DTL_show("", oKVERTRAG_Args)
                        oWindow.Controls.Add(KVERTRAG_DTL)
                        oWindow.Text = "   Ändern"
                        If gSec = "1" Then oWindow.Text = "   Anzeige"
                        oWindow.ShowDialog()
                        oWindow.Dispose()
                    Case "WV"
                        Dim oWVERTRAG = New GBO.WVERTRAG
                        Dim oWVERTRAG_Args As WVERTRAG_Args
                        Dim oWindow As FormWindow
                        Dim WVERTRAG_DTL As WVERTRAG_DTL
                        oWVERTRAG = oWVERTRAG.Read_WVERTRAG(oGFALL_VTL._GFwvertragsnr)
                        oWVERTRAG_Args = New WVERTRAG_Args(oWVERTRAG)
                        oWindow = New FormWindow
                        WVERTRAG_DTL = New WVERTRAG_DTL
                        WVERTRAG_DTL.WVERTRAG_DTL_show("", oWVERTRAG_Args, oWVERTRAG.WVprojektnr, oWVERTRAG.WVbaulos, oWVERTRAG.WVgewgruppe, oWVERTRAG.WVgewerknr)
                        oWindow.Controls.Add(WVERTRAG_DTL)
                        oWindow.Text = "   Ändern"
                        If gSec = "1" Then oWindow.Text = "   Anzeige"
                        oWindow.ShowDialog()
                        oWindow.Dispose()
                    Case "MV"
                        Dim oMVERTRAG = New GBO.MVERTRAG
                        Dim oMVERTRAG_Args As MVERTRAG_Args
                        Dim oWindow As FormWindow
                        Dim Mvertrag_DTL As Mvertrag_DTL
                        oMVERTRAG = oMVERTRAG.Read_MVERTRAG(oGFALL_VTL._GFmvertragsnr)
                        oMVERTRAG_Args = New MVERTRAG_Args(oMVERTRAG)
                        oWindow = New FormWindow
                        Mvertrag_DTL = New Mvertrag_DTL
                        Mvertrag_DTL.MVERTRAG_DTL_show("", oMVERTRAG_Args, oGFALL_VTL._GFprojektnr)
                        oWindow.Controls.Add(Mvertrag_DTL)
                        oWindow.Text = "   Ändern"
                        If gSec = "1" Then oWindow.Text = "   Anzeige"
                        oWindow.ShowDialog()
                        oWindow.Dispose()
                    Case "ER"
                        Dim oER = New GBO.ER
                        Dim oER_Args As ER_Args
                        Dim oWindow As FormWindow
                        Dim oER_DTL As Er_DTL
                        ' ER records are found by the contract number together with the ER
                        ' position number stored on the case.
                        oER = oER.Read_ER(oGFALL_VTL._GFwvertragsnr, oGFALL_VTL._GFerposnr)
                        oER_Args = New ER_Args(oER)
                        oWindow = New FormWindow
                        oER_DTL = New Er_DTL
                        oER_DTL.ER_DTL_show("", oER_Args, oER.ERprojektnr, oER.ERwvnr, "", "", "", Nothing)
                        oWindow.Controls.Add(oER_DTL)
                        oWindow.Text = "   Ändern"
                        If gSec = "1" Then oWindow.Text = "   Anzeige"
                        oWindow.ShowDialog()
                        oWindow.Dispose()
                    ' Both codes "MNG" and "MG" lead to the defect record.
                    Case "MNG", "MG"
                        Dim oMAENGEL = New GBO.MAENGEL
                        Dim oMAENGEL_Args As MAENGEL_Args
                        Dim oWindow As FormWindow
                        Dim MAENGEL_DTL As MAENGEL_DTL
                        oMAENGEL = oMAENGEL.Read_MAENGEL(oGFALL_VTL._GFmangelid)
                        oMAENGEL_Args = New MAENGEL_Args(oMAENGEL)
                        oWindow = New FormWindow
                        MAENGEL_DTL = New MAENGEL_DTL
                        MAENGEL_DTL.MAENGEL_DTL_show("", oMAENGEL_Args, oMAENGEL.MNGprojektnr, oMAENGEL.MNGeinheitennr)
                        oWindow.Controls.Add(MAENGEL_DTL)
                        oWindow.Text = "   Ändern"
                        If gSec = "1" Then oWindow.Text = "   Anzeige"
                        oWindow.ShowDialog()
                        oWindow.Dispose()
                End Select
                ' The cursor is restored after any branch, including a link code without a form.
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' The grid fires this after DoubleClickCell; the flag is used once and reset, so only a
    ''' double-click outside the icon cells opens the editor.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        If DocumentClick Then
            DocumentClick = False
            Exit Sub
        End If
        ' Unlike the toolbar path there is no gSec check here, so the editor opens at any level,
        ' titled "Anzeige" when gSec is "1".
        Update_Record("UPD")
        UltraGrid1.Selected.Rows.Clear()
    End Sub

    ''' <summary>
    ''' The layout is loaded from the user's own file first and otherwise from the shared config
    ''' default; the toolbar is loaded the same way. The settings after that are applied on top of
    ''' the loaded layout.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim lConfigFile As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim lUserFile As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        If VELLENIA.syFunktionen.FileExists(lUserFile) Then
            UltraGrid1.DisplayLayout.LoadFromXml(lUserFile)
        Else
            If VELLENIA.syFunktionen.FileExists(lConfigFile) Then UltraGrid1.DisplayLayout.LoadFromXml(lConfigFile)
        End If

        Dim xConfigFile As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        Dim xUserFile As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        If VELLENIA.syFunktionen.FileExists(xUserFile) Then
            Toolbar.LoadFromXml(xUserFile)
        Else
            If VELLENIA.syFunktionen.FileExists(xConfigFile) Then Toolbar.LoadFromXml(xConfigFile)
        End If

        ' App-wide appearances are applied after loading, so they replace any appearance stored in
        ' the layout files.
        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader

        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

        ' Remarks are single-line by default, and multi-line only when option PARSY4.x5 is "J".
        UltraGrid1.DisplayLayout.Bands(0).Columns("Bemerkungen").CellMultiLine = DefaultableBoolean.False

        ' Enables the filter dialog through icons in the column headers.
        Dim filterProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
        e.Layout.Override.FilterUIProvider = filterProvider
        e.Layout.Override.FilterUIType = FilterUIType.HeaderIcons

        With UltraGrid1.DisplayLayout.Bands(0)
            ' With option PARSY3.x6 set to "N", Klasse is hidden and cannot be brought back
            ' through the column chooser.
            If GBO.Programmoptionen.PARSY3.x6 = "N" Then
                .Columns("Klasse").Hidden = True
                .Columns("Klasse").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            End If

            If GBO.Programmoptionen.PARSY4.x5 = "J" Then
                .Columns("Bemerkungen").CellMultiLine = DefaultableBoolean.True
            End If

            ' The Docs setup runs only while its cells are still editable, that is, when no loaded
            ' layout has already set NoEdit. Once saved, the user's own Docs width and visibility
            ' are kept. By default the column is a hidden fixed 25-pixel icon column without
            ' caption or filter.
            If .Columns("Docs").CellActivation <> Activation.NoEdit Then
                .Columns("Docs").CellActivation = Activation.NoEdit
                .Columns("Docs").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("Docs").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("Docs").AllowRowFiltering = DefaultableBoolean.False
                .Columns("Docs").ColumnChooserCaption = "Anlagen"
                .Columns("Docs").Header.Caption = ""
                .Columns("Docs").Width = 25
                .Columns("Docs").MinWidth = 25
                .Columns("Docs").MaxWidth = 25
                .Columns("Docs").Hidden = True
            End If

            ' Einheit and Projektbezeichnung use the same pattern: read-only and hidden unless a
            ' loaded layout already set them.
            If .Columns("Einheit").CellActivation <> Activation.NoEdit Then
                .Columns("Einheit").CellActivation = Activation.NoEdit
                .Columns("Einheit").Hidden = True
            End If

            If .Columns("Projektbezeichnung").CellActivation <> Activation.NoEdit Then
                .Columns("Projektbezeichnung").CellActivation = Activation.NoEdit
                .Columns("Projektbezeichnung").Hidden = True
            End If
        End With

    End Sub

    Private Sub UltraGrid1_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Klasse text comes from a code lookup, so each row's cell is made read-only.
        e.Row.Cells("Klasse").Activation = Activation.NoEdit
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        ' Each column move saves the layout to the user's own file, which then wins over the
        ' config default in InitializeLayout.
        Dim lUserFile As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(lUserFile, CType(276, PropertyCategories))
    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        ' Toolbar changes are saved per user and restored in InitializeLayout.
        Dim xUserFile As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(xUserFile, True)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F4 opens the picker of whichever box has focus: the project box or the unit box. The key
        ' is still passed on to the base class.
        If keyData = Keys.F4 Then
            If Txtprojektnr.Focused Then Txtprojektnr_EditorButtonClick("", Nothing)
            If txtEINHEITENNR.Focused Then txtEINHEITENNR_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtBEZ_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBEZ.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtBEZ.SelectAll()
            ' Enter reloads with the current header boxes; the project text is converted to the
            ' Long parameter, and the Leave and KeyDown handlers keep it at "0" instead of empty.
            Gfall_vtl_LST_GFVadnr_show(lParm, lGFVadnr, Txtprojektnr.Text, CDate(selGFdatum.Value), txtBEZ.Text, txtEINHEITENNR.Value)
        End If
    End Sub

    ''' <summary>
    ''' An empty or zero project box is normalised to 0 before the picker opens. The picker is read
    ''' right after it is created, and an empty ErgPJname means nothing was chosen and nothing
    ''' reloads.
    ''' </summary>
    Private Sub Txtprojektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles Txtprojektnr.EditorButtonClick
        Dim ErgPJ As String
        If Trim(Txtprojektnr.Text) = "" Or Trim(Txtprojektnr.Text) = "0" Then
            Txtprojektnr.Text = "0"
            Txtprojektnr.Value = 0
        End If
        ' The mouse position is stored globally for the picker that is created next.
        VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y
        Dim oFrmP = New Projekt_SEL_PJname_show
        ErgPJ = oFrmP.ErgPJname
        If Len(ErgPJ) = 0 Then Exit Sub
        Txtprojektnr.SelectAll()
        Txtprojektnr.Text = oFrmP.ErgPJprojektnr
        txtPJNAME.Text = oFrmP.ErgPJname
        ' A chosen project sets its number and name in the boxes and reloads at once.
        Gfall_vtl_LST_GFVadnr_show(lParm, lGFVadnr, Txtprojektnr.Text, CDate(selGFdatum.Value), txtBEZ.Text, txtEINHEITENNR.Value)
    End Sub

    ''' <summary>
    ''' The box is normalised to 0 on every key. On Enter, a positive number is checked through its
    ''' project name: an unknown number shows a message and does not reload, and 0 shows "(alle)"
    ''' and reloads for every project.
    ''' </summary>
    Private Sub Txtprojektnr_KeyDown(sender As Object, e As KeyEventArgs) Handles Txtprojektnr.KeyDown
        Dim xPJname As String
        If Trim(Txtprojektnr.Text) = "" Or Trim(Txtprojektnr.Text) = "0" Then
            Txtprojektnr.Text = "0"
            Txtprojektnr.Value = 0
        End If
        If e.KeyCode = Keys.Enter Then
            Txtprojektnr.SelectAll()
            If Txtprojektnr.Value > 0 Then
                xPJname = GBO.PROJEKT.GetF_PJname(CLng(Txtprojektnr.Value))
                txtPJNAME.Text = xPJname
                If txtPJNAME.Text = "" Then
                    MsgBox("Projektnummer ungültig", MsgBoxStyle.Exclamation, "Auswahl Projekt")
                    Exit Sub
                End If
            Else
                txtPJNAME.Text = "(alle)"
            End If

            Gfall_vtl_LST_GFVadnr_show(lParm, lGFVadnr, Txtprojektnr.Text, CDate(selGFdatum.Value), txtBEZ.Text, txtEINHEITENNR.Value)
        End If
    End Sub

    Private Sub Txtprojektnr_Leave(sender As Object, e As EventArgs) Handles Txtprojektnr.Leave
        ' Leaving an empty project box writes "0", so later conversions of its text to Long get a
        ' number.
        If Trim(Txtprojektnr.Text) = "" Or Trim(Txtprojektnr.Text) = "0" Then
            Txtprojektnr.Text = "0"
            Txtprojektnr.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' The picker needs the project from the last load (lProjektnr), not the text in the box. A
    ''' chosen unit only sets an Equals filter on the Einheit column, so the rows are filtered in
    ''' the grid and the database is not queried again.
    ''' </summary>
    Private Sub txtEINHEITENNR_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) Handles txtEINHEITENNR.EditorButtonClick
        If lProjektnr = 0 Then
            MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.OkOnly, "Einheit auswählen")
            Exit Sub
        End If
        VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y
        Dim oTOP As New Top_SEL_TOPprojektnr_show(lProjektnr, "", "")
        If Len(oTOP.ErgTOPeinheitennr) = 0 Then Exit Sub
        txtEINHEITENNR.Text = oTOP.ErgTOPeinheitennr
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Einheit").FilterConditions.Clear()
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Einheit").FilterConditions.Add(FilterComparisionOperator.Equals, txtEINHEITENNR.Value)
    End Sub

    Private Sub txtEINHEITENNR_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEINHEITENNR.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtEINHEITENNR.SelectAll()
            ' Enter replaces the Einheit filter; an empty box just removes it and shows every
            ' unit.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Einheit").FilterConditions.Clear()
            If txtEINHEITENNR.Value <> Nothing Then UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Einheit").FilterConditions.Add(FilterComparisionOperator.Equals, txtEINHEITENNR.Value)
        End If
    End Sub

    Private Sub txtEINHEITENNR_GotFocus(sender As Object, e As EventArgs) Handles txtEINHEITENNR.GotFocus
        txtEINHEITENNR.SelectAll()
    End Sub

    Private Sub selGFdatum_KeyDown(sender As Object, e As KeyEventArgs) Handles selGFdatum.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Confirming a date in the header picker reloads from that date.
            Gfall_vtl_LST_GFVadnr_show(lParm, lGFVadnr, Txtprojektnr.Text, CDate(selGFdatum.Value), txtBEZ.Text, txtEINHEITENNR.Value)
        End If
    End Sub

    Private Sub selGFdatum_AfterCloseUp(sender As Object, e As EventArgs) Handles selGFdatum.AfterCloseUp
        Gfall_vtl_LST_GFVadnr_show(lParm, lGFVadnr, Txtprojektnr.Text, CDate(selGFdatum.Value), txtBEZ.Text, txtEINHEITENNR.Value)
    End Sub

    Private Sub selGFdatumTool_KeyDown(sender As Object, e As KeyEventArgs) Handles selGFdatumTool.KeyDown
        If e.KeyCode = Keys.Enter Then
            selGFdatumTool.Value = selGFdatumTool.Value
            ' In toolbar mode the show method copies selGFdatumTool into selGFdatum before reading
            ' it, so the tool's date is the one used even though selGFdatum.Value is passed here.
            Gfall_vtl_LST_GFVadnr_show(lParm, lGFVadnr, Txtprojektnr.Text, CDate(selGFdatum.Value), txtBEZ.Text, txtEINHEITENNR.Value)
        End If
    End Sub

    Private Sub selGFdatumTool_AfterCloseUp(sender As Object, e As EventArgs) Handles selGFdatumTool.AfterCloseUp
        selGFdatumTool.Value = selGFdatumTool.Value
        Gfall_vtl_LST_GFVadnr_show(lParm, lGFVadnr, Txtprojektnr.Text, CDate(selGFdatum.Value), txtBEZ.Text, txtEINHEITENNR.Value)
    End Sub

    Private Sub Txtprojektnr_GotFocus(sender As Object, e As EventArgs) Handles Txtprojektnr.GotFocus
        Txtprojektnr.SelectAll()
    End Sub

    Private Sub selGFdatum_GotFocus(sender As Object, e As EventArgs) Handles selGFdatum.GotFocus
        selGFdatum.SelectAll()
    End Sub

    Private Sub txtBEZ_GotFocus(sender As Object, e As EventArgs) Handles txtBEZ.GotFocus
        txtBEZ.SelectAll()
    End Sub

    Private Sub CHKdokumente_CheckedChanged(sender As Object, e As EventArgs) Handles CHKdokumente.CheckedChanged
        ' Checked: hides rows whose AppLink cell is DBNull, that is, rows without a link icon.
        ' Unchecked: removes every AppLink condition.
        If CHKdokumente.Checked Then
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("AppLink").FilterConditions.Add(FilterComparisionOperator.NotEquals, Nothing)
        Else
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("AppLink").FilterConditions.Clear()
        End If
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Excel cells use the same format string the grid column uses.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' The workbook uses the invariant culture, so number and date handling do not depend on
        ' the user's regional settings.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Icon columns are skipped in the export.
        If e.GridColumn.DataType.Name = "Bitmap" Then e.Cancel = True
    End Sub

    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        ' Boolean cells such as Kopieeintrag are written as an empty string for False and "x" for
        ' True.
        If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value IsNot Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
        End If
    End Sub

    ''' <summary>
    ''' "UPD" opens the case behind the active row. "NEW" first inserts a new case, its link to the
    ''' current address, and possibly a copy link to the firm address, then opens that case. Both
    ''' modes end in the same modal GFALL_DTL editor, with follow-up steps chosen by gCmdRC.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim I As Long
        Dim I2 As Long
        Dim oGFALL_VTL = New GBO.GFALL_VTL
        Dim oGFALL = New GBO.GFALL
        Dim xGFALL_VTL = New GBO.GFALL_VTL
        Dim oADRESSE = New GBO.ADRESSE
        Dim oGFALL_Args As GFALL_Args
        Dim AppWindow As FormWindow
        Dim GFALL_DTL As GFALL_DTL

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            I = UltraGrid1.ActiveRow.ListIndex + 1
            oGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(I)
            I = oGFALL_VTL.GFVgfnummer
        Else
            If lGFVadnr = 0 Then
                MsgBox("Zuerst muß eine Adresse ausgewählt werden", MsgBoxStyle.Critical, "Neuer Geschäftsfall")
                Exit Sub
            End If

            oGFALL.GFgfnummer = GetNewRecordID("GF")
            ' Without a project filter the new case goes to the global current project.
            If lProjektnr <> 0 Then oGFALL.GFprojektnr = lProjektnr Else oGFALL.GFprojektnr = VELLENIA.syKonstanten.gProjektnr
            oGFALL.GFeinheitennr = lEinheitennr
            oGFALL.Insert_GFALL(oGFALL)

            xGFALL_VTL.GFVgfnummer = oGFALL.GFgfnummer
            oADRESSE = oADRESSE.Read_ADRESSE(lGFVadnr, False)
            ' Runs the ADdsgvo_Check on the address before its data is copied into the link row.
            GBO.A_BO.ADdsgvo_Check(oADRESSE, False)
            xGFALL_VTL.GFVzuskennz = oADRESSE.ADzuskennz
            xGFALL_VTL.GFVadnr = oADRESSE.ADadnr
            xGFALL_VTL.GFVsort = oADRESSE.ADsube
            xGFALL_VTL.Insert_GFALL_VTL(xGFALL_VTL)

            ' Same firm-copy rule as in Notiz: an extra GFVkopie link to ADfadnr, inserted without
            ' checks.
            If VELLENIA.syKonstanten.gKopieVtlFirma Or (oADRESSE.ADfadnr > 0 And oADRESSE._ADadtype <> "F") Then
                If (oADRESSE.ADadtype <> "F" And oADRESSE.ADzuskennz <> "P" And oADRESSE.ADfadnr <> 0) Or (oADRESSE.ADfadnr > 0 And oADRESSE._ADadtype <> "F") Then
                    Dim oGFALL_VTL2 = New GBO.GFALL_VTL
                    oGFALL_VTL2.GFVgfnummer = oGFALL.GFgfnummer
                    oGFALL_VTL2.GFVadnr = oADRESSE.ADfadnr
                    oGFALL_VTL2.GFVsort = xGFALL_VTL.GFVsort
                    oGFALL_VTL2.GFVkopie = True
                    oGFALL_VTL2.Insert_GFALL_VTL_nocheck(oGFALL_VTL2)
                End If
            End If
            I = oGFALL.GFgfnummer
            I2 = lGFVadnr
        End If
        oGFALL = oGFALL.Read_GFALL(I)
        oGFALL_Args = New GFALL_Args(oGFALL)
        AppWindow = New FormWindow
        GFALL_DTL = New GFALL_DTL
        GFALL_DTL.GFALL_DTL_show("", oGFALL_Args, True)
        AppWindow.Controls.Add(GFALL_DTL)
        If nModus = "NEW" Then AppWindow.Text = "   Neuanlage"
        If nModus = "UPD" Then AppWindow.Text = "   Ändern"
        If gSec = "1" Then AppWindow.Text = "   Anzeige"
        AppWindow.ShowDialog()
        AppWindow.Dispose()

        ' "exit" deletes only a case created in this call; leaving an existing case with "exit"
        ' keeps it.
        If VELLENIA.syKonstanten.gCmdRC = "exit" And nModus = "NEW" Then
            Geschäftsfall_löschen(I, 0)
        End If
        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            Gfall_vtl_LST_GFVadnr_show(lParm, lGFVadnr, lProjektnr, lGFdatum, lBemerkung, lEinheitennr)
        End If

        ' A document set by the editor is opened for viewing whatever gCmdRC was.
        If GFALL_DTL.GFdokument <> "" Then
            Me.Cursor = Cursors.WaitCursor
            VELLENIA.syFunktionen.P_OpenFile(GFALL_DTL.GFdokument, "VIEW")
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Deletes one link of a case to the address. The case itself is deleted only when no non-copy
    ''' link is left. Cases with GFgfvorlagenr -1 came from an application and are refused, and with
    ''' PARSY1.x1 "J" only the link's creator may delete it.
    ''' </summary>
    Private Sub Delete_Record()
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL_VTL")
            Exit Sub
        End If
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim I As Long
        I = UltraGrid1.ActiveRow.ListIndex + 1
        Dim oGFALL_VTL = New GBO.GFALL_VTL
        oGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(I)
        Dim oGFALL = New GBO.GFALL
        oGFALL = oGFALL.Read_GFALL(oGFALL_VTL.GFVgfnummer)
        If Not oGFALL Is Nothing Then
            If oGFALL.GFgfvorlagenr = -1 Then
                MsgBox("Geschäftsfall aus Anwendung kann nur durch Anwendung gelöscht werden", MsgBoxStyle.Information, "Geschäftsfall löschen")
                Exit Sub
            End If
        End If

        If GBO.Programmoptionen.PARSY1.x1 = "J" And oGFALL_VTL.GFVeruser <> VELLENIA.syKonstanten.gWinUser Then
            MsgBox("Eintrag kann nur vom Ersteller gelöscht werden", MsgBoxStyle.Information, "Geschäftsfall löschen")
            Exit Sub
        End If

        VELLENIA.syKonstanten.rC = MsgBox("Geschäftsfall » " & oGFALL_VTL.GFVgfnummer & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If VELLENIA.syKonstanten.rC = vbYes Then
            ' The link row goes first, so the query below sees only the links that remain.
            oGFALL_VTL.Delete_GFALL_VTL(oGFALL_VTL)

            Dim cmd As OleDb.OleDbCommand
            Dim reader As OleDb.OleDbDataReader
            ' Only links with GFVkopie = 0 count; a case kept alive only by firm copy links is
            ' deleted as well.
            Dim sqlstr = "SELECT * FROM GFALL_VTL where GFVgfnummer = ? AND GFVkopie = 0"
            cmd = New OleDb.OleDbCommand(sqlstr, VELLENIA.syKonstanten.gCnn)
            cmd.Parameters.AddWithValue("GFVgfnummer", oGFALL_VTL.GFVgfnummer)
            reader = cmd.ExecuteReader()
            Dim xGFALL_VTL_child As Boolean = reader.HasRows
            reader.Close()
            If Not xGFALL_VTL_child Then
                ' The case's GFgfvorlagenr is passed to Geschäftsfall_löschen, where Update_Record
                ' and Copy_Record pass 0.
                Geschäftsfall_löschen(oGFALL_VTL.GFVgfnummer, oGFALL_VTL._GFgfvorlagenr)
            End If

            ' Reloads after a confirmed delete; answering No changes nothing.
            Gfall_vtl_LST_GFVadnr_show(lParm, lGFVadnr, lProjektnr, lGFdatum, lBemerkung, lEinheitennr)
        End If
    End Sub

    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Delete removes and Enter edits the active row; with no active row both keys are ignored.
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Delete_Record()
        ElseIf e.KeyCode = Keys.Enter Then
            Update_Record("UPD")
        End If
    End Sub

    ''' <summary>
    ''' Copies the active case through Geschäftsfall_kopieren and opens the copy in the editor.
    ''' "exit" deletes the copy again, and "ok" reloads. Cases with GFgfvorlagenr -1 are not copied.
    ''' </summary>
    Private Sub Copy_Record()
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
            Exit Sub
        End If

        Dim I As Long
        Dim oGFALL_VTL = New GBO.GFALL_VTL
        oGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(UltraGrid1.ActiveRow.ListIndex + 1)

        Dim oGFALL = New GBO.GFALL
        oGFALL = oGFALL.Read_GFALL(oGFALL_VTL.GFVgfnummer)
        If oGFALL.GFgfvorlagenr = -1 Then
            MsgBox("Geschäftsfall aus Anwendung kann nicht kopiert werden", MsgBoxStyle.Information, "Geschäftsfall kopieren")
            Exit Sub
        End If

        '---- Kopie starten
        I = Geschäftsfall_kopieren(oGFALL)
        '---- Geschäftsfall anzeigen
        If I > 0 Then
            ' Geschäftsfall_kopieren returns the new case number; 0 or less means no copy exists
            ' and nothing more happens.
            Dim oGFALL_DTL = New GFALL_DTL
            Me.Cursor = Cursors.Default
            oGFALL = oGFALL.Read_GFALL(I)
            Dim oGFALL_Args = New GFALL_Args(oGFALL)
            Dim AppWindow = New FormWindow
            oGFALL_DTL.GFALL_DTL_show("", oGFALL_Args, False)
            AppWindow.Controls.Add(oGFALL_DTL)
            AppWindow.Text = "   Kopieren"
            AppWindow.ShowDialog()
            AppWindow.Dispose()
            If VELLENIA.syKonstanten.gCmdRC = "exit" Then Geschäftsfall_löschen(I, 0)

            ' A document set in the editor is opened before the reload, and also when the copy was
            ' just deleted through "exit".
            If oGFALL_DTL.GFdokument <> "" Then
                Me.Cursor = Cursors.WaitCursor
                VELLENIA.syFunktionen.P_OpenFile(oGFALL_DTL.GFdokument, "VIEW")
                Me.Cursor = Cursors.Default
            End If

            If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                Gfall_vtl_LST_GFVadnr_show(lParm, lGFVadnr, lProjektnr, lGFdatum, lBemerkung, lEinheitennr)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Collects documents of every selected row into the store-id list and opens one mail dialog
    ''' with them attached. nFormat ("PDF" or "ORIG") is passed to GFdok2Mail for each document.
    ''' With one selected row the subject and unit come from that case; with several rows they are
    ''' left blank.
    ''' </summary>
    Private Sub Send_Document(ByVal nFormat As String)
        If VELLENIA.syFunktionen.CHeckOutlook(False) = False Then Exit Sub
        Dim oGFALL_VTL As New GBO.GFALL_VTL
        Dim oGFALL As New GBO.GFALL
        Dim oMIVILOR As New GBO.MIVILOR
        Dim ii As Long

        Dim xADadnr As New ArrayList
        xADadnr.Add(lGFVadnr)
        Dim xstoreid As New ArrayList
        For Each row As UltraGridRow In UltraGrid1.Selected.Rows
            oGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(row.ListIndex + 1)
            oGFALL = oGFALL.Read_GFALL(oGFALL_VTL.GFVgfnummer)
            ' The main document of a case is added first; GFdok2Mail returns the list with the new
            ' entry added.
            If oGFALL.GFAstoreid <> 0 Then xstoreid = GBO.A_BO.GFdok2Mail(oGFALL.GFAstoreid, nFormat, xstoreid, True, "")

            VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
            VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y

            Dim oSysSToreListe = New GBO.MIVILORListe
            ' Attached documents of the case are listed by store id, and the user picks the ones
            ' to send in the selection dialog.
            oSysSToreListe.Load_MIVILOR_Liste("GF", "", "WHERE DGFgfnummer = " & oGFALL_VTL.GFVgfnummer & " ORDER BY DGFstoreid")
            If oSysSToreListe.Count_MIVILOR > 0 Then
                Dim oFrmDok = New Dokumente_auswählen_show(oSysSToreListe, 0, "")
                ' "exit" from the selection dialog cancels the whole send, including documents
                ' already collected for earlier rows.
                If VELLENIA.syKonstanten.gCmdRC = "exit" Then Exit Sub
                Dim xMax As Long = oFrmDok.xST.Count
                ' xST is 0-based, so position ii - 1 is read for ii from 1 to its count.
                For ii = 1 To xMax
                    xstoreid = GBO.A_BO.GFdok2Mail(oFrmDok.xST(ii - 1).ststoreid, nFormat, xstoreid, True, "")
                Next
            End If
        Next
        ' No mail opens when neither main nor attached documents were collected.
        If xstoreid.Count = 0 Then
            MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Dokumente senden")
        Else

            Dim oWindow As New FormWindow
            Dim eMailversand As New eMailversand
            If UltraGrid1.Selected.Rows.Count = 1 Then
                ' oGFALL holds the case read last in the loop, which is the only selected case
                ' when one row is selected.
                eMailversand.eMailversand_show(Me, "MAILWL", oGFALL.GFprojektnr, xADadnr, Nothing, xstoreid, oGFALL.GFbezeichnung, "MG:0", "", Nothing, 0, oGFALL.GFeinheitennr, Nothing)
            Else
                eMailversand.eMailversand_show(Me, "MAILWL", oGFALL.GFprojektnr, xADadnr, Nothing, xstoreid, "", "MG:0", "", Nothing, 0, "", Nothing)
            End If
            oWindow.Controls.Add(eMailversand)
            oWindow.Text = "   Mailversand"
            oWindow.BringToFront()
            oWindow.ShowDialog()
            oWindow.Dispose()

        End If

    End Sub

    Private Sub Gfall_vtl_LST_GFVadnr_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter
        ' Accepts ordinary file lists, and also virtual files that come only with a
        ' FileGroupDescriptor; everything else is refused. The second and third branches give the
        ' same Copy effect.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.Copy _
         Else If e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then e.Effect = DragDropEffects.Copy _
         Else If e.Data.GetDataPresent("FileGroupDescriptor") Then e.Effect = DragDropEffects.Copy _
         Else e.Effect = DragDropEffects.None
    End Sub

    Private Sub Gfall_vtl_LST_GFVadnr_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop
        Try
            If lGFVadnr = 0 Then
                MsgBox("Zuerst muß eine Adresse ausgewählt werden", MsgBoxStyle.Critical, "Neuer Geschäftsfall")
                Exit Sub
            End If
            ' GFALL_DragDrop does the import from the dropped data for the current address and
            ' project and leaves its result in gCmdRC; "ok" reloads the grid.
            Dim xMsgs As New GFALL_DragDrop(e, lGFVadnr, lProjektnr, 0, 0)
            If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                Gfall_vtl_LST_GFVadnr_show(lParm, lGFVadnr, lProjektnr, lGFdatum, lBemerkung, lEinheitennr)
            End If
        Catch ex As Exception
            ' Only the message is shown; the grid is not reloaded after a failure.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Neuer Geschäftsfall")
        End Try
    End Sub


    Private Sub UltraGrid1_SelectionDrag(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles UltraGrid1.SelectionDrag
        ' Let's start a drag from the selected rows...
        Dim i As Long
        ' Dragging selected rows out of the grid hands over the files of their main documents and
        ' attachments as a file drop, and also puts the selected rows into the data object.
        If UltraGrid1.Selected.Rows.Count > 0 Then
            Dim xDataObject As New DataObject
            Dim xFileName As New ArrayList
            Dim oGFALL_VTL As New GBO.GFALL_VTL
            Dim oGFALL As New GBO.GFALL
            For Each row As UltraGridRow In UltraGrid1.Selected.Rows
                oGFALL_VTL = mGFALL_VTLListe.Get_GFALL_VTL(row.ListIndex + 1)
                oGFALL = oGFALL.Read_GFALL(oGFALL_VTL.GFVgfnummer)
                If oGFALL.GFAstoreid <> 0 Then
                    Dim oMIVILOR = New GBO.MIVILOR
                    oMIVILOR = oMIVILOR.Read_MIVILOR(oGFALL.GFAstoreid)
                    ' Stored file names are relative; gFilePath is put in front and the result is
                    ' passed through xFilePath to get a path for the drop.
                    xFileName.Add(VELLENIA.syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & oMIVILOR.STfilename))
                    OutDrag = True
                End If
                Dim oSysSToreListe2 = New GBO.MIVILORListe
                oSysSToreListe2.Load_MIVILOR_Liste("GF", "", "WHERE DGFgfnummer = " & oGFALL_VTL.GFVgfnummer & " ORDER BY DGFstoreid")
                If oSysSToreListe2.Count_MIVILOR > 0 Then
                    For i = 1 To oSysSToreListe2.Count_MIVILOR
                        xFileName.Add(VELLENIA.syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & oSysSToreListe2.Get_MIVILOR(i).STfilename))
                        OutDrag = True
                    Next
                End If
            Next
            ' Without any file the drag does not start.
            If OutDrag Then
                ' A FileDrop must be a String array, so the ArrayList is converted first.
                xDataObject.SetData(DataFormats.FileDrop, DirectCast(xFileName.ToArray(GetType(String)), String()))
                xDataObject.SetData(UltraGrid1.Selected.Rows)
                ' DoDragDrop returns only after the drop ends or is cancelled, so the flag reset
                ' and the reload below run afterwards.
                UltraGrid1.DoDragDrop(xDataObject, DragDropEffects.Copy)
                OutDrag = False
                Gfall_vtl_LST_GFVadnr_show(lParm, lGFVadnr, lProjektnr, lGFdatum, lBemerkung, lEinheitennr)
            End If
        End If
    End Sub

End Class
