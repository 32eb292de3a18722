' Lets the user move a contract record (WVERTRAG) to another Baulos, Gewerkgruppe and Gewerk
' within the same project, then carry the change over to its ER rows. WVERTRAG_umbuchen_show must
' run first: it stores the record and project, fills the combo boxes and preselects the current
' values. The Gewerk list depends on the project, an optional Baulos and the chosen group, so it
' is reloaded whenever the group is left or its list opens. cmdOK_Click checks the input, writes
' both tables, recalculates the old and the new Gewerk, sets gCmdRC and disposes the parent
' container.
Option Explicit On

Imports VELLENIA.syKonstanten
Imports GBO
Imports GBO.A_BO
Imports GBO.PROJEKT
Imports VELLENIA

Public Class Wvertrag_umbuchen

    ''' <summary>
    ''' Record passed in by the caller; it is not changed after the SQL updates, so it still holds
    ''' the old assignment used for the first recalculation in cmdOK_Click.
    ''' </summary>
    Private mRec As WVERTRAG
    Private gSec As String
    Private lProjektnr As Long
    ''' <summary>
    ''' Project read in WVERTRAG_umbuchen_show; its PJland3 chooses which GEWGRUPPE code table is
    ''' loaded.
    ''' </summary>
    Private rPJ As New PROJEKT
    ''' <summary>
    ''' Public so the caller can read the new assignment after OK; sBaulos stays Nothing when no
    ''' Baulos is selected.
    ''' </summary>
    Public sBaulos As String
    Public sGewgruppe As String
    Public sGewerknr As String

    Public Sub WVERTRAG_umbuchen_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal nProjektnr As Long)

        ' The caller must pass WVERTRAG_Args, because CType fails on any other EventArgs.
        Dim nArgs As WVERTRAG_Args = CType(e, WVERTRAG_Args)
        mRec = nArgs.WVERTRAG_Get
        lProjektnr = nProjektnr

        rPJ = rPJ.Read_PROJEKT(lProjektnr)

        On Error GoTo L0
        WVERTRAG_umbuchen_colors()
        Me.Tag = "NEU"

        xxxWVprojektnr.Value = lProjektnr
        ' The project number is locked, so the move can only happen inside the contract's current
        ' project.
        xxxWVprojektnr.Enabled = False
        xxxWVprojektnr.Appearance = gAppDisabled
        txtPJNAME.Text = GetF_PJname(xxxWVprojektnr.Value)

        xxxWVbaulos.DataSource = LadeBaulose(xxxWVprojektnr.Value)
        xxxWVbaulos.Text = mRec.WVbaulos

        xxxWVgewgruppe.DataSource = LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
        xxxWVgewgruppe.Text = mRec.WVgewgruppe

        ' A record without a Baulos lists the group's Gewerke without a Baulos filter.
        If mRec.WVbaulos = Nothing Then
            xxxWVgewerknr.DataSource = LadeGewerke(CLng(xxxWVprojektnr.Text), Nothing, xxxWVgewgruppe.Text)
        Else
            xxxWVgewerknr.DataSource = LadeGewerke(CLng(xxxWVprojektnr.Text), xxxWVbaulos.Text, xxxWVgewgruppe.Text)
        End If

        xxxWVgewerknr.Text = mRec.WVgewerknr

        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in WVERTRAG_umbuchen_show")

    End Sub

    Private Sub WVERTRAG_umbuchen_colors()

        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient

        grpBottom.Appearance = gAppBottom

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value stays inside a quoted SQL literal, e.g. a'b becomes
    ''' a''b.
    ''' </summary>
    Private Function SqlText(ByVal sValue As String) As String
        'Hochkommas im Wert verdoppeln
        Return Replace(sValue, "'", "''")
    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        Dim sErrMessage As String

        ' Every failed check adds a message, but only the first one sets the focus, because
        ' sErrMessage is still empty only then.
        If Len(xxxWVprojektnr.Text) = 0 Then
            If Len(sErrMessage) = 0 Then
                xxxWVprojektnr.Focus()
            End If
            sErrMessage = sErrMessage & "- Projektnummer fehlt" & vbCrLf
        End If

        If xxxWVgewgruppe.SelectedItem Is Nothing Then
            If Len(sErrMessage) = 0 Then
                xxxWVgewgruppe.Focus()
            End If
            sErrMessage = sErrMessage & "- Gewerkgruppe muss ausgewählt werden" & vbCrLf
        End If
        If xxxWVgewerknr.SelectedItem Is Nothing Then
            If Len(sErrMessage) = 0 Then
                xxxWVgewerknr.Focus()
            End If
            sErrMessage = sErrMessage & "- Gewerknummer muss ausgewählt werden" & vbCrLf
        End If

        If Len(sErrMessage) > 0 Then
            sErrMessage = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & sErrMessage
            MsgBox(sErrMessage, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' Baulos is the one optional field, so an empty choice clears it instead of raising an
        ' error.
        If xxxWVbaulos.SelectedItem Is Nothing Then
            sBaulos = Nothing
        Else
            sBaulos = xxxWVbaulos.SelectedItem.DataValue
        End If
        sGewgruppe = xxxWVgewgruppe.SelectedItem.DataValue
        sGewerknr = xxxWVgewerknr.SelectedItem.DataValue

        ' Both updates use the same three values, and ER rows are matched by ERwvnr, so every
        ' entry of this contract moves along with it.
        RunSQL("UPDATE WVERTRAG set WVbaulos = '" & SqlText(sBaulos) & "', WVgewgruppe = '" & SqlText(sGewgruppe) & "', WVgewerknr = '" & SqlText(sGewerknr) & "' WHERE WVwvnr = " & mRec.WVwvnr, "WVERTRAG")

        'Alle ER neu verknüpfen
        RunSQL("UPDATE ER set ERbaulos = '" & SqlText(sBaulos) & "', ERgewgruppe = '" & SqlText(sGewgruppe) & "', ERgewerknr = '" & SqlText(sGewerknr) & "' WHERE ERwvnr = " & mRec.WVwvnr, "ER")

        ' The old Gewerk is recalculated first, from mRec's unchanged values, and then the new
        ' one, so both totals reflect the move.
        Gewerk_neu_berechnen(mRec.WVprojektnr, mRec.WVbaulos, mRec.WVgewgruppe, mRec.WVgewerknr)
        Gewerk_neu_berechnen(mRec.WVprojektnr, sBaulos, sGewgruppe, sGewerknr)

        ' gCmdRC tells the caller how the dialog ended: "ok" here and "exit" on cancel.
        gCmdRC = "ok"
        Me.Parent.Dispose()

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click

        gCmdRC = "exit"   'Konstanten aus GCON
        Me.Parent.Dispose()

    End Sub

    Private Sub xxxWVprojektnr_ValueChanged(sender As Object, e As EventArgs) Handles xxxWVprojektnr.ValueChanged
        xxxWVbaulos.DataSource = LadeBaulose(xxxWVprojektnr.Value)

    End Sub

    ''' <summary>
    ''' F4 in the project field opens the project search as the editor button does; the key is still
    ''' passed on to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = Keys.F4 Then
            If xxxWVprojektnr.Focused Then
                xxxWVprojektnr_EditorButtonClick("", Nothing)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub xxxWVprojektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles xxxWVprojektnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim objPJSel As New Projekt_SEL_PJname_show
        ' A non-empty name counts as a choice; Len returns a number that is treated as True when
        ' it is not zero.
        If Len(objPJSel.ErgPJname) Then
            xxxWVprojektnr.SelectAll()
            xxxWVprojektnr.Text = objPJSel.ErgPJprojektnr
            txtPJNAME.Text = objPJSel.ErgPJname
        End If

    End Sub

    Private Sub xxxWVprojektnr_KeyDown(sender As Object, e As KeyEventArgs) Handles xxxWVprojektnr.KeyDown
        ' An empty field or "0" is normalized to the value 0 on every key press, before Enter is
        ' handled.
        If Trim(xxxWVprojektnr.Text) = "" Or Trim(xxxWVprojektnr.Text) = "0" Then
            xxxWVprojektnr.Text = "0"
            xxxWVprojektnr.Value = 0
        End If
        If e.KeyCode = Keys.Enter Then
            xxxWVprojektnr.SelectAll()
            txtPJNAME.Text = GetF_PJname(xxxWVprojektnr.Value)
            ' An empty name from GetF_PJname means no project was found for the number entered.
            If txtPJNAME.Text = "" Then
                MsgBox("Projektnummer ungültig", MsgBoxStyle.Exclamation, "Auswahl Projekt")
                Exit Sub
            End If

        End If

    End Sub

    Private Sub xxxWVprojektnr_GotFocus(sender As Object, e As EventArgs) Handles xxxWVprojektnr.GotFocus
        'Damit kann man den gesamten Inhalt des Feldes löschen.
        xxxWVprojektnr.SelectAll()

    End Sub


    Private Sub xxxWVprojektnr_Leave(sender As Object, e As EventArgs) Handles xxxWVprojektnr.Leave

        If Trim(xxxWVprojektnr.Text) = "" Or Trim(xxxWVprojektnr.Text) = "0" Then
            xxxWVprojektnr.Text = "0"
            xxxWVprojektnr.Value = 0
        End If

    End Sub

    ''' <summary>
    ''' Clearing the group also clears the Gewerk; otherwise the list is reloaded for the new group,
    ''' with or without the Baulos filter.
    ''' </summary>
    Private Sub xxxWVgewgruppe_AfterExitEditMode(sender As Object, e As EventArgs) Handles xxxWVgewgruppe.AfterExitEditMode
        If xxxWVgewgruppe.SelectedItem Is Nothing Then
            xxxWVgewerknr.SelectedItem = Nothing
        ElseIf xxxWVbaulos.SelectedItem Is Nothing Then
            xxxWVgewerknr.DataSource = LadeGewerke(CLng(xxxWVprojektnr.Text), Nothing, xxxWVgewgruppe.SelectedItem.DataValue)
        Else
            xxxWVgewerknr.DataSource = LadeGewerke(CLng(xxxWVprojektnr.Text), xxxWVbaulos.Text, xxxWVgewgruppe.SelectedItem.DataValue)
        End If

    End Sub

    ''' <summary>
    ''' The Gewerk list cannot be built without a project and a group, so in that case opening it is
    ''' cancelled and a message is shown.
    ''' </summary>
    Private Sub xxxWVgewerknr_BeforeDropDown(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles xxxWVgewerknr.BeforeDropDown
        Dim sErrMessage As String
        If Len(xxxWVprojektnr.Text) = 0 Then
            If Len(sErrMessage) = 0 Then
                xxxWVprojektnr.Focus()
            End If
            sErrMessage = sErrMessage & "- Projektnummer fehlt" & vbCrLf
        End If

        If xxxWVgewgruppe.SelectedItem Is Nothing Then
            If Len(sErrMessage) = 0 Then
                xxxWVgewgruppe.Focus()
            End If
            sErrMessage = sErrMessage & "- Gewerkgruppe muss ausgewählt werden" & vbCrLf
        End If

        If Len(sErrMessage) > 0 Then
            sErrMessage = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & sErrMessage
            MsgBox(sErrMessage, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            e.Cancel = True
            Exit Sub
        End If

        ' The list is rebuilt each time it opens, so it always matches the current Baulos and
        ' group even if they were changed without leaving edit mode.
        If xxxWVbaulos.SelectedItem Is Nothing Then
            xxxWVgewerknr.DataSource = LadeGewerke(CLng(xxxWVprojektnr.Text), Nothing, xxxWVgewgruppe.SelectedItem.DataValue)
        Else
            xxxWVgewerknr.DataSource = LadeGewerke(CLng(xxxWVprojektnr.Text), xxxWVbaulos.Text, xxxWVgewgruppe.SelectedItem.DataValue)
        End If

    End Sub

    Private Sub xxxWVgewerknr_AfterExitEditMode(sender As Object, e As EventArgs) Handles xxxWVgewerknr.AfterExitEditMode
        'Das Nachstehende wandelt einen eingegebenen Text in die Selektion dieses Textes in der Dropdownliste um
        If xxxWVgewerknr.SelectedItem Is Nothing Then
            ' FindString returns -1 when no entry matches the typed text; the selection is then
            ' cleared, so cmdOK_Click reports the Gewerk as missing.
            If Not xxxWVgewerknr.FindString(xxxWVgewerknr.Value) = -1 Then
                Dim item As Infragistics.Win.ValueListItem =
                    xxxWVgewerknr.Items(xxxWVgewerknr.FindString(xxxWVgewerknr.Value))
                xxxWVgewerknr.SelectedItem = item
            Else
                xxxWVgewerknr.SelectedItem = Nothing
            End If
        End If
    End Sub

End Class
