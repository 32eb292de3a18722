' Placing a call shows a popup notification naming the callee, logs the configured line value with
' the dialed number under the "TAPI" category, and then dials through the system functions.
' Clicking the popup's close button cancels the call.
Imports Infragistics.Win.UltraWinGrid

Public Class TAPI_Call
    Private WithEvents tbn As TaskBarNotifier

    ''' <summary>
    ''' The popup is shown before logging and dialing, so it appears before the dial request is
    ''' made.
    ''' </summary>
    Sub New(ByVal tName As String, ByVal tNummer As String)
        ShowNotifier(tName, tNummer)

        GBO.A_BO.PelvetorLog(">  " + Trim(GBO.Programmoptionen.PARTAP.x2) + " " + tNummer, "TAPI")

        VELLENIA.Systemfunktionen.TAPI3_wählen(GBO.Programmoptionen.PARTAP.x2, tNummer)

    End Sub

#Region "  TaskBarNotifier Test "
    Private Sub ShowNotifier(ByVal xName As String, ByVal xNummer As String)
        If tbn Is Nothing Then tbn = New TaskBarNotifier
        With tbn
            ' In the embedded bitmaps, magenta (255, 0, 255) is passed as the transparent colour.
            .SetBackgroundBitmap(New System.Drawing.Bitmap(Me.GetType(), "skin.bmp"), Color.FromArgb(255, 0, 255))
            .SetCloseBitmap(New System.Drawing.Bitmap(Me.GetType(), "close.bmp"), Color.FromArgb(255, 0, 255), New Point(127, 8))
            .TitleRectangle = New Rectangle(50, 13, 70, 25)
            .TextRectangle = New Rectangle(8, 30, 133, 68)
            .CloseButtonClickEnabled = True
            .TitleClickEnabled = False
            .TextClickEnabled = False
            .DrawTextFocusRect = False
            .KeepVisibleOnMouseOver = True
            .ReShowOnMouseOver = True
            ' The timings are 300 ms to appear, 8000 ms to stay visible and 300 ms to hide.
            .Show("Anruf", xName + " (" + xNummer + ") wird angerufen ...", Integer.Parse("300"), Integer.Parse("8000"), Integer.Parse("300"))
        End With
    End Sub

    Private Sub Notifier_CloseButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbn.CloseButtonClick
        Dim pTaskBarNotifierSample As TaskBarNotifier = CType(sender, TaskBarNotifier)
        ' Cancelling through the system functions ends the call that the constructor's dial
        ' request started.
        VELLENIA.Systemfunktionen.TAPI3_Cancel()
    End Sub
#End Region

End Class
