''' <summary>
''' Shows the selection control in a modal window placed at the stored mouse position, then copies
''' the chosen user into sBenutzer after the window closes.
''' </summary>
Public Class Benutzer_weiterleiten_show
    Public sBenutzer As String

    Public Sub New(ByVal nBereich As String)

        Dim frmFormWindowObject1 As New FormWindow
        Dim frmAuftragfreigeben As New GUI.Benutzer_weiterleiten

        Call frmAuftragfreigeben.Benutzer_weiterleiten_show(nBereich)

        ' Called before gMousePosY and gMousePosX are read for the window position.
        Call VELLENIA.syFunktionen.CalcWindowPos()

        Call frmFormWindowObject1.Controls.Add(frmAuftragfreigeben)
        frmFormWindowObject1.Top = VELLENIA.syKonstanten.gMousePosY
        frmFormWindowObject1.Left = VELLENIA.syKonstanten.gMousePosX
        frmFormWindowObject1.Text = "  Rechnung weiterleiten "
        frmFormWindowObject1.ShowDialog()
        frmFormWindowObject1.Dispose()

        ' Read only after ShowDialog returns; stays Nothing if the user cancelled.
        Me.sBenutzer = frmAuftragfreigeben.sBenutzer

    End Sub
End Class
