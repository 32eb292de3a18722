Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    ' Bank auswählen (Projektkonto, Treuhandkonto, Mietkonto): Name und BIC kommen aus der Bankliste;
    ' ein leeres Ergebnis lässt die Felder, wie sie sind.
    Private Sub txtPJbank_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJbank.EditorButtonClick
        Bank_wählen(txtPJbank, txtPJbankbic, txtPJbankblz)
    End Sub

    ''' <summary>
    ''' The BIC and BLZ buttons of each account share one handler with the name button, so picking a
    ''' bank from any of the three fields fills all three fields of that account.
    ''' </summary>
    Private Sub txtPJbankbic_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJbankbic.EditorButtonClick, txtPJbankblz.EditorButtonClick
        Bank_wählen(txtPJbank, txtPJbankbic, txtPJbankblz)
    End Sub

    Private Sub txtPJbankTH_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJbankTH.EditorButtonClick
        Bank_wählen(txtPJbankTH, txtPJbankbicTH, txtPJbankblzTH)
    End Sub

    Private Sub txtPJbankbicTH_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJbankbicTH.EditorButtonClick, txtPJbankblzTH.EditorButtonClick
        Bank_wählen(txtPJbankTH, txtPJbankbicTH, txtPJbankblzTH)
    End Sub

    Private Sub txtPJbankMV_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJBankMV.EditorButtonClick
        Bank_wählen(txtPJBankMV, txtPJbankbicMV, txtPJbankblzMV)
    End Sub

    Private Sub txtPJbankbicMV_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPJbankbicMV.EditorButtonClick, txtPJbankblzMV.EditorButtonClick
        Bank_wählen(txtPJBankMV, txtPJbankbicMV, txtPJbankblzMV)
    End Sub

    ''' <summary>
    ''' Each of the three result fields is copied on its own. For example, a bank with a name and a
    ''' BIC but no BLZ updates the name and BIC and keeps the old BLZ.
    ''' </summary>
    Private Sub Bank_wählen(ByVal nName As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal nBIC As Infragistics.Win.UltraWinEditors.UltraTextEditor,
                            ByVal nBLZ As Infragistics.Win.UltraWinEditors.UltraTextEditor)
        ' The cursor position goes into the shared fields before the selection box is created.
        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y
        ' No separate show call follows: the results are read directly after construction.
        Dim box As New GUI.Bank_SEL_BLZname1_show
        ' Len of Nothing is 0, so an unset result counts as empty, just like "".
        If Len(box.ErgBLZname1) <> 0 Then nName.Text = box.ErgBLZname1
        If Len(box.ErgBLZbic) <> 0 Then nBIC.Text = box.ErgBLZbic
        If Len(box.ErgBLZblz) <> 0 Then nBLZ.Text = box.ErgBLZblz
    End Sub
End Class
