' Builds the payment positions of a GU contract from a chosen payment plan and a net total typed
' in by the user. The show method must run first: it stores the project number, contract number
' and VAT percent, reads the project, checks the KVERTRAG right and fills the plan list for the
' project's country. The OK handler then replaces any existing positions of the contract with one
' position per plan line. Both buttons leave their outcome in syKonstanten.gCmdRC and dispose the
' parent container.
Imports VELLENIA

Public Class Kvertrag_POS_NEW_GU


    Private gSec As String
    Private lKVPprojektnr, lKVPvertragsnr As Long
    Private lMwstProz As Double
    Private rPJ As New GBO.PROJEKT

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Fills the fields that cmdOK_Click relies on, so it has to be called before the form is used;
    ''' any error is only shown in a message box.
    ''' </summary>
    Public Sub Kvertrag_POS_NEW_GU_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal nKVPprojektnr As Long, ByVal nKVPvertragsnr As Long, ByVal nMwstProz As Double)

        On Error GoTo L2

        lKVPprojektnr = nKVPprojektnr
        lKVPvertragsnr = nKVPvertragsnr
        lMwstProz = nMwstProz

        rPJ = rPJ.Read_PROJEKT(lKVPprojektnr)

        'controls.color customize
        Kvertrag_POS_NEW_GU_colors()

        'get security
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "KVERTRAG")
        ' Right "0" stops before the plan list is filled, so the combo box stays empty and OK
        ' reports an invalid choice.
        Select Case gSec
            Case "0"
                MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung KVERTRAG")
                Exit Sub
            Case "1"
            Case Else
        End Select

        Me.Tag = "NEU"

        lblHeader.Text = "Neuer GU-Auftrag "

        ' The net total starts at zero, which gives zero amounts on every position unless the user
        ' enters a value.
        xxxSummeNetto.Value = 0

        ' Only "GU" plans for the project's country are offered, and the first one is preselected.
        txtKVKzpname.DataSource = GBO.A_BO.LadeZahlpläne("GU", rPJ.PJland, False)
        txtKVKzpname.SelectedIndex = 0

        Exit Sub
L2:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Kvertrag_POS_NEW_GU_show")
    End Sub

    Private Sub Kvertrag_POS_NEW_GU_colors()

        'controls.color customize
        Me.grpHeader.Appearance = syKonstanten.gAppHeader

        Me.TabControl.Appearance = syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = syKonstanten.gAppTabClient

        Me.grpBottom.Appearance = syKonstanten.gAppBottom

    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim rGEWERK As New GBO.GEWERKE

        Dim sErrStr As String
        Dim i As Long

        Dim dRabattNettoSumme As Double
        On Error GoTo L0

        ' sErrStr gathers every failed check, and only the first failure gets the focus.
        If txtKVKzpname.SelectedItem Is Nothing Then
            If Len(sErrStr) = 0 Then txtKVKzpname.Focus()
            sErrStr = sErrStr & "- Auswahl ungültig" & System.Environment.NewLine
        End If

        If Len(sErrStr) > 0 Then
            sErrStr = "Folgende Fehler sind aufgetreten:" & System.Environment.NewLine & System.Environment.NewLine & sErrStr
            MsgBox(sErrStr, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        'check ob schon was drin steht dann löschen abfragen
        Dim thisrKVERTRAG_POSListe As New GBO.KVERTRAG_POSListe
        ' Existing positions are deleted only after the user confirms, and Cancel leaves them
        ' unchanged.
        thisrKVERTRAG_POSListe.Load_KVERTRAG_POS_Liste("", "WHERE KVPvertragsnr = " & lKVPvertragsnr)
        If thisrKVERTRAG_POSListe.Count_KVERTRAG_POS > 0 Then
            syKonstanten.rcMsg = MessageBox.Show("Es sind bereits Positionen vorhanden" & System.Environment.NewLine _
                            & System.Environment.NewLine & "Positionen löschen und neu erstellen ?" _
                            & "", "Löschen bestätigen", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            If syKonstanten.rcMsg = Windows.Forms.DialogResult.Cancel Then Exit Sub
            GBO.A_BO.Delete_ALL("KVERTRAG_POS", "KVPvertragsnr = " & lKVPvertragsnr)
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim rKVERTRAG_POS As New GBO.KVERTRAG_POS
        Dim rZAHLPLAN_POSListe As New GBO.ZAHLPLAN_POSListe

        syKonstanten.gSQLlimit = ""
        ' Quotes in the plan name are doubled so the name stays one SQL string literal; ZPPposnr
        ' ordering sets the numbering of the new positions.
        syKonstanten.gSQLwhere = "WHERE ZPPzpname = '" & Replace(CStr(txtKVKzpname.SelectedItem.DataValue), "'", "''") & "' ORDER BY ZPPposnr"   'read from txtbox
        rZAHLPLAN_POSListe.Load_ZAHLPLAN_POS_Liste(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)

        ' The list is 1-based, and the loop counter becomes the position number KVPposnr.
        For i = 1 To rZAHLPLAN_POSListe.Count_ZAHLPLAN_POS

            Dim rZAHLPLAN_POS As New GBO.ZAHLPLAN_POS
            rZAHLPLAN_POS = rZAHLPLAN_POSListe.Get_ZAHLPLAN_POS(i)

            'Folge-Make
            rKVERTRAG_POS.KVPvertragsnr = lKVPvertragsnr
            rKVERTRAG_POS.KVPposnr = i
            rKVERTRAG_POS.KVPpositionsart = "V"
            rKVERTRAG_POS.KVPtext = rZAHLPLAN_POS.ZPPbezeichnung
            If rZAHLPLAN_POS.ZPPanteil > 0 Then
                rKVERTRAG_POS.KVPtext = Format(rZAHLPLAN_POS.ZPPanteil, "##0.0") & "% " & _
                                                        Trim(rZAHLPLAN_POS.ZPPbezeichnung)
            End If
            rKVERTRAG_POS.KVPzahlung = ""
            rKVERTRAG_POS.KVPanteilproz = 0
            rKVERTRAG_POS.KVPeinbehalt = 0
            'letzte position ist kontrollsumme auf gesamtsumme und 100%
            If i <> rZAHLPLAN_POSListe.Count_ZAHLPLAN_POS Then
                rKVERTRAG_POS.KVPnetto = syFunktionen.MathRound(xxxSummeNetto.Value * rZAHLPLAN_POS.ZPPanteil / 100, 2)
                rKVERTRAG_POS.KVPmwst = CDec(syFunktionen.MathRound(rKVERTRAG_POS.KVPnetto * lMwstProz / 100, 2))
                rKVERTRAG_POS.KVPbrutto = rKVERTRAG_POS.KVPnetto + rKVERTRAG_POS.KVPmwst
                dRabattNettoSumme = dRabattNettoSumme + rKVERTRAG_POS.KVPnetto
                If rKVERTRAG_POS.KVPmwst <> 0 Then
                    rKVERTRAG_POS.KVPmwstkz = 1
                End If
            Else
                ' The last position takes the remainder instead of its own share, so the positions
                ' add up exactly to the total. In the example it gets 1000 - 666.60 = 333.40, and
                ' its VAT flag is set explicitly to 1 or 0.
                rKVERTRAG_POS.KVPnetto = syFunktionen.MathRound(xxxSummeNetto.Value - dRabattNettoSumme, 2)
                rKVERTRAG_POS.KVPmwst = CDec(syFunktionen.MathRound(rKVERTRAG_POS.KVPnetto * lMwstProz / 100, 2))
                rKVERTRAG_POS.KVPbrutto = rKVERTRAG_POS.KVPnetto + rKVERTRAG_POS.KVPmwst
                If rKVERTRAG_POS.KVPmwst <> 0 Then
                    rKVERTRAG_POS.KVPmwstkz = 1
                Else
                    rKVERTRAG_POS.KVPmwstkz = 0
                End If
            End If

            ' A failed insert stops the loop, and positions already inserted stay in place.
            If rKVERTRAG_POS.Insert_KVERTRAG_POS(rKVERTRAG_POS) = False Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Next

        ' The caller reads "ok" or "exit" from gCmdRC after the parent container has been
        ' disposed.
        syKonstanten.gCmdRC = "ok"

        Me.Cursor = Cursors.Default

        Me.Parent.Dispose()


        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Kvertrag_POS_NEW_GU_cmdOK_Click")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Selects the whole amount on focus, so typing replaces it.
    ''' </summary>
    Private Sub xxxSummeNetto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles xxxSummeNetto.GotFocus
        xxxSummeNetto.SelectAll()
    End Sub


End Class
