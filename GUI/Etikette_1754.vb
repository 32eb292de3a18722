' Prints one label from a template file with text the user enters, on the printer tied to the
' chosen location. Etikette_1754_show must run first: it restores the last location from the
' current user's registry, fills the location list from the ER_BARCODE code table and stores the
' template name. Choosing a location sets lPrinter, which cmdOK_Click gives to the bpac document
' before filling objText and printing.
Imports Microsoft.Win32
Imports VELLENIA.syKonstanten
Imports GBO
Imports GBO.A_BO

Public Class Etikette_1754
    Dim RegKey As RegistryKey
    Dim LastStandort As String
    Dim lEtikette As String
    Dim lPrinter As String

    Public Sub Etikette_1754_show(ByVal nEtikette As String, ByVal nText As String)
        ' The key opens writable; if it is missing, it is created and reopened, so RegKey is set
        ' afterwards.
        RegKey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
        If RegKey Is Nothing Then
            Registry.CurrentUser.CreateSubKey("Software\Pelvetor").Close()
            RegKey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
        End If
        Try
            ' A missing LastStandort value makes ToString throw; the empty Catch leaves
            ' LastStandort unset, so the list falls back to its first entry.
            LastStandort = RegKey.GetValue("LastStandort").ToString
        Catch
        End Try
        If RegKey IsNot Nothing Then RegKey.Close()

        Me.txtStandort.DataSource = LadeCodetabelle("ER_BARCODE", "A")
        If Len(LastStandort) > 0 Then
            Me.txtStandort.Text = LastStandort
        Else
            Me.txtStandort.SelectedIndex = 0
        End If

        Me.txtEtikette.Text = nText
        Me.txtEtikette.Focus()
        Me.txtEtikette.Select(0, 0)
        lEtikette = nEtikette
    End Sub

    Private Sub txtStandort_ValueChanged(sender As Object, e As EventArgs) Handles txtStandort.ValueChanged
        If Me.txtStandort.SelectedItem IsNot Nothing Then
            ' lPrinter is set only here, when an item is selected; cmdOK_Click passes it to
            ' SetPrinter.
            lPrinter = A_BO.LadeCodebezeichnung_3("ER_BARCODE", Me.txtStandort.SelectedItem.DataValue, "A")
        End If
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try

            Dim obpac As bpac.Document
            obpac = CreateObject("bpac.Document", "")
            Me.Cursor = Cursors.WaitCursor
            If obpac.Open(Application.StartupPath & "/Report/" & lEtikette) Then

                Trace.WriteLine("ERB-Printer-1a: " + obpac.GetPrinterName)
                Trace.WriteLine("ERB-Printer-1b: " + obpac.Printer.Name)
                Trace.WriteLine("ERB-Printer-xx: " + lPrinter)
                obpac.SetPrinter(lPrinter, True)
                Trace.WriteLine("ERB-Printer-2a: " + obpac.GetPrinterName)
                Trace.WriteLine("ERB-Printer-2b: " + obpac.Printer.Name)
                Try
                    ' A template without an objText object still prints, just without the entered
                    ' text.
                    obpac.GetObject("objText").Text = Me.txtEtikette.Text
                Catch
                End Try


                Try
                    obpac.StartPrint("", bpac.PrintOptionConstants.bpoDefault)
                    obpac.PrintOut(1, bpac.PrintOptionConstants.bpoDefault)
                    obpac.EndPrint()
                Finally
                    obpac.Close()
                End Try
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Etikette drucken")
        End Try
    End Sub

    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Try
            gCmdRC = "exit"
            Me.Dispose()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
