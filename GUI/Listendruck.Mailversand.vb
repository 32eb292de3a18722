' Handles the list printout's area selection and its mail dispatch. Choosing an area reloads the
' client list and checks every client. The mail routine builds a report title and hosts the mail
' control in a modal window. Access printing only shows a notice.
Imports Infragistics.Win.UltraWinEditors
Imports GBO
Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl

    Private Sub txtSelBereich_ValueChanged(sender As Object, e As EventArgs) Handles txtSelBereich.ValueChanged
        Dim datMA As DataTable
        Dim i As Int64, Max As Int64

        ' A cleared selection exits early, so the client list and its text stay unchanged.
        If txtSelBereich.SelectedItem Is Nothing Then Exit Sub

        txtSelMandant.Text = ""
        datMA = A_BO.LadeMandanten_Bereich(CStr(txtSelBereich.SelectedItem.DataValue))
        txtSelMandant.DataSource = datMA

        If datMA.Rows.Count = 0 Then Exit Sub

        Max = datMA.Rows.Count - 1
        ' Joins the client values with pipes, e.g. rows "01" and "02" give "01|02", before
        ' checking all items.
        For i = 0 To Max
            If i > 0 Then txtSelMandant.Text = txtSelMandant.Text & "|"
            txtSelMandant.Text = txtSelMandant.Text & datMA.Rows(CInt(i))("Mandant").ToString
        Next
        txtSelMandant.SetCheckState(System.Windows.Forms.CheckState.Checked)
    End Sub

    Private Sub GFALL_eMail_erstellen()

        Dim email As ArrayList = New ArrayList
        Dim SelProjektName As String
        Dim ProjektNr As Int64

        ' The project number is read only when SelProjektnr is 1 and a nonzero number is entered;
        ' otherwise 0 goes to the mail control.
        If SelProjektnr = 1 And txtSelProjektnr.Value <> 0 Then
            ProjektNr = CLng(txtSelProjektnr.Value)
            SelProjektName = txtListe.SelectedItem.DisplayText & " " & PROJEKT.GetF_PJname(ProjektNr)
        End If

        If SelProjektName = "" Then SelProjektName = txtListe.SelectedItem.DisplayText

        SelProjektName = Me.Gen_Reporttitel(txtListe.SelectedItem.DisplayText)

        Dim DTWin As FormWindow = New FormWindow
        Dim eMailversand As eMailversand = New eMailversand

        ' The mail control is initialised with an empty address list before it is added to the
        ' window.
        eMailversand.eMailversand_show(Me, Nothing, ProjektNr, email, Nothing, lstMIVILOR, SelProjektName, "MG:0", "", Nothing, 0L, "", Nothing)

        DTWin.ShowInTaskbar = True
        DTWin.Controls.Add(eMailversand)
        DTWin.Text = "   Mailversand"
        DTWin.BringToFront()
        ' ShowDialog blocks until the window closes, after which the window is disposed.
        DTWin.ShowDialog()
        DTWin.Dispose()
    End Sub

    Private Sub Print_Access(sender As Object, e As EventArgs)
        MsgBox("MS_Access Reports sind nicht mehr unterstützt !")
    End Sub

End Class
