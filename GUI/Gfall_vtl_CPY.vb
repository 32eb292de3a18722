''' <summary>
''' Copies the distributor entries of one business case, whose number the user types, onto the
''' business case whose number is passed to Gfall_vtl_CPY_show. The wrapper class Gfall_vtl_CPY_show
''' builds a FormWindow, calls Gfall_vtl_CPY_show on the control to store the target and apply
''' colours, then shows the window modally. OK validates the source, asks for confirmation and
''' inserts the copies. OK and Exit report the outcome through VELLENIA.syKonstanten.gCmdRC ("ok" or
''' "exit") and dispose the host form, which ends the dialog.
''' </summary>
Public Class Gfall_vtl_CPY
    ''' <summary>
    ''' Target business case number, set by Gfall_vtl_CPY_show before the dialog opens, and written
    ''' into every copied entry.
    ''' </summary>
    Dim lGFgfnummer As Long


    Sub Gfall_vtl_CPY_show(ByVal xGFgfnummer As Long)
        lGFgfnummer = xGFgfnummer
        On Error GoTo L0
        Gfall_vtl_CPY_colors()
        ' The source field starts at 0 and is selected, so typing replaces it.
        TxtGFgfnummer.Value = 0
        TxtGFgfnummer.SelectAll()
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Gfall_vtl_CPY_show")
    End Sub

    Private Sub Gfall_vtl_CPY_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim tmpError As String
        Try
            Dim tmpCount As Long


            Dim GFALL As New GBO.GFALL
            ' A Nothing result means no business case has that number, and an error line is
            ' collected.
            GFALL = GFALL.Read_GFALL(TxtGFgfnummer.Value)
            If GFALL Is Nothing Then
                TxtGFgfnummer.Focus()
                tmpError = tmpError & "- Geschäftsfall ist ungülig"
            End If

            If Len(tmpError) > 0 Then
                tmpError = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & tmpError
                MsgBox(tmpError, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
                Exit Sub
            End If

            Dim GFALL_VTLSource As New GBO.GFALL_VTLListe
            ' The filter is built by concatenating the numeric field value, which selects every
            ' entry of the source business case.
            GFALL_VTLSource.Load_GFALL_VTL_Liste("", "WHERE GFVgfnummer = " & TxtGFgfnummer.Value, True)

            If MsgBox(GFALL_VTLSource.Count_GFALL_VTL & " Verteilereinträge werden kopiert", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, Me.ParentForm.Text) = MsgBoxResult.Cancel Then Exit Sub

            ' The list is indexed from 1 to Count_GFALL_VTL inclusive.
            For tmpCount = 1 To GFALL_VTLSource.Count_GFALL_VTL
                Dim tmpGFALL_VTL As New GBO.GFALL_VTL
                tmpGFALL_VTL = GFALL_VTLSource.Get_GFALL_VTL(tmpCount)
                tmpGFALL_VTL.GFVgfnummer = lGFgfnummer
                ' Only entries with GFVnomail = 0 are inserted, so fewer may be copied than the
                ' confirmation count shown.
                If tmpGFALL_VTL.GFVnomail = 0 Then tmpGFALL_VTL.Insert_GFALL_VTL_nocheck(tmpGFALL_VTL)
            Next

            VELLENIA.syKonstanten.gCmdRC = "ok"

            ' Disposing the hosting form closes it and returns control from ShowDialog in the
            ' wrapper.
            Me.Parent.Dispose()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Gfall_vtl_CPY_cmdOK_Click")
        End Try


    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"

        Me.Parent.Dispose()
    End Sub


    Private Sub TxtGFgfnummer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGFgfnummer.GotFocus
        TxtGFgfnummer.SelectAll()
    End Sub


End Class

Public Class Gfall_vtl_CPY_show

    Sub New(ByVal xGFgfnummer As Long)
        'Form erstellen
        Dim frmWindow As New FormWindow
        Dim cControl As New Gfall_vtl_CPY
        cControl.Gfall_vtl_CPY_show(xGFgfnummer)
        frmWindow.BringToFront()

        'Control der Form hinzufügen
        frmWindow.Controls.Add(cControl)

        'Informationen für die Form
        frmWindow.Text = "   Verteiler aus Geschäftsfall kopieren"

        'Button zuweisen
        frmWindow.AcceptButton = cControl.cmdOK

        frmWindow.BringToFront()
        ' ShowDialog blocks until OK or Exit disposes the form.
        frmWindow.ShowDialog()
        frmWindow.Dispose()
    End Sub

End Class
