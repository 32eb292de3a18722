' Handles Word output, amount rounding, supplier selection and parent-form closing for the Er_DTL
' user control. Word_Formatierung and Word_Cleanup both act on the WordApp instance, and
' Word_Cleanup also clears WordDoc. Word_Formatierung writes to the current selection, so the
' caller must select the target cell first. Word_Cleanup releases the WordApp and WordDoc
' references, so Word calls made after it have no target. Runden and LastDay depend on global
' settings rather than on control state.
Imports System.Net.Mail
Imports GBO
Imports VELLENIA

Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' First applies the formatting for the new code nFormat to the current selection, then adjusts
    ''' borders based on the previous code vFormat. Border changes happen only in Netto, Mwst and
    ''' Brutto cells, but font changes apply to any cell. A code with no case, and "WB", changes
    ''' nothing.
    ''' </summary>
    Private Sub Word_Formatierung(ByVal nFormat As String, ByVal vFormat As String, ByVal nZelle As String)
        'gelöschte Formatierungen rückgängig machen
        Select Case nFormat
            Case "1"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then
                    WordApp.Selection.Shading.BackgroundPatternColor = 14277081
                    WordApp.Selection.Font.Bold = True
                    WordApp.Selection.Font.Color = 0
                End If
            Case "B"
                WordApp.Selection.Font.Bold = True
            Case "SH"
                WordApp.Selection.Font.Color = 0
            Case "UL"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then
                    WordApp.Selection.Borders(-1).LineStyle = 1
                    WordApp.Selection.Borders(-3).LineStyle = 1
                End If
                WordApp.Selection.Font.Color = 0
            Case "U"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then
                    WordApp.Selection.Borders(-1).LineStyle = 0
                    WordApp.Selection.Borders(-3).LineStyle = 1
                End If
                WordApp.Selection.Font.Color = 0
            Case "U2"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then
                    WordApp.Selection.Borders(-1).LineStyle = 1
                    WordApp.Selection.Borders(-3).LineStyle = 7
                End If
                WordApp.Selection.Font.Color = 0
            Case "UO"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then WordApp.Selection.Borders(-1).LineStyle = 1
                WordApp.Selection.Font.Color = 0
            Case "KU"
                WordApp.Selection.Font.Italic = True
                WordApp.Selection.Font.Color = 0
            Case "RD"
                WordApp.Selection.Font.Color = 255
            Case "N"
                WordApp.Selection.Font.Color = 0
            Case "WB"

        End Select

        'alles Rückgängig
        Select Case vFormat
            Case "1"
            Case "B"
            Case "SH"
            Case "U"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then WordApp.Selection.Borders(-1).LineStyle = 1
            Case "UL"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then WordApp.Selection.Borders(-1).LineStyle = 1
            Case "U2"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then
                    ' The checks on nFormat keep the second pass from overwriting a border the
                    ' first pass just set. For example, new "UO" with previous "U2" keeps border
                    ' -1 and sets border -3 to style 1.
                    If nFormat <> "U" And nFormat <> "UL" And nFormat <> "U2" And nFormat <> "UO" Then WordApp.Selection.Borders(-1).LineStyle = 1
                    If nFormat <> "U" And nFormat <> "UL" And nFormat <> "U2" Then WordApp.Selection.Borders(-3).LineStyle = 1
                End If
            Case "UO"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then
                    ' Border -1 is cleared only when the new code no longer asks for it.
                    If nFormat <> "UO" Then WordApp.Selection.Borders(-1).LineStyle = 0
                End If
                WordApp.Selection.Font.Color = 0
            Case "KU"
            Case "RD"
            Case "N"
            Case "WB"
        End Select
    End Sub

    ''' <summary>
    ''' Errors from closing the document are ignored so Word is still shut down or shown afterwards.
    ''' </summary>
    Private Sub Word_Cleanup()
        Try
            WordDoc.close()
            WordDoc = Nothing
        Catch ex As Exception
        End Try
        ' When IstGeladen is set, the Word instance is shown instead of quit.
        If Not IstGeladen Then WordApp.Quit() Else WordApp.Visible = True
        WordApp = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Amounts are rounded only for the CHF currency, in steps of 0.05. For example, 12.37 × 20 =
    ''' 247.4, which rounds to 247, and 247 / 20 = 12.35. Amounts in any other currency are returned
    ''' unchanged.
    ''' </summary>
    Private Function Runden(ByVal nWert As Double) As Double
        If syKonstanten.gPJwcd <> "CHF" Then Return nWert
        Return ((syFunktionen.MathRound(nWert * 20, 0) / 20))
    End Function
    ''' <summary>
    ''' When option z2 equals 1, the date moves to the last day of its month. For example, day 14 of
    ''' month 2 in a leap year becomes day 29. Otherwise the date is returned as is.
    ''' </summary>
    Private Function LastDay(ByVal nDate As Date) As Date
        If Programmoptionen.PARKM2.z2 = 1 Then
            Return New Date(nDate.Year, nDate.Month, Date.DaysInMonth(nDate.Year, nDate.Month()))
        End If
        Return nDate
    End Function

    Private Sub cmdADshow_replace_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdADshow_replace.Click
        Dim o As Adresse_SEL_ADsube_show
        ' A positive contract number takes precedence: the supplier comes from the contract and
        ' the selection dialog is skipped.
        If txtERwvnr.Value > 0 Then
            Dim x As New WVERTRAG
            ' The instance created with New is used only to call Read_WVERTRAG, and its result
            ' replaces it. A Nothing result leaves the fields untouched.
            x = x.Read_WVERTRAG(CLng(txtERwvnr.Value))
            If x IsNot Nothing Then
                txtERadnr.Value = x.WVadnr
                txtSUBE1.Text = ADRESSE.GetF_ADsube(CLng(txtERadnr.Value), False)
                MsgBox("Unternehmer aus Werkvertrag übernommen", MsgBoxStyle.OkOnly, "Lieferant ändern")
            End If
        Else
            ' The mouse position is stored in the shared globals before the dialog is created.
            syKonstanten.gMousePosX = MousePosition.X
            syKonstanten.gMousePosY = MousePosition.Y
            o = New Adresse_SEL_ADsube_show
            ' An empty ErgADsube counts as no selection, so the current supplier stays.
            If Len(o.ErgADsube) <> 0 Then
                txtERadnr.Value = o.ErgADadnr
                txtSUBE1.Text = o.ErgADsube
            End If
        End If
    End Sub


#Region "FormWindow Visibilty"
    Private WithEvents FormWindow As Form
    Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
        MyBase.OnParentChanged(e)
        ' FindForm is repeated on every parent change because the containing form can differ after
        ' re-parenting.
        FormWindow = Me.FindForm()
        If FormWindow IsNot Nothing Then AddHandler FormWindow.FormClosing, AddressOf ParentForm_FormClosing
    End Sub
    Private Sub ParentForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' Only user closing goes through cmdExit. A window that OK or Exit has already disposed
        ' (Mono reports that as UserClosing too) is not closed a second time.
        If (e.CloseReason = CloseReason.UserClosing) And Not Me.IsDisposed Then cmdExit.PerformClick()
    End Sub
#End Region

End Class
