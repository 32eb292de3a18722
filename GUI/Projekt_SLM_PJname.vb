' Shows a pick list of projects and lets the user choose between one and eight of them. Show_
' loads every project whose PJloek is not '*' into mPROJEKTListe and copies each into a row of the
' DataTable dT bound to Ultragrid1. The grid layout is restored from a per-user file or a default
' file, and is saved again when a column is moved. Double-click, Enter or cmdSelect all lead to
' Select_Record, which maps the chosen grid rows back to the PROJEKT objects in ergPJliste and
' closes the parent. cmdExit instead sets gCmdRC to "exit" and clears the result fields.
Imports VELLENIA
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten

Imports GBO
Imports GBO.A_BO
Imports GBO.VB_BO


Imports System.Math
Imports Microsoft.VisualBasic

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars

Imports Infragistics.Win.Misc
Imports Infragistics.Win.SupportDialogs.FilterUIProvider
Imports OleDb


Public Class Projekt_SLM_PJname
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Positions in this list are 1-based and match the 0-based rows of dT, because both are filled
    ''' in the same loop; Select_Record depends on this.
    ''' </summary>
    Public mPROJEKTListe As New PROJEKTListe
    ''' <summary>
    ''' The cancel path resets these result fields to 0 or "".
    ''' </summary>
    Public ErgPJprojektnr As Long
    Public ErgPJprojektcode As String
    Public ErgPJname As String
    Public ErgPJprojektnrDok As Long

    ''' <summary>
    ''' Holds the PROJEKT objects chosen in Select_Record and is left empty when a selection is
    ''' rejected.
    ''' </summary>
    Public ergPJliste As New ArrayList

    Private lPJname As String
    Private gSec As String
    Private dT As New DataTable


    Public Sub Projekt_SLM_PJname_show(ByVal nanfang As String)

        lPJname = nanfang
        On Error GoTo L0

        ' Sicherheitsstruktur
        gSec = GetSecurity(gWinUser, "PROJEKT") '----------------------------die gruppe der Form
        If gSec = "0" Then
            gSec = "1" '"1"vorläufig
            '---solange diese funktion noch in bearbeitung ist
        End If

        ' Clear removes only the rows, so a repeated call refills the grid without adding the
        ' columns a second time.
        dT.Clear()

        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Bereich", GetType(String))
            dT.Columns.Add("Projekt", GetType(Long))
            dT.Columns.Add("Projektcode", GetType(String))
            dT.Columns.Add("Bezeichnung", GetType(String))
            dT.Columns.Add("Status", GetType(String))
            dT.Columns.Add("aktiv", GetType(String))
        End If

        gSQLlimit = ""
        gSQLwhere = "WHERE PJloek <> '*'"
        ' --- Daten in die verkn.Liste einlesen , steuern mit der SQL
        mPROJEKTListe.Load_PROJEKT_Liste(gSQLlimit, gSQLwhere, False, False)

        Dim lcount As Integer
        ' Item lcount becomes row lcount - 1 of dT, so list item 1 is grid row 0.
        For lcount = 1 To mPROJEKTListe.Count_PROJEKT

            ' ALLE --- verknüpfte Liste aufbauen und die ausgabe  convertieren
            Dim mD As New PROJEKT
            mD = mPROJEKTListe.Get_PROJEKT(lcount)
            Dim NewRow = dT.NewRow

            NewRow("Bereich") = A_BO.LadeCodebezeichnung("BEREICH", mD.PJbereich, "A")
            NewRow("Projekt") = mD.PJprojektnr
            NewRow("Projektcode") = mD.PJkurzzeichen
            NewRow("Bezeichnung") = mD.PJname
            NewRow("Status") = A_BO.LadeCodebezeichnung("PROJEKTSTATUS", mD.PJprojektstatus, "A")
            ' The value in this column drives the default filter set in InitializeLayout.
            NewRow("aktiv") = A_BO.LadeCodebezeichnung_2("PROJEKTSTATUS", mD.PJprojektstatus, "A")
            dT.Rows.Add(NewRow)
        Next

        Ultragrid1.DataSource = dT

        ' With an empty list no row is activated, and the Enter key is then ignored in KeyDown.
        If Ultragrid1.Rows.Count > 0 Then
            Ultragrid1.ActiveRow = Ultragrid1.Rows(0)
        End If

        Exit Sub
L0:
        ' Any error during loading ends up here with its number and description, and the grid may
        ' hold only part of the rows.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in PROJEKT_LST_show")
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Ultragrid1.DoubleClickRow

        Select_Record()

    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Ultragrid1.InitializeLayout

        'Layout wiederherstellen

        Dim retlayout As String = gPath & "\config\" & "Projekt_SLM_PJname.layout"

        Dim userlayout As String = gUserApplPath & "\Projekt_SLM_PJname.layout"

        ' A saved user layout takes precedence over the default in the config folder; if neither
        ' exists, the grid keeps its built-in layout.
        If FileExists(userlayout) = True Then
            Ultragrid1.DisplayLayout.LoadFromXml(userlayout)
        ElseIf FileExists(retlayout) = True Then
            ' Default Layout aus dem program geladen wenn kein useLayout vorhanden
            Ultragrid1.DisplayLayout.LoadFromXml(retlayout)
        End If

        Dim retTlb As String = gPath & "\config\" & "Projekt_SLM_PJname.toolbar"

        Dim userTlb As String = gUserApplPath & "\Projekt_SLM_PJname.toolbar"

        Ultragrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        Ultragrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        Dim dropDown As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider()
        e.Layout.Override.FilterUIProvider = dropDown
        e.Layout.Override.FilterUIType = FilterUIType.HeaderIcons

        ' Filters are cleared first, so a filter stored in a loaded layout does not combine with
        ' the one added next.
        Ultragrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        ' At first the grid shows only rows whose aktiv value equals "N".
        Ultragrid1.DisplayLayout.Bands(0).ColumnFilters("aktiv").FilterConditions.Add(FilterComparisionOperator.Equals, "N")

    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles Ultragrid1.AfterColPosChanged

        ' This writes the same user file that InitializeLayout reads first, so the column order
        ' survives the next opening. Only the listed property categories are saved.
        Dim profile As String = gUserApplPath & "\Projekt_SLM_PJname.layout"

        'Layout speichern
        Me.Ultragrid1.DisplayLayout.SaveAsXml(profile, PropertyCategories.ColScrollRegions Or PropertyCategories.Groups Or PropertyCategories.ValueLists)

    End Sub

    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, _
 ByVal e As System.Windows.Forms.KeyEventArgs) _
  Handles Ultragrid1.KeyDown

        If Me.Ultragrid1.ActiveRow Is Nothing Then Exit Sub

        If e.KeyCode = Keys.Enter Then

            Call Select_Record()

        End If

    End Sub

    Private Sub Ultragrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Ultragrid1.InitializeRow

        e.Row.Cells("aktiv").Appearance.TextHAlign = HAlign.Center

        ' These are column settings, reapplied on each row but taking effect for the whole column.
        e.Row.Cells("aktiv").Column.CellActivation = Activation.NoEdit
        e.Row.Cells("aktiv").Column.Width = 55

        e.Row.Cells("Bereich").Column.CellActivation = Activation.NoEdit

    End Sub

    Private Sub cmdSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSelect.Click

        Call Select_Record()

    End Sub
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click

        ' The caller can read "exit" as a cancel, with every result field empty.
        gCmdRC = "exit"
        ErgPJprojektnr = 0
        ErgPJprojektcode = ""
        ErgPJname = ""
        ErgPJprojektnrDok = 0

        Me.Parent.Dispose()

    End Sub

    Private Sub Select_Record()
        Dim e As New PROJEKT

        'aktive Zeile wenn keine Selected vorhanden
        If Ultragrid1.Selected.Rows.Count = 0 And Not Ultragrid1.ActiveRow Is Nothing Then
            Ultragrid1.Selected.Rows.Add(Ultragrid1.ActiveRow)
        End If

        ' Vorschlagsliste  
        Dim grow As UltraGridRow

        '---------------------------------------------------------------------------
        'Löschen der Liste
        ergPJliste.Clear()

        For Each grow In Ultragrid1.Selected.Rows
            ' ListIndex is the row's 0-based index in the data source, unaffected by sorting or
            ' filtering. For example, ListIndex 4 fetches Get_PROJEKT(5).
            e = mPROJEKTListe.Get_PROJEKT(grow.ListIndex + 1)
            ergPJliste.Add(e)
        Next

        If ergPJliste.Count = 0 Then
            MsgBox("Mindestens 1 Projekt muß ausgewählt werden",
            MsgBoxStyle.Critical, "Projekt auswählen")
            ergPJliste.Clear()
        Else

            ' max. Anzahl 8
            If ergPJliste.Count > 8 Then
                ' For example, nine selected rows trigger this message and clear the list, and the
                ' control stays open so the user can choose again.
                MsgBox("Es können max. 8 Projekte ausgewählt werden",
                MsgBoxStyle.Critical, "Projekt auswählen")
                ergPJliste.Clear()

            Else
                ' One to eight projects are accepted, and ergPJliste is left filled for the caller
                ' to read.
                Me.Parent.Dispose()
            End If

        End If
    End Sub


End Class
