' Shows the Dokumente_auswählen control docked in a modal FormWindow and, once the dialog closes,
' copies the control's xST list into this object. The window size is read from the
' Pelvetor/Anhänge_auswählen settings before the form opens and written back after it closes, so
' the dialog reopens at its last size.
Imports GBO
Imports VELLENIA

Public Class Dokumente_auswählen_show

    ''' <summary>
    ''' Filled only at the end of New, after the dialog has closed, by taking over the control's xST
    ''' list.
    ''' </summary>
    Public xST As New ArrayList

    Sub New(nSTliste As MIVILORListe, Optional nStoreid As Long = 0, Optional nTitel As String = "")

        Dim myFRM As New FormWindow
        Dim myCTL As New Dokumente_auswählen

        Dim my_SIZE_H, my_SIZE_W As Integer


        Try
            my_SIZE_H = GetSetting("Pelvetor", "Anhänge_auswählen", "Size.Height", 200)
            my_SIZE_W = GetSetting("Pelvetor", "Anhänge_auswählen", "Size.Width", 400)
            ' Stored sizes below 100 high or 200 wide fall back to the defaults, so a collapsed
            ' window is not restored; unreadable settings take the same defaults through the
            ' Catch.
            If my_SIZE_H < 100 Then my_SIZE_H = 200
            If my_SIZE_W < 200 Then my_SIZE_W = 400
        Catch ex As Exception
            my_SIZE_H = 200
            my_SIZE_W = 400
        End Try

        myFRM.AutoScaleMode = AutoScaleMode.Dpi
        myFRM.FormBorderStyle = FormBorderStyle.Sizable
        myFRM.Controls.Add(myCTL)

        myCTL.Dokumente_auswählen_show(nSTliste, nStoreid, nTitel)

        myCTL.Dock = DockStyle.Fill

        myFRM.Height = my_SIZE_H
        myFRM.Width = my_SIZE_W


        CalcWindowPos(myFRM.Height, myFRM.Width)
        If gMousePosX <> 0 Or gMousePosY <> 0 Then
            myFRM.StartPosition = System.Windows.Forms.FormStartPosition.Manual
            myFRM.Top = gMousePosY
            myFRM.Left = gMousePosX
        End If

        myFRM.Text = "  Dokumente mitsenden?"
        If nTitel <> "" Then myFRM.Text = nTitel


        myFRM.ShowDialog()

        Try
            ' Saved after ShowDialog returns and before Dispose, so the size the user last dragged
            ' the window to is still readable.
            SaveSetting("Pelvetor", "Anhänge_auswählen", "Size.Height", myFRM.Height)
            SaveSetting("Pelvetor", "Anhänge_auswählen", "Size.Width", myFRM.Width)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
        End Try

        myFRM.Dispose()


        xST = myCTL.xST

    End Sub
End Class
