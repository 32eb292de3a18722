' Fills in derived price and housing-subsidy fields of this user control when the user leaves an
' input or toggles the subsidy checkbox. Each price group (price, IST, SOL, MOD) has a gross and a
' net box. The Leave handlers derive the net from the gross with the project rate rPJ.PJustproz,
' but only while the net box is still zero, so typed values are kept. All handlers share the three
' fields below, and their defaults chain: price feeds IST, IST feeds SOL, and when gCustOpt11 is
' not "N", IST is overwritten with price plus MOD.
Imports VELLENIA
Imports VELLENIA.syKonstanten

Partial Public Class TOP_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Passed as the digits argument to MathRound, which is applied to the amount divided by 100;
    ''' the rounded result is then multiplied back by 100.
    ''' </summary>
    Private nRunden As Integer
    ''' <summary>
    ''' Added to the gross amount before the tax share is subtracted, in every net derivation.
    ''' </summary>
    Private nFaktor As Double
    ''' <summary>
    ''' "J" means the gross contains the rate, so the tax share is gross*rate/(100+rate). "N" takes
    ''' gross*rate/100. Any other value derives no net at all.
    ''' </summary>
    Private nMwstEnthalten As String

    Private Sub chkTOPwbf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTOPwbf.CheckedChanged
        ' Unchecking always clears the amount and locks the box. Checking only computes a value if
        ' the box is still zero, so an amount already entered survives a re-check.
        If chkTOPwbf.Checked = 0 Then
            ' nicht wohnbauförderbar
            txtTOPwbfauto.Value = 0
            txtTOPwbfauto.Enabled = False
            txtTOPwbfauto.Appearance = gAppDisabled
        Else
            txtTOPwbfauto.Enabled = True
            txtTOPwbfauto.Appearance = Nothing
            If txtTOPwbfauto.Value = 0 Then
                ' Berechnung der Wohnbauförderung
                Dim rBL As New GBO.BAULOS
                ' If no lot record is found, an empty instance stands in, so the BLwbf test below
                ' can still run.
                rBL = rBL.Read_BAULOS(rPJ.PJprojektnr, txtTOPbaulos.Text)
                If rBL Is Nothing Then
                    rBL = New GBO.BAULOS
                End If
                If rBL.BLwbf > 0 Then
                    ' The area used is the smaller of the living area and PJwbfmax, with 0 meaning
                    ' no cap. For example, a rate of 500 and an area of 80 give 500*80-49 = 39951,
                    ' which is 399.51 before MathRound with 0 digits, and that result is
                    ' multiplied by 100.
                    If rPJ.PJwbfmax = 0 Or rPJ.PJwbfmax > txtTOPwohnflaeche.Value Then
                        txtTOPwbfauto.Value = syFunktionen.MathRound(((rBL.BLwbf * txtTOPwohnflaeche.Value) - 49) / 100, 0) * 100
                    Else
                        txtTOPwbfauto.Value = syFunktionen.MathRound(((rBL.BLwbf * rPJ.PJwbfmax) - 49) / 100, 0) * 100
                    End If
                Else
                    If rPJ.PJwbfmax = 0 Or rPJ.PJwbfmax > txtTOPwohnflaeche.Value Then
                        txtTOPwbfauto.Value = syFunktionen.MathRound(((rPJ.PJwbf * txtTOPwohnflaeche.Value) - 49) / 100, 0) * 100
                    Else
                        txtTOPwbfauto.Value = syFunktionen.MathRound(((rPJ.PJwbf * rPJ.PJwbfmax) - 49) / 100, 0) * 100
                    End If
                    ' A nonzero fixed project amount overrides the computed value, but only when
                    ' the lot has no rate of its own.
                    If rPJ.PJwbffix <> 0 Then
                        txtTOPwbfauto.Value = rPJ.PJwbffix
                    End If
                End If
            End If 'txtTOPwbfauto.Value = 0

        End If

    End Sub

    Private Sub txtTOPnutzflaeche_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPnutzflaeche.Leave
        ' Reuses the subsidy handler. If the box is checked and the amount is nonzero, nothing
        ' changes, so a new area only takes effect after the amount is cleared.
        chkTOPwbf_CheckedChanged(sender, e)
    End Sub

    Private Sub txtTOPvkpreis_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkpreisbrutto.Leave, txtTOPvkpreisnetto.Leave
        If rPJ.PJustproz <> 0 Then
            If nMwstEnthalten = "J" And txtTOPvkpreisnetto.Value = 0 Then
                ' Example: gross 12000, rate 20, nFaktor 0, "J": 12000 - 12000*20/120 = 10000, so
                ' 100 goes to MathRound. With "N" it would be 12000 - 2400 = 9600.
                txtTOPvkpreisnetto.Value = syFunktionen.MathRound(((txtTOPvkpreisbrutto.Value + nFaktor) - (txtTOPvkpreisbrutto.Value * rPJ.PJustproz / (100 + rPJ.PJustproz))) / 100, nRunden) * 100
            End If
            If nMwstEnthalten = "N" And txtTOPvkpreisnetto.Value = 0 Then
                txtTOPvkpreisnetto.Value = syFunktionen.MathRound(((txtTOPvkpreisbrutto.Value + nFaktor) - (txtTOPvkpreisbrutto.Value * rPJ.PJustproz / 100)) / 100, nRunden) * 100
            End If
        Else
            ' When the rate is zero, the net equals the gross.
            If txtTOPvkpreisnetto.Value = 0 Then txtTOPvkpreisnetto.Value = txtTOPvkpreisbrutto.Value
        End If

        If txtTOPvkISTbrutto.Value = 0 Then
            txtTOPvkISTbrutto.Value = txtTOPvkpreisbrutto.Value
        End If
        If rPJ.PJustproz <> 0 Then
            If nMwstEnthalten = "J" And txtTOPvkISTnetto.Value = 0 Then
                txtTOPvkISTnetto.Value = syFunktionen.MathRound(((txtTOPvkISTbrutto.Value + nFaktor) - (txtTOPvkISTbrutto.Value * rPJ.PJustproz / (100 + rPJ.PJustproz))) / 100, nRunden) * 100
            End If
            If nMwstEnthalten = "N" And txtTOPvkISTnetto.Value = 0 Then
                txtTOPvkISTnetto.Value = syFunktionen.MathRound(((txtTOPvkISTbrutto.Value + nFaktor) - (txtTOPvkISTbrutto.Value * rPJ.PJustproz / 100)) / 100, nRunden) * 100
            End If
        Else
            If txtTOPvkISTnetto.Value = 0 Then txtTOPvkISTnetto.Value = txtTOPvkISTbrutto.Value
            ' Falls back to the price net only if the IST gross was also zero.
            If txtTOPvkISTnetto.Value = 0 Then txtTOPvkISTnetto.Value = txtTOPvkpreisnetto.Value
        End If
        ' This replaces the IST values derived above, even ones typed by the user.
        If gCustOpt11 <> "N" Then
            ' das ist eigentlich ein Unsinn
            txtTOPvkISTbrutto.Value = txtTOPvkpreisbrutto.Value + txtTOPvkMODbrutto.Value
            txtTOPvkISTnetto.Value = txtTOPvkpreisnetto.Value + txtTOPvkMODnetto.Value
        End If
    End Sub

    Private Sub txtTOPvkSOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkSOLbrutto.Leave, txtTOPvkSOLnetto.Leave
        If rPJ.PJustproz <> 0 Then
            If nMwstEnthalten = "J" And txtTOPvkSOLnetto.Value = 0 Then
                txtTOPvkSOLnetto.Value = syFunktionen.MathRound(((txtTOPvkSOLbrutto.Value + nFaktor) - (txtTOPvkSOLbrutto.Value * rPJ.PJustproz / (100 + rPJ.PJustproz))) / 100, nRunden) * 100
            End If
            If nMwstEnthalten = "N" And txtTOPvkSOLnetto.Value = 0 Then
                txtTOPvkSOLnetto.Value = syFunktionen.MathRound(((txtTOPvkSOLbrutto.Value + nFaktor) - (txtTOPvkSOLbrutto.Value * rPJ.PJustproz / 100)) / 100, nRunden) * 100
            End If
        Else
            ' kein Weiterverrechnung wenn ust-frei
        End If


    End Sub

    ''' <summary>
    ''' A zero IST gross defaults to price plus MOD gross before its net is derived.
    ''' </summary>
    Private Sub txtTOPvkIST_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkISTbrutto.Leave, txtTOPvkISTnetto.Leave
        If txtTOPvkISTbrutto.Value = 0 Then
            txtTOPvkISTbrutto.Value = txtTOPvkpreisbrutto.Value + txtTOPvkMODbrutto.Value
        End If
        If rPJ.PJustproz <> 0 Then
            If nMwstEnthalten = "J" And txtTOPvkISTnetto.Value = 0 Then
                txtTOPvkISTnetto.Value = syFunktionen.MathRound(((txtTOPvkISTbrutto.Value + nFaktor) - (txtTOPvkISTbrutto.Value * rPJ.PJustproz / (100 + rPJ.PJustproz))) / 100, nRunden) * 100
            End If
            If nMwstEnthalten = "N" And txtTOPvkISTnetto.Value = 0 Then
                txtTOPvkISTnetto.Value = syFunktionen.MathRound(((txtTOPvkISTbrutto.Value + nFaktor) - (txtTOPvkISTbrutto.Value * rPJ.PJustproz / 100)) / 100, nRunden) * 100
            End If
        Else
            If txtTOPvkISTnetto.Value = 0 Then
                txtTOPvkISTnetto.Value = txtTOPvkISTbrutto.Value
            End If
            If txtTOPvkISTnetto.Value = 0 Then
                txtTOPvkISTnetto.Value = txtTOPvkpreisnetto.Value
            End If
        End If
    End Sub

    Private Sub txtTOPvkMOD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkMODbrutto.Leave, txtTOPvkMODnetto.Leave
        If rPJ.PJustproz <> 0 Then
            If nMwstEnthalten = "J" And txtTOPvkMODnetto.Value = 0 Then
                txtTOPvkMODnetto.Value = syFunktionen.MathRound(((txtTOPvkMODbrutto.Value + nFaktor) - (txtTOPvkMODbrutto.Value * rPJ.PJustproz / (100 + rPJ.PJustproz))) / 100, nRunden) * 100
            End If
            If nMwstEnthalten = "N" And txtTOPvkMODnetto.Value = 0 Then
                txtTOPvkMODnetto.Value = syFunktionen.MathRound(((txtTOPvkMODbrutto.Value + nFaktor) - (txtTOPvkMODbrutto.Value * rPJ.PJustproz / 100)) / 100, nRunden) * 100
            End If
        Else
            If txtTOPvkMODnetto.Value = 0 Then
                txtTOPvkMODnetto.Value = txtTOPvkMODbrutto.Value
            End If
        End If
        ' IST is recomputed first so that the SOL defaults below copy the new sums.
        If gCustOpt11 <> "N" Then
            txtTOPvkISTbrutto.Value = txtTOPvkpreisbrutto.Value + txtTOPvkMODbrutto.Value
            txtTOPvkISTnetto.Value = txtTOPvkpreisnetto.Value + txtTOPvkMODnetto.Value
        End If
        ' SOL boxes are filled only while zero, so an existing SOL value is never replaced here.
        If txtTOPvkSOLbrutto.Value = 0 Then
            txtTOPvkSOLbrutto.Value = txtTOPvkISTbrutto.Value
        End If
        If txtTOPvkSOLnetto.Value = 0 Then
            txtTOPvkSOLnetto.Value = txtTOPvkISTnetto.Value
        End If
    End Sub

End Class
