' Edits one GEWHST record inside a parent container, either as a new entry or as a change to an
' existing one. GEWHST_DTL_show takes the record from the event arguments, reads its project and
' fills the fields, and sets Me.Tag to "NEU" or "UPD". cmdOK_Click reads that tag, validates the
' input and writes the record back. Both buttons set gCmdRC and then dispose of the parent.
Imports VELLENIA.syKonstanten

Public Class GEWHST_DTL

    Private gSec As String
    Private mRec As GBO.GEWHST
    Private rPJ As New GBO.PROJEKT

    Public Sub GEWHST_DTL_show(sender As Object, e As EventArgs)

        On Error GoTo Err_GEWHST_DTL_show

        Call GEWHST_DTL_colors()

        ' *** Berechtigung
        gSec = GBO.A_BO.gUSR.USRbersperrePR
        ' A permission value of "0" leaves before any field is filled, so only the colours are
        ' set. Every other value continues.
        Select Case gSec
            Case "0"    ' *** kein Zugriff 
                Exit Sub
            Case Else
        End Select

        Dim rc As Boolean
        Dim arg As GEWHST_Args

        ' If e is not a GEWHST_Args, the conversion fails at run time and the error handler shows
        ' the message.
        arg = e

        mRec = arg.GEWHST_Get
        ' The project's PJland3 value chooses which GEWGRUPPE code table is loaded into the group
        ' field.
        rPJ = rPJ.Read_PROJEKT(mRec.GWHprojektnr)

        TabControl.Tabs(0).Text = " Änderung " & GBO.Programmoptionen.PARKM9.x3
        ' The mode comes only from the parent's exact caption, including its three leading spaces.
        ' In update mode the group and trade-number fields are locked, so only the description and
        ' amount can change.
        If Me.Parent.Text = "   Neuanlage" Then
            Me.Tag = "NEU"
            txtGWHbezeichnung.Text = ""
            txtGWHbetrag.Value = 0
            txtGWHgewgruppe2.DataSource = GBO.A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
            txtGWHgewgruppe2.Text = Nothing
            txtGWHgewerknr2.Text = Nothing
        Else
            Me.Tag = "UPD"
            txtGWHbezeichnung.Text = mRec.GWHbezeichnung
            txtGWHbetrag.Value = mRec.GWHbetrag
            txtGWHgewgruppe2.DataSource = GBO.A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
            txtGWHgewgruppe2.Text = mRec.GWHgewgruppe2
            txtGWHgewerknr2.Text = mRec.GWHgewerknr2
            txtGWHgewgruppe2.Enabled = False
            txtGWHgewgruppe2.Appearance = gAppDisabled
            txtGWHgewerknr2.Enabled = False
            txtGWHgewerknr2.Appearance = gAppDisabled
        End If

        Exit Sub

Err_GEWHST_DTL_show:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GEWHST_DTL_show")
    End Sub

    Private Sub GEWHST_DTL_colors()

        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        grpBottom.Appearance = gAppBottom

    End Sub

    Private Sub txtGWHgewgruppe_ValueChanged(sender As Object, e As EventArgs) Handles txtGWHgewgruppe2.ValueChanged

        If txtGWHgewgruppe2.SelectedItem Is Nothing Then Exit Sub

        ' In VB, = Nothing is also true for an empty string, so an empty GWHbaulos loads the
        ' trades without a lot filter.
        If mRec.GWHbaulos = Nothing Then
            txtGWHgewerknr2.DataSource = GBO.A_BO.LadeGewerke(mRec.GWHprojektnr, Nothing, txtGWHgewgruppe2.SelectedItem.DataValue)
        Else
            txtGWHgewerknr2.DataSource = GBO.A_BO.LadeGewerke(mRec.GWHprojektnr, mRec.GWHbaulos, txtGWHgewgruppe2.SelectedItem.DataValue)
        End If

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        On Error GoTo Err_GEWHST_cmdOK_Click

        Dim fehler As String
        Dim rc As Boolean


        ' Checks collect messages instead of stopping at the first one. Focus goes to the first
        ' failing field, because fehler is still empty only then. If both description and amount
        ' are empty, the description is focused and both messages are listed.
        If Len(txtGWHbezeichnung.Text) = 0 Then
            If Len(fehler) = 0 Then txtGWHbezeichnung.Focus()         ' *** ersten Fehler fokusieren
            fehler = fehler & "- Eingabe Bezeichnung erforderlich" & vbCrLf
        End If

        If Len(txtGWHbetrag.Text) = 0 Then
            If Len(fehler) = 0 Then txtGWHbetrag.Focus()         ' *** ersten Fehler fokusieren
            fehler = fehler & "- Eingabe Betrag erforderlich" & vbCrLf
        End If

        If Not txtGWHgewgruppe2.SelectedItem Is Nothing And txtGWHgewerknr2.SelectedItem Is Nothing Then
            If Len(fehler) = 0 Then txtGWHgewerknr2.Focus()         ' *** ersten Fehler fokusieren
            fehler = fehler & "- Gewerkposition ist ungültig" & vbCrLf
        ElseIf Not txtGWHgewgruppe2.SelectedItem Is Nothing Then
            Dim rGEW As New GBO.GEWERKE
            rGEW = rGEW.Read_GEWERKE(mRec.GWHprojektnr, mRec.GWHbaulos, txtGWHgewgruppe2.SelectedItem.DataValue, txtGWHgewerknr2.SelectedItem.DataValue)
            If rGEW Is Nothing Then
                If Len(fehler) = 0 Then txtGWHgewgruppe2.Focus()       ' *** ersten Fehler fokusieren
                fehler = fehler & "- Gewerkposition ist ungültig" & vbCrLf
            End If
        End If

        ' When any message was collected, they are shown under a header and nothing is saved.
        If Len(fehler) > 0 Then
            fehler = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & fehler
            MsgBox(fehler, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' Wertübergabe            
        mRec.GWHbezeichnung = txtGWHbezeichnung.Text
        mRec.GWHbetrag = txtGWHbetrag.Value
        ' Group and trade are overwritten only when selected, so otherwise the record keeps its
        ' earlier values.
        If Not txtGWHgewgruppe2.SelectedItem Is Nothing Then
            mRec.GWHgewgruppe2 = txtGWHgewgruppe2.SelectedItem.DataValue
        End If
        If Not txtGWHgewerknr2.SelectedItem Is Nothing Then
            mRec.GWHgewerknr2 = txtGWHgewerknr2.SelectedItem.DataValue
        End If
        mRec.GWHaeda = Now()
        mRec.GWHaeuser = gWinUser

        ' INSERT or UPDATE ausführen
        If Me.Tag = "NEU" Then
            rc = mRec.Insert_GEWHST(mRec)
            If Not rc Then Exit Sub
        Else
            ' An update is done as delete plus insert of the record with the same GWHid.
            Dim rD As New GBO.GEWHST
            rD = rD.Read_GEWHST(mRec.GWHid)
            rD.Delete_GEWHST(rD)
            rc = mRec.Insert_GEWHST(mRec)
            ' If the insert fails, the stored row is written back and the panel stays open.
            If Not rc Then
                rD.Insert_GEWHST(rD)
                Exit Sub
            End If
        End If

        ' The result flag "ok" is set only after a successful insert, just before the container
        ' closes.
        gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub

Err_GEWHST_cmdOK_Click:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GEWHST_cmdOK_Click")

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click

        ' Cancelling sets "exit" and closes without touching the record.
        gCmdRC = "exit"
        Me.Parent.Dispose()

    End Sub

    Private Sub txtGWHid_GotFocus(sender As Object, e As EventArgs) Handles txtGWHid.GotFocus
        ' Selecting all on focus lets typing replace the whole value.
        txtGWHid.SelectAll()
    End Sub

    Private Sub txtGWHbetrag_GotFocus(sender As Object, e As EventArgs) Handles txtGWHbetrag.GotFocus
        txtGWHbetrag.SelectAll()
    End Sub
End Class
