' Creates a numbered run of unit records (GBO.TOPS) for one project in a single step. TOP_NEW_show
' must run first: it loads the project into rPJ, reads the rounding code and the VAT-included flag
' into fields, checks security and fills the controls with defaults. The four ValueChanged
' handlers rebuild the preview text of the unit-number range. The Leave handlers fill empty net
' prices from the gross ones using those fields. cmdOK validates the input, rejects numbers that
' already exist, asks for confirmation, inserts one record per number, then sets gCmdRC and
' disposes the hosting parent.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO.Programmoptionen

Public Class TOP_NEW
    ''' <summary>
    ''' Security level read in TOP_NEW_show; "0" ends the show routine before any control is filled.
    ''' </summary>
    Dim gSec As String
    Dim mRec As GBO.TOPS
    ''' <summary>
    ''' Project record for the form; its PJustproz percentage drives every net-from-gross
    ''' calculation, and until TOP_NEW_show replaces it, it is a fresh empty instance.
    ''' </summary>
    Dim rPJ As New GBO.PROJEKT
    ''' <summary>
    ''' Either "J" (gross includes VAT) or "N"; an empty setting becomes "J". With any other value
    ''' and a nonzero PJustproz, the Leave handlers leave net prices untouched.
    ''' </summary>
    Dim nMwstEnthalten As String
    ''' <summary>
    ''' Passed as the digits argument to MathRound, applied to the price after it has been divided
    ''' by 100.
    ''' </summary>
    Dim nRunden As Integer
    ''' <summary>
    ''' Offset added to the gross price before rounding; positive for codes 10–12 and negative for
    ''' codes 20–22.
    ''' </summary>
    Dim nFaktor As Double

    Public Sub TOP_NEW_show(sender As Object, e As EventArgs, lTOPprojektnr As Long)
        ' Any runtime error jumps to L2, which shows the error number and text; the remaining
        ' setup is skipped.
        On Error GoTo L2

        Call TOP_NEW_colors()

        ' Loaded first so that PJname can be displayed and PJustproz is available to the price
        ' handlers.
        rPJ = rPJ.Read_PROJEKT(lTOPprojektnr)

        ' Werte lesen
        nRunden = PARVK3.z2
        ' Codes 10–12 and 20–22 are remapped to a digit count plus an offset. For example, code 11
        ' gives nRunden 1 and nFaktor 5, so a gross of 120000 with 20 % included becomes (120000 +
        ' 5 − 20000) / 100 = 1000.05, passed to MathRound with 1, then multiplied by 100. Codes 0,
        ' 1, 2 and 4 keep the raw code as the digit count with no offset. Codes 3 and 5–9, and any
        ' unlisted code, keep the raw code and leave nFaktor unchanged.
        Select Case nRunden
            Case 0 ' keine Rundung
                nFaktor = 0
            Case 1 'Euro
                nFaktor = 0
            Case 2 'Cent
                nFaktor = 0
            Case 4
                nFaktor = 0
            Case 12 ' nur Cent'
                nFaktor = 0.5
                nRunden = 2
            Case 11 'rent Euro'
                nFaktor = 5
                nRunden = 1

            Case 10 ' auf 10 Euro'
                nFaktor = 50
                nRunden = 0

            Case 22 ' nur Cent'
                nFaktor = -0.5
                nRunden = 2

            Case 21 'rent Euro'
                nFaktor = -5
                nRunden = 1

            Case 20 ' auf 10 Euro'
                nFaktor = -50
                nRunden = 0

            Case 3 ' auf 0'
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
        End Select



        nMwstEnthalten = PARVK4.x3
        If nMwstEnthalten = "" Then nMwstEnthalten = "J"

        ' Security
        gSec = GBO.A_BO.GetSecurity(gWinUser, "TOP")
        ' Only "0" aborts; "1" and every other value continue the same way.
        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"

            Case Else
        End Select

        With Me
            .TxtTOPprojektnr.Enabled = False
            .TxtTOPprojektnr.Appearance = gAppDisabled

            .TxtTOPprojektnr.Text = lTOPprojektnr

            ' The selected length item's DataValue sets how many digits the unit numbers get; the
            ' numbering starts at 1.
            .xxxLänge.SelectedIndex = 1
            .xxxStart.Value = 1

            ' The first entry of each code table is preselected, so cmdOK's Nothing checks pass
            ' unless the user clears the selection.
            .TxtTOPeinheitenart.DataSource = GBO.A_BO.LadeCodetabelle("EINHEITENART", "A")
            .TxtTOPeinheitenart.SelectedIndex = 0

            .TxtTOPgeschoss.DataSource = GBO.A_BO.LadeCodetabelle("GESCHOSS", "A")
            .TxtTOPgeschoss.SelectedIndex = 0

            ' No building lot is selected initially; cmdOK then stores Nothing as TOPbaulos.
            .txtTOPbaulos.DataSource = GBO.A_BO.LadeBaulose_alle(lTOPprojektnr, False)
            .txtTOPbaulos.Text = Nothing

            .TxtTOPzimmer.Text = 0
            .TxtTOPnutzwert.Text = 0
            .TxtTOPgrundbuchsanteil.Text = 0

            .TxtTOPvkpreisbrutto.Value = 0
            .TxtTOPvkpreisnetto.Value = 0
            .txtTOPvkISTbrutto.Value = 0
            .txtTOPvkISTnetto.Value = 0

            ' Both user fields show the current Windows user, and both date fields stay blank.
            .TxtTOPaeda.Text = vbNullString
            .txtTOPaeuser.Text = gWinUser
            .TxtTOPerda.Text = vbNullString
            .TxtTOPeruser.Text = gWinUser

            .txtPJNAME.Text = rPJ.PJname

        End With

        Exit Sub
L2:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, gMsgBoxHeaderError & "TOP_NEW_show")

    End Sub
    ''' <summary>
    ''' Copies the shared appearance settings onto the header, tab control and bottom group.
    ''' </summary>
    Private Sub TOP_NEW_colors()

        With Me
            .grpHeader.Appearance = gAppHeader
            .TabControl.Appearance = gAppTab
            .TabControl.ActiveTabAppearance = gAppTabActiv
            .TabControl.ClientAreaAppearance = gAppTabClient
            .grpBottom.Appearance = gAppBottom
        End With


    End Sub
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        On Error GoTo L0

        Dim cMsg As String
        Dim i As Long
        ' Substring(1, n) takes n zeros, so n may range from 0 to 4. For example, a DataValue of 3
        ' gives "000", so number 7 with prefix "A" becomes "A007". A larger DataValue throws, and
        ' the error handler at L0 catches it.
        Dim sFormat As String = "00000"

        ' Start Checks

        If xxxStart.Value = 0 Then
            ' Focus moves only for the first failing check, because cMsg is empty only until the
            ' first message is added.
            If Len(cMsg) = 0 Then
                xxxStart.Focus()
            End If
            cMsg = cMsg & "- Startwert für Einheitennummer fehlt" & vbCrLf
        End If
        If xxxAnzahl.Value = 0 Then
            If Len(cMsg) = 0 Then
                xxxAnzahl.Focus()
            End If
            cMsg = cMsg & "- Anzahl Einheiten fehlt" & vbCrLf
        End If
        'Check existing TOPS

        For i = xxxStart.Value To xxxStart.Value + xxxAnzahl.Value - 1
            If GBO.TOPS.Check_TOPS(Me.TxtTOPprojektnr.Value, xxxPrefix.Text & Format(i, sFormat.Substring(1, xxxLänge.SelectedItem.DataValue))) Then
                If Len(cMsg) = 0 Then
                    xxxStart.Focus()
                End If
                cMsg = cMsg & "Einheitennummer " & xxxPrefix.Text & Format(i, sFormat.Substring(1, xxxLänge.SelectedItem.DataValue)) & " bereits vorhanden." & vbCrLf
            End If
        Next

        If TxtTOPeinheitenart.SelectedItem Is Nothing Then
            If Len(cMsg) = 0 Then
                TxtTOPeinheitenart.Focus()
            End If
            cMsg = cMsg & "- Einheitenart ungültig" & vbCrLf
        End If
        If TxtTOPgeschoss.SelectedItem Is Nothing Then
            If Len(cMsg) = 0 Then
                TxtTOPgeschoss.Focus()
            End If
            cMsg = cMsg & "- Geschoss ungültig" & vbCrLf
        End If

        ' All collected errors are shown together, and nothing is written.
        If Len(cMsg) > 0 Then
            cMsg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & cMsg

            MsgBox(cMsg, vbOKOnly, Me.ParentForm.Text)
            Exit Sub
        End If



        ' xxxEinheiten holds the preview built by the ValueChanged handlers, so the confirmation
        ' shows the actual range.
        rC = MsgBox("Sollen " & xxxAnzahl.Value & " Einheiten (" & xxxEinheiten.Text & ") erstellt werden? ", MsgBoxStyle.YesNo, "Einheiten erstellen")
        If rC = vbNo Then Exit Sub

        ' Fallback used only if the net price is still 0. It subtracts PJustproz percent of gross
        ' without nFaktor or rounding and ignores nMwstEnthalten, so 120000 at 20 gives 96000.
        If TxtTOPvkpreisnetto.Value = 0 Then
            TxtTOPvkpreisnetto.Value = (TxtTOPvkpreisbrutto.Value - (TxtTOPvkpreisbrutto.Value * rPJ.PJustproz / 100))
        End If


        ' Every record in the run gets the same attributes and prices; only the unit number
        ' differs.
        For i = xxxStart.Value To xxxStart.Value + xxxAnzahl.Value - 1

            Dim rTOPS As New GBO.TOPS
            rTOPS.TOPprojektnr = TxtTOPprojektnr.Value
            rTOPS.TOPeinheitennr = xxxPrefix.Text & Format(i, sFormat.Substring(1, xxxLänge.SelectedItem.DataValue))

            If txtTOPbaulos.SelectedItem Is Nothing Then
                rTOPS.TOPbaulos = Nothing
            Else
                rTOPS.TOPbaulos = txtTOPbaulos.SelectedItem.DataValue
            End If

            ' The parification value starts out equal to the unit number.
            rTOPS.TOPparifizierung = rTOPS.TOPeinheitennr
            rTOPS.TOPeinheitenart = TxtTOPeinheitenart.SelectedItem.DataValue
            rTOPS.TOPgeschoss = TxtTOPgeschoss.SelectedItem.DataValue
            rTOPS.TOPzimmer = TxtTOPzimmer.Value
            rTOPS.TOPnutzwert = TxtTOPnutzwert.Value
            rTOPS.TOPgrundbuchsanteil = TxtTOPgrundbuchsanteil.Value

            ' Area fields are not on this form and start at zero.
            rTOPS.TOPnutzflaeche = 0
            rTOPS.TOPwohnflaeche = 0
            rTOPS.TOPterasse = 0
            rTOPS.TOPterrbox = 0
            rTOPS.TOPbalkon = 0
            rTOPS.TOPloggia = 0
            rTOPS.TOPgarten = 0
            rTOPS.TOPkellerabteil = 0

            rTOPS.TOPvkpreisbrutto = TxtTOPvkpreisbrutto.Value
            rTOPS.TOPvkpreisnetto = TxtTOPvkpreisnetto.Value
            rTOPS.TOPvkISTbrutto = txtTOPvkISTbrutto.Value
            rTOPS.TOPvkISTnetto = txtTOPvkISTnetto.Value

            rTOPS.TOPwbf = ChkTOPwbf.Checked

            rTOPS.TOPausführung = "0"

            ' A failed insert stops at once; records already inserted remain, no success message
            ' appears, and the form stays open.
            If Not rTOPS.Insert_TOPS(rTOPS) Then Exit Sub

        Next

        MsgBox(xxxAnzahl.Value & " Einheiten (" & xxxEinheiten.Text & ") wurden erstellt.", vbOKOnly, "Einheiten erstellen")

        ' gCmdRC tells the caller that units were created; disposing the parent closes the hosting
        ' container.
        gCmdRC = "ok"
        Me.Parent.Dispose()

        Exit Sub

L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, gMsgBoxHeaderError & "TOP_cmdOK_Click")

    End Sub
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Signals cancellation to the caller; nothing is written.
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub
    ''' <summary>
    ''' This handler and the GotFocus handlers below select the whole content, so typing replaces
    ''' the value instead of appending to it.
    ''' </summary>
    Private Sub txtTOPprojektnr_GotFocus(sender As Object, e As EventArgs) Handles TxtTOPprojektnr.GotFocus
        TxtTOPprojektnr.SelectAll()
    End Sub
    Private Sub txtTOPzimmer_GotFocus(sender As Object, e As EventArgs) Handles TxtTOPzimmer.GotFocus
        TxtTOPzimmer.SelectAll()
    End Sub
    Private Sub txtTOPnutzwert_GotFocus(sender As Object, e As EventArgs) Handles TxtTOPnutzwert.GotFocus
        TxtTOPnutzwert.SelectAll()
    End Sub
    Private Sub txtTOPgrundbuchsanteil_GotFocus(sender As Object, e As EventArgs) Handles TxtTOPgrundbuchsanteil.GotFocus
        TxtTOPgrundbuchsanteil.SelectAll()
    End Sub
    Private Sub txtTOPvkpreisbrutto_GotFocus(sender As Object, e As EventArgs) Handles TxtTOPvkpreisbrutto.GotFocus
        TxtTOPvkpreisbrutto.SelectAll()
    End Sub
    Private Sub txtTOPvkpreisnetto_GotFocus(sender As Object, e As EventArgs) Handles TxtTOPvkpreisnetto.GotFocus
        TxtTOPvkpreisnetto.SelectAll()
    End Sub
    Private Sub txtTOPvkISTbrutto_GotFocus(sender As Object, e As EventArgs) Handles txtTOPvkISTbrutto.GotFocus
        txtTOPvkISTbrutto.SelectAll()
    End Sub
    Private Sub txtTOPvkISTnetto_GotFocus(sender As Object, e As EventArgs) Handles txtTOPvkISTnetto.GotFocus
        txtTOPvkISTnetto.SelectAll()
    End Sub
    Private Sub xxxAnzahl_GotFocus(sender As Object, e As EventArgs) Handles xxxAnzahl.GotFocus
        xxxAnzahl.SelectAll()
    End Sub
    Private Sub xxxStart_GotFocus(sender As Object, e As EventArgs) Handles xxxStart.GotFocus
        xxxStart.SelectAll()
    End Sub
    Private Sub xxxPrefix_GotFocus(sender As Object, e As EventArgs) Handles xxxPrefix.GotFocus
        xxxPrefix.SelectAll()
    End Sub
    ''' <summary>
    ''' Net prices are filled only while they are still 0, so a value the user typed is kept. With
    ''' "J" the VAT contained in gross is removed: 120000 − 120000·20/120 = 100000. With "N"
    ''' PJustproz percent of gross is subtracted: 120000 − 24000 = 96000. Dividing by 100 before
    ''' MathRound and multiplying back moves the rounding position two places left of what nRunden
    ''' alone gives.
    ''' </summary>
    Private Sub TxtTOPvkpreisbrutto_Leave(sender As Object, e As EventArgs) Handles TxtTOPvkpreisbrutto.Leave
        If rPJ.PJustproz <> 0 Then
            If nMwstEnthalten = "J" And TxtTOPvkpreisnetto.Value = 0 Then
                TxtTOPvkpreisnetto.Value = MathRound((TxtTOPvkpreisbrutto.Value + nFaktor - (TxtTOPvkpreisbrutto.Value * rPJ.PJustproz / (100 + rPJ.PJustproz))) / 100, nRunden) * 100
            End If
            If nMwstEnthalten = "N" And TxtTOPvkpreisnetto.Value = 0 Then
                TxtTOPvkpreisnetto.Value = MathRound((TxtTOPvkpreisbrutto.Value + nFaktor - (TxtTOPvkpreisbrutto.Value * rPJ.PJustproz / 100)) / 100, nRunden) * 100
            End If
        Else
            If TxtTOPvkpreisnetto.Value = 0 Then
                TxtTOPvkpreisnetto.Value = TxtTOPvkpreisbrutto.Value
            End If
        End If

        ' An empty actual gross takes over the planned gross, and the actual net is then derived
        ' the same way.
        If txtTOPvkISTbrutto.Value = 0 Then
            txtTOPvkISTbrutto.Value = TxtTOPvkpreisbrutto.Value
        End If
        If rPJ.PJustproz <> 0 Then
            If nMwstEnthalten = "J" And txtTOPvkISTnetto.Value = 0 Then
                txtTOPvkISTnetto.Value = MathRound((txtTOPvkISTbrutto.Value + nFaktor - (txtTOPvkISTbrutto.Value * rPJ.PJustproz / (100 + rPJ.PJustproz))) / 100, nRunden) * 100
            End If
            If nMwstEnthalten = "N" And txtTOPvkISTnetto.Value = 0 Then
                txtTOPvkISTnetto.Value = MathRound((txtTOPvkISTbrutto.Value + nFaktor - (txtTOPvkISTbrutto.Value * rPJ.PJustproz / 100)) / 100, nRunden) * 100
            End If
        Else
            If txtTOPvkISTnetto.Value = 0 Then
                txtTOPvkISTnetto.Value = txtTOPvkISTbrutto.Value
            End If
        End If

    End Sub
    ''' <summary>
    ''' Leaving the actual gross empty copies the planned gross, then fills the actual net if it is
    ''' still 0.
    ''' </summary>
    Private Sub txtTOPvkISTbrutto_Leave(sender As Object, e As EventArgs) Handles txtTOPvkISTbrutto.Leave
        If txtTOPvkISTbrutto.Value = 0 Then
            txtTOPvkISTbrutto.Value = TxtTOPvkpreisbrutto.Value
        End If

        If rPJ.PJustproz <> 0 Then
            If nMwstEnthalten = "J" And txtTOPvkISTnetto.Value = 0 Then
                txtTOPvkISTnetto.Value = MathRound((txtTOPvkISTbrutto.Value + nFaktor - (txtTOPvkISTbrutto.Value * rPJ.PJustproz / (100 + rPJ.PJustproz))) / 100, nRunden) * 100
            End If
            If nMwstEnthalten = "N" And txtTOPvkISTnetto.Value = 0 Then
                txtTOPvkISTnetto.Value = MathRound((txtTOPvkISTbrutto.Value + nFaktor - (txtTOPvkISTbrutto.Value * rPJ.PJustproz / 100)) / 100, nRunden) * 100
            End If
        Else
            If txtTOPvkISTnetto.Value = 0 Then
                txtTOPvkISTnetto.Value = txtTOPvkISTbrutto.Value
            End If
        End If

    End Sub
    ''' <summary>
    ''' Setting the net price back to 0 and leaving the field recomputes it from gross with the same
    ''' formulas.
    ''' </summary>
    Private Sub TxtTOPvkpreisnetto_Leave(sender As Object, e As EventArgs) Handles TxtTOPvkpreisnetto.Leave
        If rPJ.PJustproz <> 0 Then
            If nMwstEnthalten = "J" And TxtTOPvkpreisnetto.Value = 0 Then
                TxtTOPvkpreisnetto.Value = MathRound((TxtTOPvkpreisbrutto.Value + nFaktor - (TxtTOPvkpreisbrutto.Value * rPJ.PJustproz / (100 + rPJ.PJustproz))) / 100, nRunden) * 100
            End If
            If nMwstEnthalten = "N" And TxtTOPvkpreisnetto.Value = 0 Then
                TxtTOPvkpreisnetto.Value = MathRound((TxtTOPvkpreisbrutto.Value + nFaktor - (TxtTOPvkpreisbrutto.Value * rPJ.PJustproz / 100)) / 100, nRunden) * 100
            End If
        Else
            If TxtTOPvkpreisnetto.Value = 0 Then
                TxtTOPvkpreisnetto.Value = TxtTOPvkpreisbrutto.Value
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same rule as for the planned net, based on the actual gross.
    ''' </summary>
    Private Sub txtTOPvkISTnetto_Leave(sender As Object, e As EventArgs) Handles txtTOPvkISTnetto.Leave
        If rPJ.PJustproz <> 0 Then
            If nMwstEnthalten = "J" And txtTOPvkISTnetto.Value = 0 Then
                txtTOPvkISTnetto.Value = MathRound((txtTOPvkISTbrutto.Value + nFaktor - (txtTOPvkISTbrutto.Value * rPJ.PJustproz / (100 + rPJ.PJustproz))) / 100, nRunden) * 100
            End If
            If nMwstEnthalten = "N" And txtTOPvkISTnetto.Value = 0 Then
                txtTOPvkISTnetto.Value = MathRound((txtTOPvkISTbrutto.Value + nFaktor - (txtTOPvkISTbrutto.Value * rPJ.PJustproz / 100)) / 100, nRunden) * 100
            End If
        Else
            If txtTOPvkISTnetto.Value = 0 Then
                txtTOPvkISTnetto.Value = txtTOPvkISTbrutto.Value
            End If
        End If
    End Sub
    ''' <summary>
    ''' This handler and the three below build the same preview. With prefix "A", length 3, start 1
    ''' and count 10, it reads "A001 bis A010"; with count 0 only the first number is shown.
    ''' </summary>
    Private Sub xxxPrefix_ValueChanged(sender As Object, e As EventArgs) Handles xxxPrefix.ValueChanged
        Dim sFormat As String = "00000"
        If xxxAnzahl.Value > 0 Then
            xxxEinheiten.Text = xxxPrefix.Text & Format(xxxStart.Value, sFormat.Substring(1, xxxLänge.SelectedItem.DataValue)) & " bis " & xxxPrefix.Text & Format(xxxStart.Value + xxxAnzahl.Value - 1, sFormat.Substring(1, xxxLänge.SelectedItem.DataValue))
        Else
            xxxEinheiten.Text = xxxPrefix.Text & Format(xxxStart.Value, sFormat.Substring(1, xxxLänge.SelectedItem.DataValue))
        End If
    End Sub
    Private Sub xxxStart_ValueChanged(sender As Object, e As EventArgs) Handles xxxStart.ValueChanged
        Dim sFormat As String = "00000"
        If xxxAnzahl.Value > 0 Then
            xxxEinheiten.Text = xxxPrefix.Text & Format(xxxStart.Value, sFormat.Substring(1, xxxLänge.SelectedItem.DataValue)) & " bis " & xxxPrefix.Text & Format(xxxStart.Value + xxxAnzahl.Value - 1, sFormat.Substring(1, xxxLänge.SelectedItem.DataValue))
        Else
            xxxEinheiten.Text = xxxPrefix.Text & Format(xxxStart.Value, sFormat.Substring(1, xxxLänge.SelectedItem.DataValue))
        End If
    End Sub
    Private Sub xxxLänge_ValueChanged(sender As Object, e As EventArgs) Handles xxxLänge.ValueChanged
        Dim sFormat As String = "00000"
        If xxxAnzahl.Value > 0 Then
            xxxEinheiten.Text = xxxPrefix.Text & Format(xxxStart.Value, sFormat.Substring(1, xxxLänge.SelectedItem.DataValue)) & " bis " & xxxPrefix.Text & Format(xxxStart.Value + xxxAnzahl.Value - 1, sFormat.Substring(1, xxxLänge.SelectedItem.DataValue))
        Else
            xxxEinheiten.Text = xxxPrefix.Text & Format(xxxStart.Value, sFormat.Substring(1, xxxLänge.SelectedItem.DataValue))
        End If
    End Sub
    Private Sub xxxAnzahl_ValueChanged(sender As Object, e As EventArgs) Handles xxxAnzahl.ValueChanged
        Dim sFormat As String = "00000"
        If xxxAnzahl.Value > 0 Then
            xxxEinheiten.Text = xxxPrefix.Text & Format(xxxStart.Value, sFormat.Substring(1, xxxLänge.SelectedItem.DataValue)) & " bis " & xxxPrefix.Text & Format(xxxStart.Value + xxxAnzahl.Value - 1, sFormat.Substring(1, xxxLänge.SelectedItem.DataValue))
        Else
            xxxEinheiten.Text = xxxPrefix.Text & Format(xxxStart.Value, sFormat.Substring(1, xxxLänge.SelectedItem.DataValue))
        End If
    End Sub
End Class
